Imports System.Windows.Forms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonitorTurnoSimple
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerNumero = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFlash = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTiempoFlash = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPosicion4 = New System.Windows.Forms.Label()
        Me.lblPosicion3 = New System.Windows.Forms.Label()
        Me.lblPosicion2 = New System.Windows.Forms.Label()
        Me.lblPosicion1 = New System.Windows.Forms.Label()
        Me.PictLog = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerNumero
        '
        '
        'TimerFlash
        '
        '
        'TimerTiempoFlash
        '
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PictLog, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1344, 729)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion4, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 79)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1338, 647)
        Me.TableLayoutPanel2.TabIndex = 8
        '
        'lblPosicion4
        '
        Me.lblPosicion4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosicion4.BackColor = System.Drawing.Color.White
        Me.lblPosicion4.Font = New System.Drawing.Font("Tahoma", 200.0!, System.Drawing.FontStyle.Bold)
        Me.lblPosicion4.Location = New System.Drawing.Point(672, 324)
        Me.lblPosicion4.Name = "lblPosicion4"
        Me.lblPosicion4.Size = New System.Drawing.Size(662, 322)
        Me.lblPosicion4.TabIndex = 2
        Me.lblPosicion4.Text = "0"
        Me.lblPosicion4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPosicion3
        '
        Me.lblPosicion3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosicion3.BackColor = System.Drawing.Color.White
        Me.lblPosicion3.Font = New System.Drawing.Font("Tahoma", 200.0!, System.Drawing.FontStyle.Bold)
        Me.lblPosicion3.Location = New System.Drawing.Point(4, 324)
        Me.lblPosicion3.Name = "lblPosicion3"
        Me.lblPosicion3.Size = New System.Drawing.Size(661, 322)
        Me.lblPosicion3.TabIndex = 3
        Me.lblPosicion3.Text = "0"
        Me.lblPosicion3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPosicion2
        '
        Me.lblPosicion2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosicion2.BackColor = System.Drawing.Color.White
        Me.lblPosicion2.Font = New System.Drawing.Font("Tahoma", 200.0!, System.Drawing.FontStyle.Bold)
        Me.lblPosicion2.Location = New System.Drawing.Point(672, 1)
        Me.lblPosicion2.Name = "lblPosicion2"
        Me.lblPosicion2.Size = New System.Drawing.Size(662, 322)
        Me.lblPosicion2.TabIndex = 1
        Me.lblPosicion2.Text = "0"
        Me.lblPosicion2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPosicion1
        '
        Me.lblPosicion1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosicion1.BackColor = System.Drawing.Color.White
        Me.lblPosicion1.Font = New System.Drawing.Font("Tahoma", 200.0!, System.Drawing.FontStyle.Bold)
        Me.lblPosicion1.Location = New System.Drawing.Point(4, 1)
        Me.lblPosicion1.Name = "lblPosicion1"
        Me.lblPosicion1.Size = New System.Drawing.Size(661, 322)
        Me.lblPosicion1.TabIndex = 0
        Me.lblPosicion1.Text = "0"
        Me.lblPosicion1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictLog
        '
        Me.PictLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictLog.Location = New System.Drawing.Point(3, 3)
        Me.PictLog.Name = "PictLog"
        Me.PictLog.Size = New System.Drawing.Size(1338, 70)
        Me.PictLog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictLog.TabIndex = 4
        Me.PictLog.TabStop = False
        '
        'MonitorTurnoSimple
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1344, 729)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "MonitorTurnoSimple"
        Me.Text = "Monitor de Turnos"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PictLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TimerNumero As System.Windows.Forms.Timer
  Friend WithEvents TimerFlash As System.Windows.Forms.Timer
  Friend WithEvents TimerTiempoFlash As System.Windows.Forms.Timer
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents PictLog As System.Windows.Forms.PictureBox
  Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents lblPosicion4 As System.Windows.Forms.Label
  Friend WithEvents lblPosicion3 As System.Windows.Forms.Label
  Friend WithEvents lblPosicion2 As System.Windows.Forms.Label
  Friend WithEvents lblPosicion1 As System.Windows.Forms.Label
End Class
