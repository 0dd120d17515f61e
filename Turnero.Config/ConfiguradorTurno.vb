' A Windows Forms dialog that reads the display settings through ConfiguracionesXml, shows them in
' its controls, lets the user pick a logo file, video and image folders and the queue file through
' dialogs, and writes the edited values back. OnLoad fills the screen-type combo from the
' PantallasMonitor enum before reading the settings, and keeps the loaded Configuraciones object
' in a field. The save handler checks the inputs in a fixed order, stops at the first failure with
' focus on that control, then updates that same object and saves it. Exceptions in the handlers
' are shown with ShowError rather than propagated.
Imports Turnero.Extensiones
Imports Turnero.Entidades
Imports Turnero.Reglas

Public Class ConfiguradorTurno
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the settings read in OnLoad; btnGuardar_Click writes the form values into this same
    ''' instance before saving it.
    ''' </summary>
    Private _config As Configuraciones

    Public Sub New()
        InitializeComponent()
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Me.Icon = Global.Turnero.Config.My.Resources.Resources.icono_aplicacion

            ' The combo must be filled before SelectedValue is assigned below, otherwise there is
            ' no item for the stored screen value to select.
            Call cmbPantallaMonitor.CargaDesdeEnum(GetType(PantallasMonitor), False, False)

            ' If reading fails, the catch shows the error, the remaining boxes stay unfilled and
            ' _config stays Nothing.
            _config = New ConfiguracionesXml().Leer()
            cmbPantallaMonitor.SelectedValue = _config.PantallaMonitor
            txtImagenLogo.Text = _config.ImagenLogoEmpresa
            txtCarpetaVideo.Text = _config.DirectorioVideos
            txtCarpetaImagenes.Text = _config.DirectorioImagenes
            txtArchivoTurnero.Text = _config.ArchivoTurnero
            txtSegundosImagen.Text = _config.IntervaloEntreImagenes.ToString
            txtSegundosTurnero.Text = _config.IntervaloRelecturaTurnero.ToString
            txtTiempoFlash.Text = _config.IntervaloTiempoFlash.ToString
            txtFlash.Text = _config.IntervaloFlash.ToString
            txtLicencia.Text = _config.Licencia

            ' Appends the application's product version in parentheses to the existing caption.
            Me.Text = String.Format("{0} ({1})", Me.Text, Application.ProductVersion)
        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnImagenLogo_Click(sender As Object, e As EventArgs) Handles btnImagenLogo.Click
        Try
            If Not String.IsNullOrWhiteSpace(txtImagenLogo.Text) Then
                ' Opens the dialog in the folder of the current logo path; skipped for blank text,
                ' where GetDirectoryName has no folder to give.
                ofgLogo.InitialDirectory = IO.Path.GetDirectoryName(txtImagenLogo.Text)
            End If
            If ofgLogo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtImagenLogo.Text = ofgLogo.FileName
            End If

        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnCarpetaVideo_Click(sender As Object, e As EventArgs) Handles btnCarpetaVideo.Click
        Try
            ' The same folder dialog serves both folder buttons, so it is seeded each time with
            ' that button's current path to open there.
            FolderBrowserDialog1.SelectedPath = txtCarpetaVideo.Text
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtCarpetaVideo.Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnCarpetaImagenes_Click(sender As Object, e As EventArgs) Handles btnCarpetaImagenes.Click
        Try
            ' Reseeded here so the dialog does not keep the video folder chosen by the other
            ' button.
            FolderBrowserDialog1.SelectedPath = txtCarpetaImagenes.Text
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtCarpetaImagenes.Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnArchivoTurnero_Click(sender As Object, e As EventArgs) Handles btnArchivoTurnero.Click
        Try
            If Not String.IsNullOrWhiteSpace(txtArchivoTurnero.Text) Then
                ofgTurnero.InitialDirectory = IO.Path.GetDirectoryName(txtArchivoTurnero.Text)
            End If
            If ofgTurnero.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtArchivoTurnero.Text = ofgTurnero.FileName
            End If
        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Try
            ' ********** EMPIEZO LA VALIDACION *************
            If cmbPantallaMonitor.SelectedIndex < 0 Then
                Call Me.ShowError("Debe seleccionar una pantalla de monitor.")
                Call cmbPantallaMonitor.Focus()
                Exit Sub
            End If
            ' The combo is filled from PantallasMonitor, so the selected value can be cast
            ' straight to the enum; the chosen screen decides which of the next checks apply.
            Dim pantalla As PantallasMonitor = DirectCast(cmbPantallaMonitor.SelectedValue, PantallasMonitor)
            ' ********** COMPRUEBO PANTALLA *************
            If pantalla.ValidaArchivoLogo AndAlso String.IsNullOrEmpty(txtImagenLogo.Text) Then
                Call Me.ShowError("Debe seleccionar una imagen de logo.")
                Call txtImagenLogo.Focus()
                Exit Sub
            End If
            If pantalla.ValidaCarpetaVideos AndAlso String.IsNullOrEmpty(txtCarpetaVideo.Text) Then
                Call Me.ShowError("Debe seleccionar una carpeta donde se encuentran los videos")
                Call txtCarpetaVideo.Focus()
                Exit Sub
            End If
            If pantalla.ValidaCarpetaImagenes AndAlso String.IsNullOrEmpty(txtCarpetaImagenes.Text) Then
                Call Me.ShowError("Debe seleccionar una carpeta donde se encuetran las imagenes")
                Call txtCarpetaImagenes.Focus()
                Exit Sub
            End If
            ' OrElse makes Integer.Parse run only after IsNumeric passes; "0" is rejected as well
            ' as non-numeric text, so "5" passes and "0" stops here.
            If pantalla.ValidaCarpetaImagenes AndAlso (Not IsNumeric(txtSegundosImagen.Text) OrElse Integer.Parse(txtSegundosImagen.Text) = 0) Then
                Call Me.ShowError("Debe ingresar la cantidad de segundos que se muestra cada imagen.")
                Call txtSegundosImagen.Focus()
                Exit Sub
            End If
            ' Unlike the logo, folder and image checks, the queue file and the timing boxes below
            ' are required whatever screen is chosen.
            If String.IsNullOrEmpty(txtArchivoTurnero.Text) Then
                Call Me.ShowError("Debe ingresar el nombre del archivo a usar en el turnero.")
                Call txtArchivoTurnero.Focus()
                Exit Sub
            End If
            ' Only numeric form is checked here, so zero is accepted for the reread interval,
            ' unlike the image interval above.
            If Not IsNumeric(txtSegundosTurnero.Text) Then
                Call Me.ShowError("Debe ingresar la cantidad de segundos que se usa para releer el archivo del turnero.")
                Call txtSegundosTurnero.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtTiempoFlash.Text) Then
                Call Me.ShowError("Debe ingresar la cantidad de segundos que los nuevos números titilan.")
                Call txtTiempoFlash.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtFlash.Text) Then
                Call Me.ShowError("Debe ingresar la frecuencia de titilado de los nuevos números.")
                Call txtFlash.Focus()
                Exit Sub
            End If
            ' Reached only after every check has passed, so a rejected input leaves _config
            ' exactly as it was loaded.
            _config.PantallaMonitor = pantalla
            _config.ImagenLogoEmpresa = txtImagenLogo.Text
            _config.DirectorioVideos = txtCarpetaVideo.Text
            _config.DirectorioImagenes = txtCarpetaImagenes.Text
            _config.ArchivoTurnero = txtArchivoTurnero.Text
            ' Checked above only for a screen with images; otherwise a box with no whole number
            ' keeps the loaded value.
            Dim segundosImagen As Integer
            If Integer.TryParse(txtSegundosImagen.Text, segundosImagen) Then
                _config.IntervaloEntreImagenes = segundosImagen
            End If
            ' If parsing throws, the catch shows the error before Guardar runs, so nothing is
            ' written to the file.
            _config.IntervaloRelecturaTurnero = Integer.Parse(txtSegundosTurnero.Text)
            _config.IntervaloTiempoFlash = Integer.Parse(txtTiempoFlash.Text)
            ' Parsed as Decimal, so the flash frequency may be fractional, such as 0.5, while the
            ' other intervals are whole numbers.
            _config.IntervaloFlash = Decimal.Parse(txtFlash.Text)
            _config.Licencia = txtLicencia.Text

            ' The form closes only after Guardar returns; if saving throws, it stays open with the
            ' user's entries intact.
            Call New ConfiguracionesXml().Guardar(_config)
            Me.Close()
        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Closes without saving, and only when the user answers Yes; any other answer keeps
        ' editing.
        If Me.ShowPregunta("¿Está seguro de cancelar la edición de configuración?") = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub lnkClaveLicencia_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkClaveLicencia.LinkClicked
        Try
            ' Copies the key produced by Licencia to the clipboard.
            Call Clipboard.SetText(New Licencia().GetClaveLicencia)
            Call Me.ShowMensaje("Clave copiada al portapapeles")
        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub

    Private Sub lnkLicencia_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkLicencia.LinkClicked
        Try
            ' Copies whatever is currently in the license box, including unsaved edits.
            Call Clipboard.SetText(txtLicencia.Text)
            Call Me.ShowMensaje("Licencia copiada al portapapeles")
        Catch ex As Exception
            Call Me.ShowError(ex)
        End Try
    End Sub
End Class
