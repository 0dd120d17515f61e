<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonitorTurno
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MonitorTurno))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.PictLog = New System.Windows.Forms.PictureBox()
        Me.PictPublicidad = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPosicion4 = New System.Windows.Forms.Label()
        Me.lblPosicion3 = New System.Windows.Forms.Label()
        Me.lblPosicion2 = New System.Windows.Forms.Label()
        Me.lblPosicion1 = New System.Windows.Forms.Label()
        Me.TimerPictureBox = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNumero = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFlash = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTiempoFlash = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictPublicidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.40088!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.59912!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictLog, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictPublicidad, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(784, 411)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 223)
        Me.Panel1.TabIndex = 3
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(522, 223)
        Me.AxWindowsMediaPlayer1.TabIndex = 2
        '
        'PictLog
        '
        Me.PictLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.PictLog, 2)
        Me.PictLog.Location = New System.Drawing.Point(3, 3)
        Me.PictLog.Name = "PictLog"
        Me.PictLog.Size = New System.Drawing.Size(778, 70)
        Me.PictLog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictLog.TabIndex = 4
        Me.PictLog.TabStop = False
        '
        'PictPublicidad
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.PictPublicidad, 2)
        Me.PictPublicidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictPublicidad.Location = New System.Drawing.Point(3, 308)
        Me.PictPublicidad.Name = "PictPublicidad"
        Me.PictPublicidad.Size = New System.Drawing.Size(778, 100)
        Me.PictPublicidad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictPublicidad.TabIndex = 5
        Me.PictPublicidad.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion4, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPosicion1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(531, 79)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(250, 223)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'lblPosicion4
        '
        Me.lblPosicion4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosicion4.BackColor = System.Drawing.Color.White
        Me.lblPosicion4.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosicion4.Location = New System.Drawing.Point(128, 112)
        Me.lblPosicion4.Name = "lblPosicion4"
        Me.lblPosicion4.Size = New System.Drawing.Size(118, 110)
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
        Me.lblPosicion3.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosicion3.Location = New System.Drawing.Point(4, 112)
        Me.lblPosicion3.Name = "lblPosicion3"
        Me.lblPosicion3.Size = New System.Drawing.Size(117, 110)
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
        Me.lblPosicion2.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosicion2.Location = New System.Drawing.Point(128, 1)
        Me.lblPosicion2.Name = "lblPosicion2"
        Me.lblPosicion2.Size = New System.Drawing.Size(118, 110)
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
        Me.lblPosicion1.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosicion1.Location = New System.Drawing.Point(4, 1)
        Me.lblPosicion1.Name = "lblPosicion1"
        Me.lblPosicion1.Size = New System.Drawing.Size(117, 110)
        Me.lblPosicion1.TabIndex = 0
        Me.lblPosicion1.Text = "0"
        Me.lblPosicion1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerPictureBox
        '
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
        'MonitorTurno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 411)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "MonitorTurno"
        Me.Text = "Monitor de Turnos"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictPublicidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TimerPictureBox As System.Windows.Forms.Timer
    Friend WithEvents lblPosicion1 As System.Windows.Forms.Label
    Friend WithEvents lblPosicion2 As System.Windows.Forms.Label
    Friend WithEvents lblPosicion4 As System.Windows.Forms.Label
    Friend WithEvents lblPosicion3 As System.Windows.Forms.Label
    Friend WithEvents TimerNumero As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents PictLog As System.Windows.Forms.PictureBox
    Friend WithEvents PictPublicidad As System.Windows.Forms.PictureBox
    Friend WithEvents TimerFlash As System.Windows.Forms.Timer
    Friend WithEvents TimerTiempoFlash As System.Windows.Forms.Timer

End Class
