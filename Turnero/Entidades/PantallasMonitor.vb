' Defines the two monitor screen layouts, each with a readable Description attribute for display.
Imports System.ComponentModel


Namespace Entidades

    Public Enum PantallasMonitor
        <Description("Pantalla Completa (Números, Logo, Videos, Publicidad)")> PantallaCompleta = 0
        <Description("Pantalla Solo Logo (Números, Logo)")> PantallaNumerosLogo = 1
    End Enum

End Namespace
