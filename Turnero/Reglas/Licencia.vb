' Ties a license string to this machine. GetClaveLicencia builds a key from the computer name and
' the disk serial numbers and returns it encrypted through Criptografia. FechaVencimiento decrypts
' a license, checks that it ends with the same machine key, and reads an expiry date from before
' the first '|'. ValidaLicencia accepts a license whose date is today or later.
Imports System.Text
Imports System.Net.NetworkInformation
Imports System.Management
Imports Brivitia.Ayudantes

Namespace Reglas
    Public Class Licencia
        Public Function GetClaveLicencia() As String
            Dim claveOriginal As String = GetClaveLicenciaSinEncriptar()
            Dim claveEncriptada As String = (New Criptografia()).EncryptString128Bit(claveOriginal, "clave")

            Console.WriteLine("{0} -- {1}", claveOriginal, claveEncriptada)
            Return claveEncriptada
        End Function

        Public Function ValidaLicencia(licencia As String) As Boolean
            Dim fecha As Date? = FechaVencimiento(licencia)

            ' The expiry day itself still counts as valid, since the comparison is >= against
            ' today's date with no time part.
            If fecha.HasValue AndAlso fecha.Value >= Today() Then
                Return True
            End If

            Return False
        End Function

        Public Function FechaVencimiento(licencia As String) As Date?
            Dim licenciaDesencriptada As String = (New Criptografia()).DecryptString128Bit(licencia, "clave")

            If licenciaDesencriptada.EndsWith(GetClaveLicenciaSinEncriptar()) Then
                ' The machine key itself contains '|', so only element 0, the date, is taken from
                ' the split.
                Dim licenciaSplit As String() = licenciaDesencriptada.Split("|"c)
                Dim fechaText As String = licenciaSplit(0)

                Dim fecha As Date
                ' With a Nothing provider the current culture applies, so '/' in the pattern
                ' stands for that culture's date separator.
                If Date.TryParseExact(fechaText, "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, fecha) Then
                    Return fecha
                End If
            End If

            ' In a Date? function Nothing means no value, which ValidaLicencia treats as invalid.
            Return Nothing
        End Function

        Private Function GetClaveLicenciaSinEncriptar() As String
            Dim clave As String = String.Format("{0}|{2}", My.Computer.Name, GetMACPCLocal().Truncar(100), GetSerialNumberDiscos().Truncar(100))

            Return clave
        End Function

        Private Function GetMACPCLocal() As String
            Dim niArray() As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces
            Dim sbResult As New StringBuilder
            Dim macs As New Dictionary(Of String, String)

            Dim ni As NetworkInterface
            Dim macAddress As String
            For i As Integer = 0 To niArray.Length - 1
                ni = niArray(i)
                macAddress = ni.GetPhysicalAddress.ToString()

                ' Interfaces with no physical address give an empty string and are skipped; the
                ' dictionary keeps one copy of each address.
                If Not String.IsNullOrWhiteSpace(macAddress) AndAlso Not macs.ContainsKey(macAddress) Then
                    sbResult.AppendFormat("{0};", macAddress)

                    macs.Add(macAddress, macAddress)
                End If
            Next

            Return sbResult.ToString().Trim(";"c)
        End Function

        Private Function GetSerialNumberDiscos() As String
            Dim strTmp As Object

            Dim MOS As New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
            Dim MOC As ManagementObjectCollection = MOS.Get
            Dim MO As ManagementObject
            Dim sbResult As New StringBuilder

            For Each MO In MOC
                strTmp = MO("SerialNumber")

                If strTmp IsNot Nothing Then
                    sbResult.AppendFormat("{0};", strTmp.ToString.Trim())
                End If
            Next

            Return sbResult.ToString.Trim(";"c)
        End Function
    End Class
End Namespace
