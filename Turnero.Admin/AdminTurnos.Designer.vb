<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminTurnos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminTurnos))
        Me.LvEspera = New System.Windows.Forms.ListView()
        Me.LvEntregado = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnEsperaListo = New System.Windows.Forms.Button()
        Me.btnListoEntregado = New System.Windows.Forms.Button()
        Me.btnEntregadoListo = New System.Windows.Forms.Button()
        Me.btnListoEspera = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAgregaEspera = New System.Windows.Forms.Button()
        Me.txtProximoNumero = New System.Windows.Forms.TextBox()
        Me.LvListo = New System.Windows.Forms.ListView()
        Me.btnReiniciarTurnero = New System.Windows.Forms.Button()
        Me.btnReiniciaEnEspera = New System.Windows.Forms.Button()
        Me.btnReiniciaListo = New System.Windows.Forms.Button()
        Me.btnReiniciaEntregado = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LvEspera
        '
        Me.LvEspera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LvEspera.Font = New System.Drawing.Font("Cooper Black", 20.0!)
        Me.LvEspera.Location = New System.Drawing.Point(104, 37)
        Me.LvEspera.Name = "LvEspera"
        Me.LvEspera.Size = New System.Drawing.Size(80, 377)
        Me.LvEspera.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.LvEspera, "Turnos que se encuentran En Espera")
        Me.LvEspera.UseCompatibleStateImageBehavior = False
        '
        'LvEntregado
        '
        Me.LvEntregado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LvEntregado.Font = New System.Drawing.Font("Cooper Black", 20.0!)
        Me.LvEntregado.Location = New System.Drawing.Point(428, 37)
        Me.LvEntregado.Name = "LvEntregado"
        Me.LvEntregado.Size = New System.Drawing.Size(80, 377)
        Me.LvEntregado.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.LvEntregado, "Turnos que se encuentran en estado Entregado")
        Me.LvEntregado.UseCompatibleStateImageBehavior = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(431, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Entregado"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(285, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Listo"
        '
        'btnEsperaListo
        '
        Me.btnEsperaListo.BackColor = System.Drawing.Color.Transparent
        Me.btnEsperaListo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsperaListo.Image = My.Resources.Resources.derecha_verde
        Me.btnEsperaListo.Location = New System.Drawing.Point(193, 163)
        Me.btnEsperaListo.Name = "btnEsperaListo"
        Me.btnEsperaListo.Size = New System.Drawing.Size(63, 58)
        Me.btnEsperaListo.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnEsperaListo, "Pasar el turno seleccionado a Listo")
        Me.btnEsperaListo.UseVisualStyleBackColor = False
        '
        'btnListoEntregado
        '
        Me.btnListoEntregado.BackColor = System.Drawing.Color.Transparent
        Me.btnListoEntregado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnListoEntregado.Image = My.Resources.Resources.derecha_verde
        Me.btnListoEntregado.Location = New System.Drawing.Point(355, 163)
        Me.btnListoEntregado.Name = "btnListoEntregado"
        Me.btnListoEntregado.Size = New System.Drawing.Size(63, 58)
        Me.btnListoEntregado.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnListoEntregado, "Pasar el turno seleccionado a Entregado")
        Me.btnListoEntregado.UseVisualStyleBackColor = False
        '
        'btnEntregadoListo
        '
        Me.btnEntregadoListo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEntregadoListo.Image = My.Resources.Resources.izquierda_rojo
        Me.btnEntregadoListo.Location = New System.Drawing.Point(355, 318)
        Me.btnEntregadoListo.Name = "btnEntregadoListo"
        Me.btnEntregadoListo.Size = New System.Drawing.Size(63, 58)
        Me.btnEntregadoListo.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnEntregadoListo, "Devolver el turno seleccionado a Listo")
        Me.btnEntregadoListo.UseVisualStyleBackColor = True
        '
        'btnListoEspera
        '
        Me.btnListoEspera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnListoEspera.Image = My.Resources.Resources.izquierda_rojo
        Me.btnListoEspera.Location = New System.Drawing.Point(193, 318)
        Me.btnListoEspera.Name = "btnListoEspera"
        Me.btnListoEspera.Size = New System.Drawing.Size(63, 58)
        Me.btnListoEspera.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnListoEspera, "Devolver el turno seleccionado a En Espera")
        Me.btnListoEspera.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(108, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 18)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "En Espera"
        '
        'btnAgregaEspera
        '
        Me.btnAgregaEspera.BackColor = System.Drawing.Color.Transparent
        Me.btnAgregaEspera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAgregaEspera.Image = My.Resources.Resources.agregar
        Me.btnAgregaEspera.Location = New System.Drawing.Point(25, 73)
        Me.btnAgregaEspera.Name = "btnAgregaEspera"
        Me.btnAgregaEspera.Size = New System.Drawing.Size(63, 63)
        Me.btnAgregaEspera.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnAgregaEspera, "Agregar siguiente turno")
        Me.btnAgregaEspera.UseVisualStyleBackColor = False
        '
        'txtProximoNumero
        '
        Me.txtProximoNumero.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.txtProximoNumero.Location = New System.Drawing.Point(25, 37)
        Me.txtProximoNumero.Name = "txtProximoNumero"
        Me.txtProximoNumero.Size = New System.Drawing.Size(63, 30)
        Me.txtProximoNumero.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtProximoNumero, "Siguiente turno a agregar")
        '
        'LvListo
        '
        Me.LvListo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LvListo.Font = New System.Drawing.Font("Cooper Black", 20.0!)
        Me.LvListo.Location = New System.Drawing.Point(265, 37)
        Me.LvListo.Name = "LvListo"
        Me.LvListo.Size = New System.Drawing.Size(80, 377)
        Me.LvListo.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.LvListo, "Turnos que se encuentran en estado Listo")
        Me.LvListo.UseCompatibleStateImageBehavior = False
        '
        'btnReiniciarTurnero
        '
        Me.btnReiniciarTurnero.BackColor = System.Drawing.Color.Transparent
        Me.btnReiniciarTurnero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReiniciarTurnero.Image = My.Resources.Resources.limpiar
        Me.btnReiniciarTurnero.Location = New System.Drawing.Point(25, 351)
        Me.btnReiniciarTurnero.Name = "btnReiniciarTurnero"
        Me.btnReiniciarTurnero.Size = New System.Drawing.Size(63, 63)
        Me.btnReiniciarTurnero.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnReiniciarTurnero, "Reinicia el turnero")
        Me.btnReiniciarTurnero.UseVisualStyleBackColor = False
        '
        'btnReiniciaEnEspera
        '
        Me.btnReiniciaEnEspera.BackColor = System.Drawing.Color.Transparent
        Me.btnReiniciaEnEspera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReiniciaEnEspera.Image = CType(resources.GetObject("btnReiniciaEnEspera.Image"), System.Drawing.Image)
        Me.btnReiniciaEnEspera.Location = New System.Drawing.Point(113, 420)
        Me.btnReiniciaEnEspera.Name = "btnReiniciaEnEspera"
        Me.btnReiniciaEnEspera.Size = New System.Drawing.Size(63, 63)
        Me.btnReiniciaEnEspera.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btnReiniciaEnEspera, "Elimina los turnos que se encuentran con estado En Espera")
        Me.btnReiniciaEnEspera.UseVisualStyleBackColor = False
        '
        'btnReiniciaListo
        '
        Me.btnReiniciaListo.BackColor = System.Drawing.Color.Transparent
        Me.btnReiniciaListo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReiniciaListo.Image = CType(resources.GetObject("btnReiniciaListo.Image"), System.Drawing.Image)
        Me.btnReiniciaListo.Location = New System.Drawing.Point(274, 420)
        Me.btnReiniciaListo.Name = "btnReiniciaListo"
        Me.btnReiniciaListo.Size = New System.Drawing.Size(63, 63)
        Me.btnReiniciaListo.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnReiniciaListo, "Elimina los turnos que se encuentran con estado Listo")
        Me.btnReiniciaListo.UseVisualStyleBackColor = False
        '
        'btnReiniciaEntregado
        '
        Me.btnReiniciaEntregado.BackColor = System.Drawing.Color.Transparent
        Me.btnReiniciaEntregado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReiniciaEntregado.Image = CType(resources.GetObject("btnReiniciaEntregado.Image"), System.Drawing.Image)
        Me.btnReiniciaEntregado.Location = New System.Drawing.Point(437, 420)
        Me.btnReiniciaEntregado.Name = "btnReiniciaEntregado"
        Me.btnReiniciaEntregado.Size = New System.Drawing.Size(63, 63)
        Me.btnReiniciaEntregado.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.btnReiniciaEntregado, "Elimina los turnos que se encuentran con estado Entregado")
        Me.btnReiniciaEntregado.UseVisualStyleBackColor = False
        '
        'AdminTurnos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 488)
        Me.Controls.Add(Me.btnReiniciaEntregado)
        Me.Controls.Add(Me.btnReiniciaListo)
        Me.Controls.Add(Me.btnReiniciaEnEspera)
        Me.Controls.Add(Me.btnReiniciarTurnero)
        Me.Controls.Add(Me.txtProximoNumero)
        Me.Controls.Add(Me.btnAgregaEspera)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnListoEspera)
        Me.Controls.Add(Me.btnEntregadoListo)
        Me.Controls.Add(Me.btnListoEntregado)
        Me.Controls.Add(Me.btnEsperaListo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LvEntregado)
        Me.Controls.Add(Me.LvListo)
        Me.Controls.Add(Me.LvEspera)
        Me.Name = "AdminTurnos"
        Me.Text = "Administrador de Turnos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LvEspera As System.Windows.Forms.ListView
    Friend WithEvents LvEntregado As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnEsperaListo As System.Windows.Forms.Button
    Friend WithEvents btnListoEntregado As System.Windows.Forms.Button
    Friend WithEvents btnEntregadoListo As System.Windows.Forms.Button
    Friend WithEvents btnListoEspera As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAgregaEspera As System.Windows.Forms.Button
    Friend WithEvents txtProximoNumero As System.Windows.Forms.TextBox
    Friend WithEvents LvListo As System.Windows.Forms.ListView
    Friend WithEvents btnReiniciarTurnero As System.Windows.Forms.Button
    Friend WithEvents btnReiniciaEnEspera As System.Windows.Forms.Button
    Friend WithEvents btnReiniciaListo As System.Windows.Forms.Button
    Friend WithEvents btnReiniciaEntregado As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
