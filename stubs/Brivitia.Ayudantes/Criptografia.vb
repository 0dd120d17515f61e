' Stand-in for Brivitia.Ayudantes.Criptografia, the maker's helper library, which no package
' registry serves. Written from its callers in Turnero.Reglas.Licencia: AES with a 128-bit key
' drawn from the password; the cipher text goes as Base64, its random IV in front.
Imports System.Security.Cryptography
Imports System.Text

Public Class Criptografia
    Private Const LargoIV As Integer = 16
    Private Shared ReadOnly Sal As Byte() = Encoding.UTF8.GetBytes("Criptografia128Bit")

    Public Function EncryptString128Bit(texto As String, clave As String) As String
        Using aes As Aes = CrearAes(clave)
            Using cifrador As ICryptoTransform = aes.CreateEncryptor()
                Dim datos As Byte() = Encoding.UTF8.GetBytes(texto)
                Return Convert.ToBase64String(aes.IV.Concat(cifrador.TransformFinalBlock(datos, 0, datos.Length)).ToArray())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A blank or malformed text, or one encrypted with another password, gives String.Empty.
    ''' </summary>
    Public Function DecryptString128Bit(texto As String, clave As String) As String
        Try
            Dim datos As Byte() = Convert.FromBase64String(texto)
            Using aes As Aes = CrearAes(clave)
                aes.IV = datos.Take(LargoIV).ToArray()
                Using descifrador As ICryptoTransform = aes.CreateDecryptor()
                    Return Encoding.UTF8.GetString(descifrador.TransformFinalBlock(datos, LargoIV, datos.Length - LargoIV))
                End Using
            End Using
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Shared Function CrearAes(clave As String) As Aes
        Dim aes As Aes = Aes.Create()
        Using derivador As New Rfc2898DeriveBytes(clave, Sal, 1000)
            aes.Key = derivador.GetBytes(128 \ 8)
        End Using
        Return aes
    End Function
End Class
