Namespace Entidades
    ''' <summary>
    ''' Defaults set in the constructor apply whenever the XML file is missing or unreadable, since
    ''' ConfiguracionesXml.Leer then returns a new instance.
    ''' </summary>
    Public Class Configuraciones
        Public Property PantallaMonitor As PantallasMonitor
        Public Property ImagenLogoEmpresa As String
        Public Property DirectorioVideos As String
        Public Property DirectorioImagenes As String
        Public Property IntervaloEntreImagenes As Integer
        Public Property ArchivoTurnero As String
        Public Property IntervaloRelecturaTurnero As Integer
        Public Property IntervaloTiempoFlash As Integer
        Public Property IntervaloFlash As Decimal
        Public Property Licencia As String

        Public Sub New()
            ' Full-screen is the default, so ValidaCarpetaVideos and ValidaCarpetaImagenes both
            ' return True and both folders are required until another mode is chosen.
            PantallaMonitor = PantallasMonitor.PantallaCompleta
            ArchivoTurnero = "Turnero.xml"
            IntervaloRelecturaTurnero = 1
            IntervaloEntreImagenes = 15
            ' Videos and images share the Pictures folder by default. CargarArchivos filters it by
            ' extension, so mp4, avi and wmv files become videos, while jpeg, jpg and png files
            ' become images.
            DirectorioImagenes = My.Computer.FileSystem.SpecialDirectories.MyPictures
            DirectorioVideos = My.Computer.FileSystem.SpecialDirectories.MyPictures
            IntervaloTiempoFlash = 5
            ' This is the only Decimal interval, so it can hold fractions such as 0.5.
            IntervaloFlash = 0.5D
            Licencia = String.Empty
        End Sub
    End Class
End Namespace
