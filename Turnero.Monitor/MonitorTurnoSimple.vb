' Shows the first four entries of the reversed ready-turn list on a form and blinks the top label
' when a new entry reaches that slot. OnLoad reads the configuration and checks the license; only
' a valid license creates the turn manager and starts the timers. Each TimerNumero tick refreshes
' the list through MostrarNumero, which sets debeTitilar on a new top entry. TimerFlash then
' toggles the top label until TimerTiempoFlash clears the flag.
Imports System.Windows.Forms
Imports Turnero.Extensiones

Public Class MonitorTurnoSimple

  Private _turnos As Reglas.ManejadorDeTurnos
  Private _config As Entidades.Configuraciones
  Private debeTitilar As Boolean = False

#Region "Eventos"
  Protected Overrides Sub OnLoad(e As EventArgs)
    MyBase.OnLoad(e)
    Me.Icon = My.Resources.icono_aplicacion
    Me._config = New Turnero.Reglas.ConfiguracionesXml().Leer()

    If Not New Turnero.Reglas.Licencia().ValidaLicencia(Me._config.Licencia) Then
      Me.Text = String.Format("LICENCIA INVÁLIDA O VENCIDA ---- {0}", Me.Text)
      Me.ShowError("Su licencia es inválida o ha vencido")
    Else
      Try
        ' If this throws, _turnos stays Nothing and MostrarNumero returns early, so the monitor
        ' opens with empty labels.
        Me._turnos = New Turnero.Reglas.ManejadorDeTurnos(Me._config.ArchivoTurnero)
      Catch ex As Exception
        ' Lo atrapamos para que muestre el monitor
      End Try
      ' The configured intervals are in seconds; IntervaloFlash is decimal, so 0.4567 becomes 456
      ' ms after truncation.
      Me.TimerNumero.Interval = Me._config.IntervaloRelecturaTurnero * 1000
      Me.TimerTiempoFlash.Interval = Me._config.IntervaloTiempoFlash * 1000
      Me.TimerFlash.Interval = CInt(Decimal.Truncate(Me._config.IntervaloFlash * 1000))

      Me.TimerFlash.Start()
      Me.TimerNumero.Start()
      Me.MostrarNumero()
      Try
        Me.PictLog.Image = Image.FromFile(Me._config.ImagenLogoEmpresa)
      Catch ex As Exception
      End Try
    End If
    ' The version is appended whether or not the license is valid.
    Me.Text = String.Format("{0} ({1})", Me.Text, Application.ProductVersion)
  End Sub
  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    If keyData = Keys.Escape Then
      Me.CierraPantalla()
      Return True
    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function
  Private Sub MostrarNumero()
    If _turnos Is Nothing Then Return
    ' Snapshot taken before refreshing, used below to tell whether the top entry is new.
    Dim listaAntigua = _turnos.EnListo().ToList()
    Try
      Me._turnos.RefrescarTurnero()
    Catch ex As Exception
    End Try

    Try
      Dim listaTurnos = _turnos.EnListo().Reverse().ToList()
      If listaTurnos.Count > 0 Then
        ' Example: old list [A, B], reversed new list [C, B, A]; C is not in the old list, so
        ' blinking starts.
        If Not listaAntigua.Contains(listaTurnos(0)) Then
            debeTitilar = True
            TimerTiempoFlash.Start()
        End If
      End If
      Me.lblPosicion1.Text = If(listaTurnos.Count > 0, listaTurnos(0), "")
      Me.lblPosicion2.Text = If(listaTurnos.Count > 1, listaTurnos(1), "")
      Me.lblPosicion3.Text = If(listaTurnos.Count > 2, listaTurnos(2), "")
      Me.lblPosicion4.Text = If(listaTurnos.Count > 3, listaTurnos(3), "")

    Catch ex As Exception
    End Try
  End Sub

  Private Sub TimerNumero_Tick(sender As System.Object, e As System.EventArgs) Handles TimerNumero.Tick
    Me.MostrarNumero()
  End Sub

  Private Sub PictLog_DoubleClick(sender As Object, e As System.EventArgs) Handles PictLog.DoubleClick
    Me.CierraPantalla()
  End Sub

  Private Sub CierraPantalla()
    If MessageBox.Show("¿Está seguro de cerrar el monitor de turnos?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                       MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
      Me.Close()
    End If
  End Sub
  Private Sub TimerFlash_Tick(sender As Object, e As EventArgs) Handles TimerFlash.Tick
    If debeTitilar Then
      ' A fore color equal to the back color hides the text; resetting to Nothing makes it visible
      ' again.
      If lblPosicion1.ForeColor = lblPosicion1.BackColor Then
        lblPosicion1.ForeColor = Nothing
      Else
        lblPosicion1.ForeColor = lblPosicion1.BackColor
      End If
    Else
      lblPosicion1.ForeColor = Nothing
    End If
  End Sub

    ''' <summary>
    ''' Fires once per new top entry, ending the blink period after IntervaloTiempoFlash seconds.
    ''' </summary>
    Private Sub TimerTiempoFlash_Tick(sender As Object, e As EventArgs) Handles TimerTiempoFlash.Tick
        debeTitilar = False
        TimerTiempoFlash.Stop()
    End Sub

#End Region
End Class
