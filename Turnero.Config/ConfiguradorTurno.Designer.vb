<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguradorTurno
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
        Me.lblSegundosTurnero = New System.Windows.Forms.Label()
        Me.txtSegundosTurnero = New System.Windows.Forms.TextBox()
        Me.lblSegundosTurnero2 = New System.Windows.Forms.Label()
        Me.btnArchivoTurnero = New System.Windows.Forms.Button()
        Me.txtArchivoTurnero = New System.Windows.Forms.TextBox()
        Me.lblArchivoTurnero = New System.Windows.Forms.Label()
        Me.lblSegundosImagen = New System.Windows.Forms.Label()
        Me.txtSegundosImagen = New System.Windows.Forms.TextBox()
        Me.lblSegundosImagen2 = New System.Windows.Forms.Label()
        Me.btnCarpetaImagenes = New System.Windows.Forms.Button()
        Me.btnImagenLogo = New System.Windows.Forms.Button()
        Me.btnCarpetaVideo = New System.Windows.Forms.Button()
        Me.txtCarpetaImagenes = New System.Windows.Forms.TextBox()
        Me.lblCarpetaImagenes = New System.Windows.Forms.Label()
        Me.txtCarpetaVideo = New System.Windows.Forms.TextBox()
        Me.lblCarpetaVideo = New System.Windows.Forms.Label()
        Me.txtImagenLogo = New System.Windows.Forms.TextBox()
        Me.lblImagenLogo = New System.Windows.Forms.Label()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.ofgLogo = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ofgTurnero = New System.Windows.Forms.OpenFileDialog()
        Me.lblTiempoFlash = New System.Windows.Forms.Label()
        Me.txtTiempoFlash = New System.Windows.Forms.TextBox()
        Me.lblTiempoFlash2 = New System.Windows.Forms.Label()
        Me.lblFlash = New System.Windows.Forms.Label()
        Me.txtFlash = New System.Windows.Forms.TextBox()
        Me.lblFlash2 = New System.Windows.Forms.Label()
        Me.txtLicencia = New System.Windows.Forms.TextBox()
        Me.lblLicencia = New System.Windows.Forms.Label()
        Me.lnkClaveLicencia = New System.Windows.Forms.LinkLabel()
        Me.lnkLicencia = New System.Windows.Forms.LinkLabel()
        Me.lblPantallaMonitor = New System.Windows.Forms.Label()
        Me.cmbPantallaMonitor = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblSegundosTurnero
        '
        Me.lblSegundosTurnero.AutoSize = True
        Me.lblSegundosTurnero.ForeColor = System.Drawing.Color.Black
        Me.lblSegundosTurnero.Location = New System.Drawing.Point(26, 248)
        Me.lblSegundosTurnero.Name = "lblSegundosTurnero"
        Me.lblSegundosTurnero.Size = New System.Drawing.Size(96, 13)
        Me.lblSegundosTurnero.TabIndex = 17
        Me.lblSegundosTurnero.Text = "Intervalo deTurnos"
        '
        'txtSegundosTurnero
        '
        Me.txtSegundosTurnero.Location = New System.Drawing.Point(148, 244)
        Me.txtSegundosTurnero.Name = "txtSegundosTurnero"
        Me.txtSegundosTurnero.Size = New System.Drawing.Size(55, 20)
        Me.txtSegundosTurnero.TabIndex = 18
        Me.txtSegundosTurnero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSegundosTurnero2
        '
        Me.lblSegundosTurnero2.AutoSize = True
        Me.lblSegundosTurnero2.ForeColor = System.Drawing.Color.Black
        Me.lblSegundosTurnero2.Location = New System.Drawing.Point(209, 248)
        Me.lblSegundosTurnero2.Name = "lblSegundosTurnero2"
        Me.lblSegundosTurnero2.Size = New System.Drawing.Size(55, 13)
        Me.lblSegundosTurnero2.TabIndex = 19
        Me.lblSegundosTurnero2.Text = "Segundos"
        '
        'btnArchivoTurnero
        '
        Me.btnArchivoTurnero.BackColor = System.Drawing.Color.Transparent
        Me.btnArchivoTurnero.BackgroundImage = Global.Turnero.Config.My.Resources.Resources.folder_32
        Me.btnArchivoTurnero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnArchivoTurnero.Location = New System.Drawing.Point(597, 200)
        Me.btnArchivoTurnero.Name = "btnArchivoTurnero"
        Me.btnArchivoTurnero.Size = New System.Drawing.Size(32, 32)
        Me.btnArchivoTurnero.TabIndex = 16
        Me.btnArchivoTurnero.UseVisualStyleBackColor = False
        '
        'txtArchivoTurnero
        '
        Me.txtArchivoTurnero.Location = New System.Drawing.Point(148, 206)
        Me.txtArchivoTurnero.Name = "txtArchivoTurnero"
        Me.txtArchivoTurnero.Size = New System.Drawing.Size(443, 20)
        Me.txtArchivoTurnero.TabIndex = 15
        '
        'lblArchivoTurnero
        '
        Me.lblArchivoTurnero.AutoSize = True
        Me.lblArchivoTurnero.ForeColor = System.Drawing.Color.Black
        Me.lblArchivoTurnero.Location = New System.Drawing.Point(26, 208)
        Me.lblArchivoTurnero.Name = "lblArchivoTurnero"
        Me.lblArchivoTurnero.Size = New System.Drawing.Size(99, 13)
        Me.lblArchivoTurnero.TabIndex = 14
        Me.lblArchivoTurnero.Text = "Archivos de Turnos"
        '
        'lblSegundosImagen
        '
        Me.lblSegundosImagen.AutoSize = True
        Me.lblSegundosImagen.ForeColor = System.Drawing.Color.Black
        Me.lblSegundosImagen.Location = New System.Drawing.Point(26, 172)
        Me.lblSegundosImagen.Name = "lblSegundosImagen"
        Me.lblSegundosImagen.Size = New System.Drawing.Size(97, 13)
        Me.lblSegundosImagen.TabIndex = 11
        Me.lblSegundosImagen.Text = "Intervalo Imagenes"
        '
        'txtSegundosImagen
        '
        Me.txtSegundosImagen.Location = New System.Drawing.Point(148, 168)
        Me.txtSegundosImagen.Name = "txtSegundosImagen"
        Me.txtSegundosImagen.Size = New System.Drawing.Size(55, 20)
        Me.txtSegundosImagen.TabIndex = 12
        Me.txtSegundosImagen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSegundosImagen2
        '
        Me.lblSegundosImagen2.AutoSize = True
        Me.lblSegundosImagen2.ForeColor = System.Drawing.Color.Black
        Me.lblSegundosImagen2.Location = New System.Drawing.Point(209, 172)
        Me.lblSegundosImagen2.Name = "lblSegundosImagen2"
        Me.lblSegundosImagen2.Size = New System.Drawing.Size(55, 13)
        Me.lblSegundosImagen2.TabIndex = 13
        Me.lblSegundosImagen2.Text = "Segundos"
        '
        'btnCarpetaImagenes
        '
        Me.btnCarpetaImagenes.BackColor = System.Drawing.Color.Transparent
        Me.btnCarpetaImagenes.BackgroundImage = Global.Turnero.Config.My.Resources.Resources.folder_32
        Me.btnCarpetaImagenes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCarpetaImagenes.Location = New System.Drawing.Point(597, 124)
        Me.btnCarpetaImagenes.Name = "btnCarpetaImagenes"
        Me.btnCarpetaImagenes.Size = New System.Drawing.Size(32, 32)
        Me.btnCarpetaImagenes.TabIndex = 10
        Me.btnCarpetaImagenes.UseVisualStyleBackColor = False
        '
        'btnImagenLogo
        '
        Me.btnImagenLogo.BackColor = System.Drawing.Color.Transparent
        Me.btnImagenLogo.BackgroundImage = Global.Turnero.Config.My.Resources.Resources.folder_32
        Me.btnImagenLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImagenLogo.Location = New System.Drawing.Point(597, 48)
        Me.btnImagenLogo.Name = "btnImagenLogo"
        Me.btnImagenLogo.Size = New System.Drawing.Size(32, 32)
        Me.btnImagenLogo.TabIndex = 4
        Me.btnImagenLogo.UseVisualStyleBackColor = False
        '
        'btnCarpetaVideo
        '
        Me.btnCarpetaVideo.BackColor = System.Drawing.Color.Transparent
        Me.btnCarpetaVideo.BackgroundImage = Global.Turnero.Config.My.Resources.Resources.folder_32
        Me.btnCarpetaVideo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCarpetaVideo.Location = New System.Drawing.Point(597, 86)
        Me.btnCarpetaVideo.Name = "btnCarpetaVideo"
        Me.btnCarpetaVideo.Size = New System.Drawing.Size(32, 32)
        Me.btnCarpetaVideo.TabIndex = 7
        Me.btnCarpetaVideo.UseVisualStyleBackColor = False
        '
        'txtCarpetaImagenes
        '
        Me.txtCarpetaImagenes.Location = New System.Drawing.Point(148, 130)
        Me.txtCarpetaImagenes.Name = "txtCarpetaImagenes"
        Me.txtCarpetaImagenes.Size = New System.Drawing.Size(443, 20)
        Me.txtCarpetaImagenes.TabIndex = 9
        '
        'lblCarpetaImagenes
        '
        Me.lblCarpetaImagenes.AutoSize = True
        Me.lblCarpetaImagenes.ForeColor = System.Drawing.Color.Black
        Me.lblCarpetaImagenes.Location = New System.Drawing.Point(26, 134)
        Me.lblCarpetaImagenes.Name = "lblCarpetaImagenes"
        Me.lblCarpetaImagenes.Size = New System.Drawing.Size(53, 13)
        Me.lblCarpetaImagenes.TabIndex = 8
        Me.lblCarpetaImagenes.Text = "Imagenes"
        '
        'txtCarpetaVideo
        '
        Me.txtCarpetaVideo.Location = New System.Drawing.Point(148, 92)
        Me.txtCarpetaVideo.Name = "txtCarpetaVideo"
        Me.txtCarpetaVideo.Size = New System.Drawing.Size(443, 20)
        Me.txtCarpetaVideo.TabIndex = 6
        '
        'lblCarpetaVideo
        '
        Me.lblCarpetaVideo.AutoSize = True
        Me.lblCarpetaVideo.ForeColor = System.Drawing.Color.Black
        Me.lblCarpetaVideo.Location = New System.Drawing.Point(26, 96)
        Me.lblCarpetaVideo.Name = "lblCarpetaVideo"
        Me.lblCarpetaVideo.Size = New System.Drawing.Size(39, 13)
        Me.lblCarpetaVideo.TabIndex = 5
        Me.lblCarpetaVideo.Text = "Videos"
        '
        'txtImagenLogo
        '
        Me.txtImagenLogo.Location = New System.Drawing.Point(148, 54)
        Me.txtImagenLogo.Name = "txtImagenLogo"
        Me.txtImagenLogo.Size = New System.Drawing.Size(443, 20)
        Me.txtImagenLogo.TabIndex = 3
        '
        'lblImagenLogo
        '
        Me.lblImagenLogo.AutoSize = True
        Me.lblImagenLogo.ForeColor = System.Drawing.Color.Black
        Me.lblImagenLogo.Location = New System.Drawing.Point(26, 58)
        Me.lblImagenLogo.Name = "lblImagenLogo"
        Me.lblImagenLogo.Size = New System.Drawing.Size(31, 13)
        Me.lblImagenLogo.TabIndex = 2
        Me.lblImagenLogo.Text = "Logo"
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnGuardar.Image = Global.Turnero.Config.My.Resources.Resources.aceptar
        Me.btnGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGuardar.Location = New System.Drawing.Point(254, 378)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(90, 36)
        Me.btnGuardar.TabIndex = 30
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = Global.Turnero.Config.My.Resources.Resources.cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(348, 378)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 36)
        Me.btnCancelar.TabIndex = 31
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'ofgLogo
        '
        Me.ofgLogo.DefaultExt = "png"
        Me.ofgLogo.Filter = "Archivo de Imagen (jpg, png)|*.jpg;*.png|Todos los archivos|*.*"
        Me.ofgLogo.RestoreDirectory = True
        Me.ofgLogo.Title = "Seleccione un archivo de imagen para el Logo"
        '
        'ofgTurnero
        '
        Me.ofgTurnero.CheckFileExists = False
        Me.ofgTurnero.DefaultExt = "xml"
        Me.ofgTurnero.FileName = "Turnero.xml"
        Me.ofgTurnero.Filter = "Archivo de configuración (*.xml)|*.xml|Todos los archivos|*.*"
        Me.ofgTurnero.RestoreDirectory = True
        Me.ofgTurnero.Title = "Seleccione un archivo de imagen para el Logo"
        '
        'lblTiempoFlash
        '
        Me.lblTiempoFlash.AutoSize = True
        Me.lblTiempoFlash.ForeColor = System.Drawing.Color.Black
        Me.lblTiempoFlash.Location = New System.Drawing.Point(26, 286)
        Me.lblTiempoFlash.Name = "lblTiempoFlash"
        Me.lblTiempoFlash.Size = New System.Drawing.Size(116, 13)
        Me.lblTiempoFlash.TabIndex = 20
        Me.lblTiempoFlash.Text = "Número nuevo titila por"
        '
        'txtTiempoFlash
        '
        Me.txtTiempoFlash.Location = New System.Drawing.Point(148, 282)
        Me.txtTiempoFlash.Name = "txtTiempoFlash"
        Me.txtTiempoFlash.Size = New System.Drawing.Size(55, 20)
        Me.txtTiempoFlash.TabIndex = 21
        Me.txtTiempoFlash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTiempoFlash2
        '
        Me.lblTiempoFlash2.AutoSize = True
        Me.lblTiempoFlash2.ForeColor = System.Drawing.Color.Black
        Me.lblTiempoFlash2.Location = New System.Drawing.Point(209, 286)
        Me.lblTiempoFlash2.Name = "lblTiempoFlash2"
        Me.lblTiempoFlash2.Size = New System.Drawing.Size(55, 13)
        Me.lblTiempoFlash2.TabIndex = 22
        Me.lblTiempoFlash2.Text = "Segundos"
        '
        'lblFlash
        '
        Me.lblFlash.AutoSize = True
        Me.lblFlash.ForeColor = System.Drawing.Color.Black
        Me.lblFlash.Location = New System.Drawing.Point(315, 286)
        Me.lblFlash.Name = "lblFlash"
        Me.lblFlash.Size = New System.Drawing.Size(114, 13)
        Me.lblFlash.TabIndex = 23
        Me.lblFlash.Text = "Frecuencia de destello"
        '
        'txtFlash
        '
        Me.txtFlash.Location = New System.Drawing.Point(437, 282)
        Me.txtFlash.Name = "txtFlash"
        Me.txtFlash.Size = New System.Drawing.Size(55, 20)
        Me.txtFlash.TabIndex = 24
        Me.txtFlash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFlash2
        '
        Me.lblFlash2.AutoSize = True
        Me.lblFlash2.ForeColor = System.Drawing.Color.Black
        Me.lblFlash2.Location = New System.Drawing.Point(498, 286)
        Me.lblFlash2.Name = "lblFlash2"
        Me.lblFlash2.Size = New System.Drawing.Size(100, 13)
        Me.lblFlash2.TabIndex = 25
        Me.lblFlash2.Text = "Segundos (decimal)"
        '
        'txtLicencia
        '
        Me.txtLicencia.Location = New System.Drawing.Point(148, 321)
        Me.txtLicencia.Name = "txtLicencia"
        Me.txtLicencia.Size = New System.Drawing.Size(443, 20)
        Me.txtLicencia.TabIndex = 27
        '
        'lblLicencia
        '
        Me.lblLicencia.AutoSize = True
        Me.lblLicencia.ForeColor = System.Drawing.Color.Black
        Me.lblLicencia.Location = New System.Drawing.Point(26, 323)
        Me.lblLicencia.Name = "lblLicencia"
        Me.lblLicencia.Size = New System.Drawing.Size(47, 13)
        Me.lblLicencia.TabIndex = 26
        Me.lblLicencia.Text = "Licencia"
        '
        'lnkClaveLicencia
        '
        Me.lnkClaveLicencia.AutoSize = True
        Me.lnkClaveLicencia.Location = New System.Drawing.Point(145, 344)
        Me.lnkClaveLicencia.Name = "lnkClaveLicencia"
        Me.lnkClaveLicencia.Size = New System.Drawing.Size(135, 13)
        Me.lnkClaveLicencia.TabIndex = 29
        Me.lnkClaveLicencia.TabStop = True
        Me.lnkClaveLicencia.Text = "Copiar Clave Para Licencia"
        '
        'lnkLicencia
        '
        Me.lnkLicencia.AutoSize = True
        Me.lnkLicencia.Location = New System.Drawing.Point(594, 324)
        Me.lnkLicencia.Name = "lnkLicencia"
        Me.lnkLicencia.Size = New System.Drawing.Size(80, 13)
        Me.lnkLicencia.TabIndex = 28
        Me.lnkLicencia.TabStop = True
        Me.lnkLicencia.Text = "Copiar Licencia"
        '
        'lblPantallaMonitor
        '
        Me.lblPantallaMonitor.AutoSize = True
        Me.lblPantallaMonitor.Location = New System.Drawing.Point(26, 24)
        Me.lblPantallaMonitor.Name = "lblPantallaMonitor"
        Me.lblPantallaMonitor.Size = New System.Drawing.Size(98, 13)
        Me.lblPantallaMonitor.TabIndex = 0
        Me.lblPantallaMonitor.Text = "Pantalla de Monitor"
        '
        'cmbPantallaMonitor
        '
        Me.cmbPantallaMonitor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPantallaMonitor.FormattingEnabled = True
        Me.cmbPantallaMonitor.Location = New System.Drawing.Point(148, 21)
        Me.cmbPantallaMonitor.Name = "cmbPantallaMonitor"
        Me.cmbPantallaMonitor.Size = New System.Drawing.Size(481, 21)
        Me.cmbPantallaMonitor.TabIndex = 1
        '
        'ConfiguradorTurno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 426)
        Me.Controls.Add(Me.cmbPantallaMonitor)
        Me.Controls.Add(Me.lblPantallaMonitor)
        Me.Controls.Add(Me.lnkLicencia)
        Me.Controls.Add(Me.lnkClaveLicencia)
        Me.Controls.Add(Me.txtLicencia)
        Me.Controls.Add(Me.lblLicencia)
        Me.Controls.Add(Me.lblFlash)
        Me.Controls.Add(Me.txtFlash)
        Me.Controls.Add(Me.lblFlash2)
        Me.Controls.Add(Me.lblTiempoFlash)
        Me.Controls.Add(Me.txtTiempoFlash)
        Me.Controls.Add(Me.lblTiempoFlash2)
        Me.Controls.Add(Me.lblSegundosTurnero)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.txtSegundosTurnero)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.lblSegundosTurnero2)
        Me.Controls.Add(Me.btnArchivoTurnero)
        Me.Controls.Add(Me.txtImagenLogo)
        Me.Controls.Add(Me.txtArchivoTurnero)
        Me.Controls.Add(Me.lblImagenLogo)
        Me.Controls.Add(Me.lblArchivoTurnero)
        Me.Controls.Add(Me.lblCarpetaVideo)
        Me.Controls.Add(Me.lblSegundosImagen)
        Me.Controls.Add(Me.txtCarpetaVideo)
        Me.Controls.Add(Me.txtSegundosImagen)
        Me.Controls.Add(Me.lblCarpetaImagenes)
        Me.Controls.Add(Me.lblSegundosImagen2)
        Me.Controls.Add(Me.txtCarpetaImagenes)
        Me.Controls.Add(Me.btnCarpetaImagenes)
        Me.Controls.Add(Me.btnCarpetaVideo)
        Me.Controls.Add(Me.btnImagenLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ConfiguradorTurno"
        Me.Text = "Configurador de Turnos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSegundosTurnero As System.Windows.Forms.Label
    Friend WithEvents txtSegundosTurnero As System.Windows.Forms.TextBox
    Friend WithEvents lblSegundosTurnero2 As System.Windows.Forms.Label
    Friend WithEvents btnArchivoTurnero As System.Windows.Forms.Button
    Friend WithEvents txtArchivoTurnero As System.Windows.Forms.TextBox
    Friend WithEvents lblArchivoTurnero As System.Windows.Forms.Label
    Friend WithEvents lblSegundosImagen As System.Windows.Forms.Label
    Friend WithEvents txtSegundosImagen As System.Windows.Forms.TextBox
    Friend WithEvents lblSegundosImagen2 As System.Windows.Forms.Label
    Friend WithEvents btnCarpetaImagenes As System.Windows.Forms.Button
    Friend WithEvents btnImagenLogo As System.Windows.Forms.Button
    Friend WithEvents btnCarpetaVideo As System.Windows.Forms.Button
    Friend WithEvents txtCarpetaImagenes As System.Windows.Forms.TextBox
    Friend WithEvents lblCarpetaImagenes As System.Windows.Forms.Label
    Friend WithEvents txtCarpetaVideo As System.Windows.Forms.TextBox
    Friend WithEvents lblCarpetaVideo As System.Windows.Forms.Label
    Friend WithEvents txtImagenLogo As System.Windows.Forms.TextBox
    Friend WithEvents lblImagenLogo As System.Windows.Forms.Label
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ofgLogo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ofgTurnero As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblTiempoFlash As System.Windows.Forms.Label
    Friend WithEvents txtTiempoFlash As System.Windows.Forms.TextBox
    Friend WithEvents lblTiempoFlash2 As System.Windows.Forms.Label
    Friend WithEvents lblFlash As System.Windows.Forms.Label
    Friend WithEvents txtFlash As System.Windows.Forms.TextBox
    Friend WithEvents lblFlash2 As System.Windows.Forms.Label
    Friend WithEvents txtLicencia As System.Windows.Forms.TextBox
    Friend WithEvents lblLicencia As System.Windows.Forms.Label
    Friend WithEvents lnkClaveLicencia As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkLicencia As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPantallaMonitor As System.Windows.Forms.Label
    Friend WithEvents cmbPantallaMonitor As System.Windows.Forms.ComboBox

End Class
