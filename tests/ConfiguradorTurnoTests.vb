Imports System.ComponentModel
Imports System.IO
Imports Turnero.Config
Imports Turnero.Entidades
Imports Turnero.Extensiones
Imports Turnero.Reglas

Public Class ConfiguradorTurnoTests
    ''' <summary>
    ''' One member has a Description, one has none and one is hidden with Browsable(False), to cover
    ''' each way CargaDesdeEnum can list a member.
    ''' </summary>
    Public Enum PantallaDePrueba
        <Description("Con descripción")> ConDescripcion
        SinDescripcion
        <Browsable(False)> Oculta
    End Enum

    <Fact>
    Public Sub GuardarEscribeConfiguracionesXmlEnLaCarpetaActual()
        Dim anterior As String = Environment.CurrentDirectory
        ' ConfiguracionesXml with no path works in the current folder, so the test moves there and
        ' the Finally puts it back for the other tests.
        Environment.CurrentDirectory = CarpetaTemporal()
        Try
            Using configurador As New ConfiguradorTurno()
                ' Show raises OnLoad, which fills the combo and loads the settings that Guardar
                ' writes into.
                configurador.Show()
                Buscar(Of ComboBox)(configurador, "cmbPantallaMonitor").SelectedValue = PantallasMonitor.PantallaNumerosLogo
                Buscar(Of TextBox)(configurador, "txtImagenLogo").Text = "logo.png"
                ' The empty folders pass because this screen does not ask for them;
                ' txtSegundosImagen is left alone, so it is not checked and keeps its loaded
                ' value.
                Buscar(Of TextBox)(configurador, "txtCarpetaVideo").Text = ""
                Buscar(Of TextBox)(configurador, "txtCarpetaImagenes").Text = ""
                Buscar(Of TextBox)(configurador, "txtArchivoTurnero").Text = "Turnos.xml"
                Buscar(Of TextBox)(configurador, "txtSegundosTurnero").Text = "3"
                Buscar(Of TextBox)(configurador, "txtTiempoFlash").Text = "4"
                ' Written with the current culture's separator, so Decimal.Parse in the form reads
                ' back exactly 0.25.
                Buscar(Of TextBox)(configurador, "txtFlash").Text = 0.25D.ToString()
                Buscar(Of TextBox)(configurador, "txtLicencia").Text = "texto de licencia"

                Invocar(configurador, "btnGuardar_Click", Nothing, EventArgs.Empty)

                ' Closing a shown modeless form disposes it, so this proves Guardar returned and
                ' the form closed.
                Assert.True(configurador.IsDisposed)
            End Using

            ' A new reader reads the file from the current folder, not from the form's object.
            Dim guardadas As Configuraciones = New ConfiguracionesXml().Leer()
            Assert.Equal(PantallasMonitor.PantallaNumerosLogo, guardadas.PantallaMonitor)
            Assert.Equal("logo.png", guardadas.ImagenLogoEmpresa)
            Assert.Equal("", guardadas.DirectorioVideos)
            Assert.Equal("Turnos.xml", guardadas.ArchivoTurnero)
            Assert.Equal(3, guardadas.IntervaloRelecturaTurnero)
            Assert.Equal(4, guardadas.IntervaloTiempoFlash)
            Assert.Equal(0.25D, guardadas.IntervaloFlash)
            Assert.Equal("texto de licencia", guardadas.Licencia)
        Finally
            Environment.CurrentDirectory = anterior
        End Try
    End Sub

    <Fact>
    Public Sub UnArchivoFaltanteOIlegibleDaLosValoresPorDefecto()
        Dim archivo As String = Path.Combine(CarpetaTemporal(), "Configuraciones.xml")
        ' Nothing skips the write, so the first pass reads a missing file and the second reads a
        ' file that is not XML.
        For Each contenido As String In {Nothing, "no es xml"}
            If contenido IsNot Nothing Then File.WriteAllText(archivo, contenido)

            Dim leidas As Configuraciones = New ConfiguracionesXml(archivo).Leer()

            Assert.Equal(PantallasMonitor.PantallaCompleta, leidas.PantallaMonitor)
            Assert.Equal("Turnero.xml", leidas.ArchivoTurnero)
            Assert.Equal(1, leidas.IntervaloRelecturaTurnero)
            Assert.Equal(String.Empty, leidas.Licencia)
        Next
    End Sub

    <Theory>
    <InlineData(PantallasMonitor.PantallaCompleta, True)>
    <InlineData(PantallasMonitor.PantallaNumerosLogo, False)>
    Public Sub SoloLaPantallaCompletaPideLasCarpetas(pantalla As PantallasMonitor, pide As Boolean)
        Assert.Equal(pide, pantalla.ValidaCarpetaVideos())
        Assert.Equal(pide, pantalla.ValidaCarpetaImagenes())
    End Sub

    <Fact>
    Public Sub CargaDesdeEnumMuestraLaDescripcionOElNombre()
        Using combo As New ComboBox()
            ' Called with only the type, unlike the form, which also passes two False values.
            combo.CargaDesdeEnum(GetType(PantallaDePrueba))

            Dim items = DirectCast(combo.DataSource, List(Of KeyValuePair(Of Object, String)))
            ' Oculta is left out, and the Description text replaces the member's name when there
            ' is one.
            Assert.Equal({"Con descripción", "SinDescripcion"}, items.Select(Function(i) i.Value))
        End Using
    End Sub
End Class
