' Keeps the turn lists in memory and persists them through TurnosXml. Every change ends in
' OnTurnosChanged, which saves the whole Turnos object and raises TurnosChanged. Methods that call
' other changing methods first set _suspendOnTurnosChanged, restore its previous value afterwards,
' then call OnTurnosChanged themselves. A compound change therefore saves and notifies once, from
' the outermost call.
Imports Turnero.Entidades

Namespace Reglas
    Public Class ManejadorDeTurnos
        Private _turnos As Turnos
        Private _turnosXml As TurnosXml
        ''' <summary>
        ''' When True, OnTurnosChanged neither saves nor raises the event; each user saves and
        ''' restores the earlier value so nesting works.
        ''' </summary>
        Private _suspendOnTurnosChanged As Boolean = False

        Public Event TurnosChanged(sender As Object, e As EventArgs)

        Public Sub New()
            Me.New(String.Empty)
        End Sub
        Public Sub New(nombreArchivoTurnos As String)
            _turnosXml = New TurnosXml(nombreArchivoTurnos)
            ' Reading also runs OnTurnosChanged, which writes the data it just read back to the
            ' file; the event raised here reaches no handler, because none can be attached before
            ' the constructor returns.
            LeerTurnero()
        End Sub

        Private Sub OnTurnosChanged(e As EventArgs)
            If _suspendOnTurnosChanged Then
                Exit Sub
            End If
            _turnosXml.Guardar(_turnos)

            RaiseEvent TurnosChanged(Me, e)
        End Sub

        Public Sub RefrescarTurnero()
            LeerTurnero()
        End Sub

        Private Sub LeerTurnero()
            _turnos = _turnosXml.Leer()

            OnTurnosChanged(Nothing)
        End Sub

        Public Sub ReiniciarTurnero()
            _turnos = New Turnos
            ' Reset methods save directly, then save again through OnTurnosChanged unless
            ' notifications are suspended.
            _turnosXml.Guardar(_turnos)

            OnTurnosChanged(Nothing)
        End Sub
        Public Sub ReiniciarEnEspera()
            _turnos.Espera.Clear()
            _turnosXml.Guardar(_turnos)

            OnTurnosChanged(Nothing)
        End Sub
        Public Sub ReiniciarListo()
            _turnos.Listo.Clear()
            _turnosXml.Guardar(_turnos)

            OnTurnosChanged(Nothing)
        End Sub
        Public Sub ReiniciarEntregado()
            _turnos.Entregado.Clear()
            _turnosXml.Guardar(_turnos)

            OnTurnosChanged(Nothing)
        End Sub

        Public Sub AgregarEspera(valor As String)
            Dim actual As Boolean = _suspendOnTurnosChanged
            _suspendOnTurnosChanged = True

            _turnos.Espera.Add(valor)

            _suspendOnTurnosChanged = actual

            OnTurnosChanged(Nothing)
        End Sub

        Public Sub PasarEsperaListo(valores As String())
            Pasar(valores, _turnos.Espera, _turnos.Listo)
        End Sub
        Public Sub PasarListoEntregado(valores As String())
            Pasar(valores, _turnos.Listo, _turnos.Entregado)
        End Sub
        Public Sub PasarEntregadoListo(valores As String())
            Pasar(valores, _turnos.Entregado, _turnos.Listo)
        End Sub
        Public Sub PasarListoEspera(valores As String())
            Pasar(valores, _turnos.Listo, _turnos.Espera)
        End Sub
        Private Sub Pasar(valores As String(), origen As List(Of String), destino As List(Of String))
            Dim actual As Boolean = _suspendOnTurnosChanged
            _suspendOnTurnosChanged = True

            Dim valor As String
            For Each valor In valores
                If Not String.IsNullOrWhiteSpace(valor) Then
                    destino.Add(valor)
                    ' The value is added to destino even when origen lacks it, and Remove drops
                    ' only its first occurrence. For example, Espera {3,4} with valores {4} gives
                    ' Espera {3}, and Listo gains 4.
                    origen.Remove(valor)
                End If
            Next

            _suspendOnTurnosChanged = actual

            OnTurnosChanged(Nothing)
        End Sub


        Public Sub AgregarProximoTurnoEspera(proximoSugerido As String)
            Dim actual As Boolean = _suspendOnTurnosChanged
            _suspendOnTurnosChanged = True

            ' A suggestion that is not a whole number is ignored, and the stored counter is used
            ' instead.
            Dim proximo As Integer
            If Integer.TryParse(proximoSugerido, proximo) Then
                SetProximoNumero(proximo)
            End If

            ' With proximoSugerido "12" the counter becomes 12, "12" is added to Espera, and the
            ' counter ends at 13.
            AgregarProximoTurnoEspera()

            _suspendOnTurnosChanged = actual

            OnTurnosChanged(Nothing)
        End Sub
        Public Sub AgregarProximoTurnoEspera()
            Dim actual As Boolean = _suspendOnTurnosChanged
            _suspendOnTurnosChanged = True

            ' ProximoTurno is read before the increment, so a counter of 1 adds "1" and leaves 2;
            ' both inner calls are silenced and one save follows.
            AgregarEspera(ProximoTurno.ToString)
            IncrementarProximoTurno()

            _suspendOnTurnosChanged = actual

            OnTurnosChanged(Nothing)
        End Sub

        Public Function ProximoTurno() As Integer
            Return _turnos.ProximoTurno
        End Function
        Public Sub IncrementarProximoTurno()
            SetProximoNumero(ProximoTurno() + 1)
        End Sub
        Public Sub SetProximoNumero(proximo As Integer)
            Dim actual As Boolean = _suspendOnTurnosChanged
            _suspendOnTurnosChanged = True
            _turnos.ProximoTurno = proximo
            _suspendOnTurnosChanged = actual
            OnTurnosChanged(Nothing)
        End Sub

        Public Function EnEspera() As IEnumerable(Of String)
            ' Returns the stored list itself, so the sequence reflects later changes; editing it
            ' through a cast would skip both saving and the event.
            Return _turnos.Espera
        End Function
        Public Function EnListo() As IEnumerable(Of String)
            Return _turnos.Listo
        End Function
        Public Function EnEntregado() As IEnumerable(Of String)
            Return _turnos.Entregado
        End Function
    End Class
End Namespace
