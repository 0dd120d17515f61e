' Lists the video and image files found directly in the folders named by a Configuraciones object,
' matching by file extension; subfolders are not searched.
Imports Microsoft.VisualBasic.FileIO
Imports Turnero.Entidades

Namespace Reglas
    Public MustInherit Class CargarArchivos
        Public Shared Function Videos(configuraciones As Configuraciones) As List(Of String)
            Return CargaListaArchivos(configuraciones.DirectorioVideos, "*.mp4", "*.avi", "*.wmv")
        End Function

        Public Shared Function Imagenes(configuraciones As Configuraciones) As List(Of String)
            Return CargaListaArchivos(configuraciones.DirectorioImagenes, "*.jpeg", "*.jpg", "*.png")
        End Function

        Private Shared Function CargaListaArchivos(path As String, ParamArray filtro As String()) As List(Of String)
            ' Every pattern in filtro is applied, and the matches come back together as one list
            ' of full paths.
            Return My.Computer.FileSystem.GetFiles(path, SearchOption.SearchTopLevelOnly, filtro).ToList
        End Function
    End Class
End Namespace
