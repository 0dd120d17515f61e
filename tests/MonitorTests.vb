Imports System.IO
Imports Turnero.Entidades
Imports Turnero.Monitor
Imports Turnero.Reglas

Public Class MonitorTests
    <Theory>
    <InlineData(GetType(MonitorTurno))>
    <InlineData(GetType(MonitorTurnoSimple))>
    Public Sub MostrarNumeroMuestraLosCuatroListosMasNuevosDelArchivo(pantalla As Type)
        ' The file does not exist yet, so the monitor starts from an empty queue.
        Dim archivo As String = Path.Combine(CarpetaTemporal(), "Turnero.xml")
        Using monitor As Form = DirectCast(Activator.CreateInstance(pantalla), Form)
            ' A tick before a turn file could be opened does not fail.
            Invocar(monitor, "MostrarNumero")
            ' The monitor and the admin use separate handlers on one file, so this test depends on
            ' MostrarNumero rereading the file, since it calls no RefrescarTurnero.
            Asignar(monitor, "_turnos", New ManejadorDeTurnos(archivo))
            Dim admin As New ManejadorDeTurnos(archivo)
            For i As Integer = 1 To 5
                admin.AgregarProximoTurnoEspera()
            Next
            admin.PasarEsperaListo({"1", "2", "3", "4", "5"})

            Invocar(monitor, "MostrarNumero")

            ' Of five ready numbers, the four labels show the newest first, 5 down to 2, and drop
            ' 1.
            Assert.Equal({"5", "4", "3", "2"}, {1, 2, 3, 4}.Select(Function(i) Buscar(Of Label)(monitor, "lblPosicion" & i).Text))
            ' New numbers on screen are expected to turn on flashing.
            Assert.True(CBool(Leer(monitor, "debeTitilar")))
        End Using
    End Sub

    <Fact>
    Public Sub MonitorTurnoMuestraLasImagenesPorTurno()
        Dim carpeta As String = CarpetaTemporal()
        Dim imagenes As New List(Of String)
        ' The images are 1 and 2 pixels wide, so the width shows which file is on screen.
        For ancho As Integer = 1 To 2
            imagenes.Add(Path.Combine(carpeta, ancho & ".png"))
            Using imagen As New Drawing.Bitmap(ancho, 1)
                imagen.Save(imagenes.Last())
            End Using
        Next
        Using monitor As New MonitorTurno()
            Asignar(monitor, "_listaPicture", imagenes)

            ' The order 1, 2, 1 checks that the slideshow wraps back to the first image after the
            ' last one.
            For Each ancho As Integer In {1, 2, 1}
                Invocar(monitor, "MostrarSiguiente")
                Assert.Equal(ancho, Buscar(Of PictureBox)(monitor, "PictPublicidad").Image.Width)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CargarArchivosListaSoloSusExtensionesDelPrimerNivel()
        Dim carpeta As String = CarpetaTemporal()
        Directory.CreateDirectory(Path.Combine(carpeta, "sub"))
        ' g.txt and the files under sub must be left out; only top-level files with the listed
        ' extensions count.
        For Each nombre As String In {"a.mp4", "b.avi", "c.wmv", "d.jpeg", "e.jpg", "f.png", "g.txt", Path.Combine("sub", "h.mp4"), Path.Combine("sub", "i.png")}
            File.WriteAllText(Path.Combine(carpeta, nombre), "")
        Next
        Dim config As New Configuraciones With {.DirectorioVideos = carpeta, .DirectorioImagenes = carpeta}

        ' The names are sorted because the test does not rely on the order the folder returns them
        ' in.
        Assert.Equal({"a.mp4", "b.avi", "c.wmv"}, CargarArchivos.Videos(config).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Assert.Equal({"d.jpeg", "e.jpg", "f.png"}, CargarArchivos.Imagenes(config).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
    End Sub
End Class
