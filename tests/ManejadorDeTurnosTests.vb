Imports System.IO
Imports Turnero.Reglas

Public Class ManejadorDeTurnosTests
    Private ReadOnly _archivo As String = Path.Combine(CarpetaTemporal(), "Turnero.xml")

    <Fact>
    Public Sub UnaSugerenciaQueNoEsEnteraTomaElContador()
        Dim turnos As New ManejadorDeTurnos(_archivo)

        ' None of these parse as an Integer, because "99999999999" overflows Int32, so each takes
        ' the counter in turn: 1, 2, 3, and the next one is 4.
        For Each sugerencia As String In {"abc", "1.5", "99999999999"}
            turnos.AgregarProximoTurnoEspera(sugerencia)
        Next

        Assert.Equal({"1", "2", "3"}, turnos.EnEspera())
        Assert.Equal(4, turnos.ProximoTurno())
    End Sub

    <Fact>
    Public Sub LasEntradasEnBlancoNoSeMueven()
        Dim turnos As New ManejadorDeTurnos(_archivo)
        turnos.AgregarEspera("1")

        ' Empty and whitespace entries are skipped, so only "1" moves.
        turnos.PasarEsperaListo({"", " ", "1"})

        Assert.Equal({"1"}, turnos.EnListo())
        Assert.Empty(turnos.EnEspera())
    End Sub

    <Fact>
    Public Sub CadaLimpiezaVaciaSuListaYReiniciarVaciaTodasYVuelveAUno()
        Dim turnos As New ManejadorDeTurnos(_archivo)
        For i As Integer = 1 To 3
            turnos.AgregarProximoTurnoEspera()
        Next
        ' After these moves Espera holds 1, Listo holds 2 and Entregado holds 3.
        turnos.PasarEsperaListo({"2", "3"})
        turnos.PasarListoEntregado({"3"})

        ' Clearing Listo drops 2 outright; it does not go back to Espera.
        turnos.ReiniciarListo()
        Assert.Equal({"1"}, turnos.EnEspera())
        Assert.Empty(turnos.EnListo())
        Assert.Equal({"3"}, turnos.EnEntregado())
        turnos.ReiniciarEntregado()
        Assert.Empty(turnos.EnEntregado())
        turnos.ReiniciarEnEspera()
        Assert.Empty(turnos.EnEspera())

        ' The counter survives the list clears, so this adds 4.
        turnos.AgregarProximoTurnoEspera()
        turnos.PasarEsperaListo({"4"})
        turnos.ReiniciarTurnero()
        ' A new handler reads the file, so this checks that ReiniciarTurnero saved its clear and
        ' the counter reset to 1.
        Dim guardados As New ManejadorDeTurnos(_archivo)
        Assert.Empty(guardados.EnListo())
        Assert.Equal(1, guardados.ProximoTurno())
    End Sub

    <Fact>
    Public Sub OtroManejadorVeElCambioAlRefrescar()
        Dim admin As New ManejadorDeTurnos(_archivo)
        Dim monitor As New ManejadorDeTurnos(_archivo)

        admin.AgregarProximoTurnoEspera()
        ' Each handler keeps what it last read, so the monitor does not see the admin's add until
        ' it refreshes.
        Assert.Empty(monitor.EnEspera())
        monitor.RefrescarTurnero()

        Assert.Equal({"1"}, monitor.EnEspera())
    End Sub

    <Fact>
    Public Sub UnArchivoFaltanteDaUnaColaVaciaYUnoIlegibleNoSePisa()
        ' A missing file gives an empty queue that starts at 1.
        Dim turnos As Entidades.Turnos = New TurnosXml(_archivo).Leer()
        Assert.Empty(turnos.Espera)
        Assert.Equal(1, turnos.ProximoTurno)

        File.WriteAllText(_archivo, "no es xml")
        ' An unreadable file makes the constructor throw, and the next line checks that the file
        ' is left as it was.
        Assert.ThrowsAny(Of Exception)(Function() New ManejadorDeTurnos(_archivo))
        Assert.Equal("no es xml", File.ReadAllText(_archivo))
    End Sub
End Class
