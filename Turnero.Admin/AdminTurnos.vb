' Administration screen for a numbered-ticket queue whose numbers move between three lists:
' waiting, ready and delivered. On load it reads the settings and checks the license, and only a
' valid license creates the ticket manager. Every button and double-click handler passes the texts
' of the selected rows to that manager and does not redraw anything itself. Each redraw happens in
' response to the manager's TurnosChanged event, which rebuilds all three lists and the
' next-number box. Exceptions are shown in a message instead of propagating.
Imports Turnero.Extensiones

Public Class AdminTurnos

    ''' <summary>
    ''' Declared WithEvents so the TurnosChanged handler attaches automatically when a manager is
    ''' assigned. It stays Nothing when the license check fails.
    ''' </summary>
    Private WithEvents _turnos As Reglas.ManejadorDeTurnos

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        Try
            Icon = My.Resources.Resources.icono_aplicacion

            ' The settings are read on every load and supply both the license value and the file
            ' the manager works on.
            Dim configuraciones As Entidades.Configuraciones = (New Reglas.ConfiguracionesXml).Leer

            Dim lic As New Reglas.Licencia
            ' When the license is invalid no manager is created, so every action button is
            ' disabled; otherwise their handlers would call members on a Nothing field.
            If lic.ValidaLicencia(configuraciones.Licencia) Then
                _turnos = New Reglas.ManejadorDeTurnos(configuraciones.ArchivoTurnero)
                ' This paints the initial state; every later refresh comes only from
                ' TurnosChanged.
                RefrescarPantalla()
            Else
                Me.Text = String.Format("LICENCIA INVÁLIDA O VENCIDA ---- {0}", Me.Text)
                Me.ShowError("Su licencia es inválida o ha vencido")
                Me.btnAgregaEspera.Enabled = False
                Me.btnEntregadoListo.Enabled = False
                Me.btnEsperaListo.Enabled = False
                Me.btnListoEntregado.Enabled = False
                Me.btnListoEspera.Enabled = False
                Me.btnReiniciarTurnero.Enabled = False
                Me.btnReiniciaEnEspera.Enabled = False
                Me.btnReiniciaListo.Enabled = False
                Me.btnReiniciaEntregado.Enabled = False
            End If

            ' This runs after both branches, so an invalid license yields a title like "LICENCIA
            ' INVÁLIDA O VENCIDA ---- Title (version)".
            Me.Text = String.Format("{0} ({1})", Me.Text, Application.ProductVersion)

        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The redraw is wrapped in its own Try so a display error is shown here instead of escaping
    ''' into the code that raised the event.
    ''' </summary>
    Public Sub _turnos_TurnosChanged(sender As Object, e As EventArgs) Handles _turnos.TurnosChanged

        Try
            RefrescarPantalla()
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnReiniciarTurnero_Click(sender As Object, e As EventArgs) Handles btnReiniciarTurnero.Click

        ' Only a Yes answer proceeds, and the screen updates only if the manager then raises
        ' TurnosChanged.
        If Me.ShowPregunta(String.Format("¿Desea reiniciar el turnero?{0}{0}Se eliminaran todos los turnos cargados{0}Se llevará a 1 el siguiente número", Environment.NewLine)) = Windows.Forms.DialogResult.Yes Then
            _turnos.ReiniciarTurnero()
        End If
    End Sub

    Private Sub btnReiniciaEnEspera_Click(sender As Object, e As EventArgs) Handles btnReiniciaEnEspera.Click

        If Me.ShowPregunta("¿Desea quitar todos los turnos de la lista En Espera?") = Windows.Forms.DialogResult.Yes Then
            _turnos.ReiniciarEnEspera()
        End If
    End Sub

    Private Sub btnReiniciaListo_Click(sender As Object, e As EventArgs) Handles btnReiniciaListo.Click

        If Me.ShowPregunta("¿Desea quitar todos los turnos de la lista Listo?") = Windows.Forms.DialogResult.Yes Then
            _turnos.ReiniciarListo()
        End If
    End Sub

    Private Sub btnReiniciaEntregado_Click(sender As Object, e As EventArgs) Handles btnReiniciaEntregado.Click

        If Me.ShowPregunta("¿Desea quitar todos los turnos de la lista Entregado?") = Windows.Forms.DialogResult.Yes Then
            _turnos.ReiniciarEntregado()
        End If
    End Sub

    Private Sub btnAgregaEspera_Click(sender As Object, e As EventArgs) Handles btnAgregaEspera.Click

        AgregarEspera()
    End Sub

    Private Sub AgregarEspera()

        Try
            ' The box text is passed as is, including any user edit, and any rejection by the
            ' manager surfaces as an error message.
            _turnos.AgregarProximoTurnoEspera(Me.txtProximoNumero.Text)
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnEsperaListo_Click(sender As Object, e As EventArgs) Handles btnEsperaListo.Click

        PasarEsperaListo()
    End Sub

    Private Sub LvEspera_DoubleClick(sender As Object, e As EventArgs) Handles LvEspera.DoubleClick

        PasarEsperaListo()
    End Sub

    Private Sub PasarEsperaListo()

        Try
            ' With no rows selected, an empty array is passed.
            _turnos.PasarEsperaListo(SelectedItemsToArray(Me.LvEspera))
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnListoEntregado_Click(sender As Object, e As EventArgs) Handles btnListoEntregado.Click

        PasarListoEntregado()
    End Sub

    Private Sub LvListo_DoubleClick(sender As Object, e As EventArgs) Handles LvListo.DoubleClick

        PasarListoEntregado()
    End Sub

    Private Sub PasarListoEntregado()

        Try
            _turnos.PasarListoEntregado(SelectedItemsToArray(Me.LvListo))
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnEntregadoListo_Click(sender As Object, e As EventArgs) Handles btnEntregadoListo.Click

        PasarEntregadoListo()
    End Sub

    Private Sub LvEntregado_DoubleClick(sender As Object, e As EventArgs) Handles LvEntregado.DoubleClick

        PasarEntregadoListo()
    End Sub

    Private Sub PasarEntregadoListo()

        Try
            _turnos.PasarEntregadoListo(SelectedItemsToArray(Me.LvEntregado))
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnListoEspera_Click(sender As Object, e As EventArgs) Handles btnListoEspera.Click

        PasarListoEspera()
    End Sub

    Private Sub PasarListoEspera()

        Try
            ' There is no double-click shortcut for this move, because double-clicking the ready
            ' list sends the selection to delivered instead.
            _turnos.PasarListoEspera(SelectedItemsToArray(Me.LvListo))
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub RefrescarPantalla()

        MuestraProximoNumero()
        CargaLista(LvEspera, _turnos.EnEspera)
        ' The ready and delivered sequences are reversed while waiting keeps its order; for
        ' example, ready items "1","2","3" display as 3, 2, 1.
        CargaLista(LvListo, _turnos.EnListo.Reverse)
        CargaLista(LvEntregado, _turnos.EnEntregado.Reverse)
    End Sub

    Private Sub CargaLista(lv As ListView, valores As IEnumerable(Of String))

        ' The list is cleared and rebuilt on every refresh, so any current selection is lost.
        lv.Items.Clear()

        Dim valor As String
        For Each valor In valores
            lv.Items.Add(valor)
        Next
    End Sub

    Private Sub MuestraProximoNumero()

        txtProximoNumero.Text = _turnos.ProximoTurno.ToString
    End Sub

    Private Function SelectedItemsToArray(lv As ListView) As String()

        ' The capacity is preset to the selection count, and the texts are returned in the order
        ' SelectedItems yields them.
        Dim toReturn As New List(Of String)(lv.SelectedItems.Count)

        For Each cur As ListViewItem In lv.SelectedItems
            toReturn.Add(cur.Text)
        Next

        Return toReturn.ToArray
    End Function
End Class
