Imports Turnero.Entidades

Namespace Extensiones
    Public Module PantallasMonitorExtensions
        ''' <summary>Para el segundo logo el archivo no se valida porque no es obligatorio</summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function ValidaArchivoLogo(pantalla As PantallasMonitor) As Boolean
            ' Always true, so the logo file is never required in any screen mode.
            Return True
        End Function

        ''' <summary>Para el segundo logo la carpeta videos no se valida</summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function ValidaCarpetaVideos(pantalla As PantallasMonitor) As Boolean
            ' Only full-screen mode requires the videos folder.
            Return pantalla = PantallasMonitor.PantallaCompleta
        End Function

        <System.Runtime.CompilerServices.Extension>
        Public Function ValidaCarpetaImagenes(pantalla As PantallasMonitor) As Boolean
            ' The images folder follows the same rule as videos and is required only in
            ' full-screen mode.
            Return pantalla = PantallasMonitor.PantallaCompleta
        End Function
    End Module
End Namespace
