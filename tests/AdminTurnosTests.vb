Imports System.IO
Imports Turnero.Admin
Imports Turnero.Reglas

''' <summary>
''' xUnit builds a new instance for each test, so each test gets its own temporary folder and a turn
''' file that does not yet exist.
''' </summary>
Public Class AdminTurnosTests
    Private ReadOnly _archivo As String = Path.Combine(CarpetaTemporal(), "Turnero.xml")
    Private ReadOnly _turnos As New ManejadorDeTurnos(_archivo)

    ''' <summary>The window as it stands after a valid licence, without showing it.</summary>
    Private Function AbrirAdmin() As AdminTurnos
        Dim admin As New AdminTurnos()
        ' The handler is injected without showing the form, so the window works on the same file
        ' the test later reads back.
        Asignar(admin, "_turnos", _turnos)
        Return admin
    End Function

    Private Shared Function Textos(admin As AdminTurnos, lista As String) As String()
        ' The texts come back in the ListView's own item order, which the assertions below check
        ' exactly.
        Return Buscar(Of ListView)(admin, lista).Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Sub Seleccionar(admin As AdminTurnos, lista As String, ParamArray valores As String())
        ' A ListView reports its selection only once its window exists.
        Dim listView As ListView = Buscar(Of ListView)(admin, lista)
        Dim ventana As IntPtr = listView.Handle
        For Each item As ListViewItem In listView.Items
            ' Every item not named is deselected, so a selection left over from an earlier step
            ' does not move extra numbers.
            item.Selected = valores.Contains(item.Text)
        Next
    End Sub

    <Fact>
    Public Sub AgregarPoneElNumeroEscritoEnEsperaYMuestraElSiguiente()
        Using admin As AdminTurnos = AbrirAdmin()
            Buscar(Of TextBox)(admin, "txtProximoNumero").Text = "7"

            ' The handler is called through reflection with no sender, as a button click would
            ' call it.
            Invocar(admin, "btnAgregaEspera_Click", Nothing, EventArgs.Empty)

            Assert.Equal({"7"}, Textos(admin, "LvEspera"))
            ' The number box is expected to advance to one more than the number just added.
            Assert.Equal("8", Buscar(Of TextBox)(admin, "txtProximoNumero").Text)
            ' A second handler reads the file afresh, so this proves the add was saved and not
            ' only shown.
            Assert.Equal({"7"}, New ManejadorDeTurnos(_archivo).EnEspera())
        End Using
    End Sub

    <Fact>
    Public Sub FlechasYDobleClicMuevenLosSeleccionados()
        Using admin As AdminTurnos = AbrirAdmin()
            For i As Integer = 1 To 3
                _turnos.AgregarProximoTurnoEspera()
            Next

            Seleccionar(admin, "LvEspera", "1", "2")
            Invocar(admin, "btnEsperaListo_Click", Nothing, EventArgs.Empty)
            Assert.Equal({"3"}, Textos(admin, "LvEspera"))
            ' Moving 1 and 2 together is expected to list 2 above 1 in LvListo.
            Assert.Equal({"2", "1"}, Textos(admin, "LvListo"))

            Seleccionar(admin, "LvListo", "1")
            ' A double-click on LvListo moves its selection on to LvEntregado.
            Invocar(admin, "LvListo_DoubleClick", Nothing, EventArgs.Empty)
            Assert.Equal({"1"}, Textos(admin, "LvEntregado"))

            Seleccionar(admin, "LvEntregado", "1")
            Invocar(admin, "btnEntregadoListo_Click", Nothing, EventArgs.Empty)
            Seleccionar(admin, "LvListo", "2")
            ' After 1 goes back to Listo, 2 is sent back to Espera.
            Invocar(admin, "btnListoEspera_Click", Nothing, EventArgs.Empty)
            Assert.Equal({"1"}, Textos(admin, "LvListo"))
            Assert.Empty(Textos(admin, "LvEntregado"))
            ' In the saved file, 2 comes after 3, the number that was still waiting.
            Assert.Equal({"3", "2"}, New ManejadorDeTurnos(_archivo).EnEspera())
        End Using
    End Sub
End Class
