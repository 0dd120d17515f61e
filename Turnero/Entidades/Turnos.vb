' Keeps three string lists, Espera, Listo and Entregado, created empty so callers can add at once,
' and a ProximoTurno counter starting at 1.
Namespace Entidades
    Public Class Turnos
        Public Property Espera As List(Of String)
        Public Property Listo As List(Of String)
        Public Property Entregado As List(Of String)
        Property ProximoTurno As Integer

        Public Sub New()
            Espera = New List(Of String)
            Listo = New List(Of String)
            Entregado = New List(Of String)
            ProximoTurno = 1
        End Sub
    End Class
End Namespace
