' Loads and saves a Configuraciones object as XML in one file, named in the constructor or falling
' back to Configuraciones.xml in the current directory. Reading never throws: a missing or
' unreadable file yields a new default Configuraciones. Saving retries a failed write and rethrows
' after the third failure.
Imports System.IO
Imports System.Xml.Serialization
Imports Turnero.Entidades

Namespace Reglas
    Public Class ConfiguracionesXml
        Private _nombreArchivoDefault As String

        Public Sub New()
            Me.New(String.Empty)
        End Sub

        Public Sub New(nombreArchivoDefault As String)
            If String.IsNullOrWhiteSpace(nombreArchivoDefault) Then
                nombreArchivoDefault = "Configuraciones.xml"
            End If
            _nombreArchivoDefault = nombreArchivoDefault
        End Sub

        Public Function Leer() As Configuraciones
            Return Leer(_nombreArchivoDefault)
        End Function
        Private Function Leer(fileName As String) As Configuraciones
            Return Leer(New FileInfo(fileName))
        End Function
        Private Function Leer(fileName As FileInfo) As Configuraciones
            If fileName.Exists Then
                Try
                    Dim ser As New XmlSerializer(GetType(Configuraciones))
                    Using Reader As New StreamReader(fileName.FullName)
                        Return DirectCast(ser.Deserialize(Reader), Configuraciones)
                    End Using
                Catch ex As Exception
                    Return New Configuraciones
                End Try
            End If

            Return New Configuraciones
        End Function

        Public Sub Guardar(config As Configuraciones)
            Guardar(config, _nombreArchivoDefault)
        End Sub
        Private Sub Guardar(config As Configuraciones, fileName As String)
            Guardar(config, New FileInfo(fileName))
        End Sub
        Private Sub Guardar(config As Configuraciones, fileName As FileInfo)
            Dim ser As New XmlSerializer(GetType(Configuraciones))

            Dim guardado As Boolean = False
            Dim intentos As Integer = 0
            ' Retries happen immediately with no delay; intentos counts failures, so after three
            ' failures in a row the last exception is rethrown.
            Do While Not guardado
                Try
                    ' StreamWriter overwrites an existing file, so the saved XML fully replaces
                    ' the previous content.
                    Using Writer As New StreamWriter(fileName.FullName)
                        ser.Serialize(Writer, config)
                    End Using
                    guardado = True
                Catch
                    intentos += 1
                    If intentos = 3 Then
                        Throw
                    End If
                End Try
            Loop
        End Sub
    End Class
End Namespace
