' Loads and saves a Turnos object as XML in one file whose name is fixed when the instance is
' built. Reads pass from Leer() through the string overload to the FileInfo overload, and writes
' follow the same chain through Guardar. The default file name is the only shared state. A missing
' file yields a new Turnos rather than an error, while a failed write is retried before the error
' is passed on.
Imports System.IO
Imports System.Xml.Serialization
Imports Turnero.Entidades


Namespace Reglas
    Public Class TurnosXml

        Private _nombreArchivoDefault As String

        Public Sub New()
            Me.New(String.Empty)
        End Sub
        ''' <summary>
        ''' A null, empty or whitespace name falls back to "Turnos.xml", so _nombreArchivoDefault is
        ''' never blank; FileInfo resolves a relative name against the process's current directory.
        ''' </summary>
        Public Sub New(ByVal nombreArchivoDefault As String)
            If String.IsNullOrWhiteSpace(nombreArchivoDefault) Then
                nombreArchivoDefault = "Turnos.xml"
            End If

            _nombreArchivoDefault = nombreArchivoDefault
        End Sub

        Public Function Leer() As Turnos
            Return Leer(_nombreArchivoDefault)
        End Function
        Private Function Leer(ByVal fileName As String) As Turnos
            If String.IsNullOrWhiteSpace(fileName) = True Then
                Return Leer()
            Else
                Return Leer(New FileInfo(fileName))
            End If
        End Function
        Private Function Leer(ByVal fileName As FileInfo) As Turnos
            If fileName.Exists = True Then
                ' A read or parse failure is passed on, so a corrupt file is not taken for an
                ' absent one and overwritten with an empty queue.
                Dim serializador As XmlSerializer = New XmlSerializer(GetType(Turnos))

                Using sr As StreamReader = New StreamReader(fileName.FullName)
                    Return CType(serializador.Deserialize(sr), Turnos)
                End Using
            Else
                Return New Turnos
            End If
        End Function

        Public Sub Guardar(ByVal turno As Turnos)
            Guardar(turno, _nombreArchivoDefault)
        End Sub
        Private Sub Guardar(ByVal turno As Turnos, ByVal fileName As String)
            Guardar(turno, New FileInfo(fileName))
        End Sub
        Private Sub Guardar(ByVal turno As Turnos, ByVal fileName As FileInfo)
            Dim serializador As New XmlSerializer(GetType(Turnos))
            Dim exito As Boolean = False
            Dim intentos As Integer = 0

            ' Makes up to three attempts with no pause between them; the third failure rethrows
            ' that attempt's exception, and earlier exceptions are discarded.
            While exito = False
                Try
                    Using sw As New StreamWriter(fileName.FullName)
                        serializador.Serialize(sw, turno)
                    End Using

                    exito = True
                Catch ex As Exception
                    intentos += 1
                    If intentos = 3 Then
                        Throw
                    End If
                End Try
            End While
        End Sub

    End Class
End Namespace
