' Runs a full-screen turn display. OnLoad reads the configuration and checks the licence, and only
' a valid licence starts the timers, videos, logo and image rotation. TimerNumero re-reads the
' turn file and fills four labels, newest entry first. When a new entry reaches the top,
' TimerFlash blinks the top label until TimerTiempoFlash clears debeTitilar. TimerPictureBox
' cycles the advertising images, and the media player replays the video list.
Imports Turnero.Extensiones

Public Class MonitorTurno
    Private _turnos As Reglas.ManejadorDeTurnos
    Private _config As Entidades.Configuraciones
    Private _listaPicture As List(Of String)
    ''' <summary>
    ''' Starts just below MaxValue so that the first call to MostrarSiguiente wraps to index 0.
    ''' MaxValue is greater than Count - 1, so it resets to 0.
    ''' </summary>
    Private _ultimaMostrada As Integer = Integer.MaxValue - 1
    Private debeTitilar As Boolean = False
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.Icon = My.Resources.icono_aplicacion

        _config = New Reglas.ConfiguracionesXml().Leer()
        If (New Turnero.Reglas.Licencia).ValidaLicencia(_config.Licencia) Then
            Try
                _turnos = New Reglas.ManejadorDeTurnos(_config.ArchivoTurnero)
            Catch ex As Exception
            End Try
            ' Settings are in seconds and timers take milliseconds; for example, 5 becomes 5000.
            TimerNumero.Interval = _config.IntervaloRelecturaTurnero * 1000
            TimerPictureBox.Interval = _config.IntervaloEntreImagenes * 1000
            TimerTiempoFlash.Interval = _config.IntervaloTiempoFlash * 1000
            ' IntervaloFlash may be fractional, and Truncate drops any part below a millisecond:
            ' 0.2505 gives 250.5, then 250.
            TimerFlash.Interval = Decimal.Truncate(_config.IntervaloFlash * 1000)

            TimerFlash.Start()
            TimerNumero.Start()

            ' Called once here so the labels and first image show at once, without waiting for the
            ' first timer ticks.
            MostrarNumero()
            ReproducirListVideo()

            Try
                PictLog.Image = Image.FromFile(_config.ImagenLogoEmpresa)
            Catch ex As Exception

            End Try

            Try
                _listaPicture = Reglas.CargarArchivos.Imagenes(_config)
                TimerPictureBox.Start()
                MostrarSiguiente()
            Catch ex As Exception

            End Try
        Else
            Me.Text = String.Format("LICENCIA INVÁLIDA O VENCIDA ---- {0}", Me.Text)
            Me.ShowError("Su licencia es inválida o ha vencido")
        End If

        ' The version is appended whether or not the licence was valid.
        Me.Text = $"{Me.Text} ({Application.ProductVersion})"


    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Escape is caught at form level, before the focused control sees it; returning True marks
        ' the key as handled.
        If keyData = Keys.Escape Then
            CierraPantalla()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Sub MostrarNumero()
        ' Stays Nothing when the turn file could not be opened at load, so nothing is refreshed.
        If _turnos Is Nothing Then Return
        ' Snapshot taken before the refresh, so the refreshed list can be compared to it.
        Dim listaAntigua = _turnos.EnListo.ToList()
        Try
            _turnos.RefrescarTurnero()
        Catch ex As Exception
            'alguna unidad puede estar desconectada, no frena
        End Try

        Try
            ' Reversed so the last entry of EnListo goes to lblPosicion1. For example, old [A,B]
            ' and new [A,B,C] give [C,B,A]. C is not in the old snapshot, so flashing starts.
            Dim listaTurnos = _turnos.EnListo.Reverse.ToList
            If listaTurnos.Count > 0 AndAlso Not listaAntigua.Contains(listaTurnos(0)) Then
                debeTitilar = True
                TimerTiempoFlash.Start()
            End If

            ' Missing positions get empty text, so fewer than four turns clear the lower labels.
            lblPosicion1.Text = If(listaTurnos.Count > 0, listaTurnos(0), "")
            lblPosicion2.Text = If(listaTurnos.Count > 1, listaTurnos(1), "")
            lblPosicion3.Text = If(listaTurnos.Count > 2, listaTurnos(2), "")
            lblPosicion4.Text = If(listaTurnos.Count > 3, listaTurnos(3), "")

        Catch ex As Exception

        End Try
    End Sub



    Private Sub TimerNumero_Tick(sender As Object, e As System.EventArgs) Handles TimerNumero.Tick
        MostrarNumero()
    End Sub

    Private Sub ReproducirListVideo()
        Try
            ' Adds every video to the current playlist and then starts playback; any failure
            ' leaves the player silent.
            For Each video In Reglas.CargarArchivos.Videos(_config)
                Dim media As WMPLib.IWMPMedia = AxWindowsMediaPlayer1.newMedia(video)
                AxWindowsMediaPlayer1.currentPlaylist.appendItem(media)
            Next
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        Try
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsMediaEnded Then
                ' Posted with BeginInvoke so the list is rebuilt after this event handler returns,
                ' not inside the player's own event.
                Me.BeginInvoke(New MethodInvoker(AddressOf ReproducirListVideo))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TimerPictureBox_Tick(sender As Object, e As System.EventArgs) Handles TimerPictureBox.Tick
        MostrarSiguiente()
    End Sub

    Private Sub MostrarSiguiente()
        Try
            _ultimaMostrada += 1
            ' On an empty list, index 0 is used and the load throws. The catch then leaves the
            ' current image in place.
            If _ultimaMostrada > _listaPicture.Count - 1 Then _ultimaMostrada = 0
            ' The image shown before is released, with its file.
            Dim anterior As Image = PictPublicidad.Image
            PictPublicidad.Image = Image.FromFile(_listaPicture(_ultimaMostrada))
            anterior?.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictLog_DoubleClick(sender As Object, e As System.EventArgs) Handles PictLog.DoubleClick
        CierraPantalla()
    End Sub

    Private Sub CierraPantalla()
        If MessageBox.Show("¿Está seguro de cerrar el monitor de turnos?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub TimerFlash_Tick(sender As Object, e As System.EventArgs) Handles TimerFlash.Tick
        If debeTitilar Then
            ' Toggles between text hidden (same colour as the background) and Color.Empty, the
            ' default colour, on each tick.
            If lblPosicion1.ForeColor = lblPosicion1.BackColor Then
                lblPosicion1.ForeColor = Color.Empty
            Else
                lblPosicion1.ForeColor = lblPosicion1.BackColor
            End If
        Else
            ' Once flashing ends, this restores the visible colour even if the text was left
            ' hidden.
            lblPosicion1.ForeColor = Color.Empty
        End If

    End Sub

    ''' <summary>
    ''' One-shot timer: its first tick ends the flashing period and stops it until MostrarNumero
    ''' detects another new turn.
    ''' </summary>
    Private Sub TimerTiempoFlash_Tick(sender As Object, e As System.EventArgs) Handles TimerTiempoFlash.Tick
        debeTitilar = False
        TimerTiempoFlash.Stop()
    End Sub
End Class
