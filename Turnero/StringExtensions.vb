''' <summary>
''' Keeps at most maxLength leading characters, then trims whitespace, so results may be shorter.
''' </summary>
Friend Module StringExtensions
    <System.Runtime.CompilerServices.Extension>
    Public Function Truncar(value As String, maxLength As Integer) As String
        Return value.Substring(0, Math.Min(value.Length, maxLength)).Trim()
    End Function
End Module
