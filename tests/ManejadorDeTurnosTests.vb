Imports System.IO
Imports Turnero.Reglas

Public Class ManejadorDeTurnosTests
    Private ReadOnly _archivo As String = Path.Combine(CarpetaTemporal(), "Turnero.xml")

    <Fact>
    Public Sub UnaSugerenciaNoNumericaTomaElContador()
        Dim turnos As New ManejadorDeTurnos(_archivo)

        turnos.AgregarProximoTurnoEspera("abc")

        Assert.Equal({"1"}, turnos.EnEspera())
        Assert.Equal(2, turnos.ProximoTurno())
    End Sub

    <Fact>
    Public Sub LasEntradasEnBlancoNoSeMueven()
        Dim turnos As New ManejadorDeTurnos(_archivo)
        turnos.AgregarEspera("1")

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
        turnos.PasarEsperaListo({"2", "3"})
        turnos.PasarListoEntregado({"3"})

        turnos.ReiniciarListo()
        Assert.Equal({"1"}, turnos.EnEspera())
        Assert.Empty(turnos.EnListo())
        Assert.Equal({"3"}, turnos.EnEntregado())
        turnos.ReiniciarEntregado()
        Assert.Empty(turnos.EnEntregado())
        turnos.ReiniciarEnEspera()
        Assert.Empty(turnos.EnEspera())

        turnos.AgregarProximoTurnoEspera()
        turnos.PasarEsperaListo({"4"})
        turnos.ReiniciarTurnero()
        Dim guardados As New ManejadorDeTurnos(_archivo)
        Assert.Empty(guardados.EnListo())
        Assert.Equal(1, guardados.ProximoTurno())
    End Sub

    <Fact>
    Public Sub OtroManejadorVeElCambioAlRefrescar()
        Dim admin As New ManejadorDeTurnos(_archivo)
        Dim monitor As New ManejadorDeTurnos(_archivo)

        admin.AgregarProximoTurnoEspera()
        Assert.Empty(monitor.EnEspera())
        monitor.RefrescarTurnero()

        Assert.Equal({"1"}, monitor.EnEspera())
    End Sub

    <Fact>
    Public Sub UnArchivoFaltanteOIlegibleDaUnaColaVacia()
        For Each contenido As String In {Nothing, "no es xml"}
            If contenido IsNot Nothing Then File.WriteAllText(_archivo, contenido)

            Dim turnos As Entidades.Turnos = New TurnosXml(_archivo).Leer()

            Assert.Empty(turnos.Espera)
            Assert.Equal(1, turnos.ProximoTurno)
        Next
    End Sub
End Class
