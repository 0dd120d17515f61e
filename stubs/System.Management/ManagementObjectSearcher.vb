' Stand-in for WMI (System.Management), a Windows host service: Mono's ManagementObjectSearcher
' throws NotImplementedException from Get. Built only where the build is not on Windows, with
' just what Turnero.Reglas.Licencia calls. It reports no physical media: every query answers an
' empty collection.
Imports System.Collections.ObjectModel

Public Class ManagementObjectSearcher
    Public Sub New(consulta As String)
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        Return New ManagementObjectCollection()
    End Function
End Class

Public Class ManagementObjectCollection
    Inherits ReadOnlyCollection(Of ManagementObject)

    Public Sub New()
        MyBase.New(New List(Of ManagementObject))
    End Sub
End Class

Public Class ManagementObject
    ''' <summary>No object carries properties here, so every name reads Nothing.</summary>
    Default Public ReadOnly Property Item(nombre As String) As Object
        Get
            Return Nothing
        End Get
    End Property
End Class
