Imports Brivitia.Ayudantes
Imports Turnero.Reglas

Public Class LicenciaTests
    <Theory>
    <InlineData("")>
    <InlineData("no es una licencia")>
    Public Sub UnaLicenciaEnBlancoOMalFormadaNoEsValida(licencia As String)
        ' A blank licence and a malformed one must both be rejected.
        Assert.False(New Licencia().ValidaLicencia(licencia))
    End Sub

    <Fact>
    Public Sub LaClaveParaLicenciaSeDescifraEnLaClaveDeEstaMaquina()
        ' The key is decrypted with the password "clave", and the plain text must begin with this
        ' machine's name and a pipe.
        Dim clave As String = New Criptografia().DecryptString128Bit(New Licencia().GetClaveLicencia(), "clave")

        Assert.StartsWith(Environment.MachineName & "|", clave)
    End Sub
End Class
