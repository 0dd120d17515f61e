Imports System.Windows.Forms
Imports Turnero.Entidades
Imports Turnero.Extensiones
Imports Turnero.Reglas

Module MainModule

    <STAThread>
    Public Sub Main()
        'Este código se movió aquí dado a que se estaba dando un Unhandled Exception 
        'que no tenía manejado y no se le podía poner un try catch: System.TypeLoadException
        Windows.Forms.Application.EnableVisualStyles()
        ' Must run before any window is created, so it stays ahead of building the monitor form.
        Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
        Dim configuraciones As Configuraciones = (New ConfiguracionesXml).Leer
        Dim frmMonitor As Form = Nothing
        If configuraciones.PantallaMonitor = PantallasMonitor.PantallaCompleta Then
            frmMonitor = New MonitorTurno
        ElseIf configuraciones.PantallaMonitor = PantallasMonitor.PantallaNumerosLogo Then
            frmMonitor = New MonitorTurnoSimple
        Else
            FormExtensions.ShowError(Nothing, String.Format("La pantalla {0} no es válida.", configuraciones.PantallaMonitor))
        End If
        ' An unknown screen leaves this Nothing, so Main returns after the error and the program
        ' closes.
        If frmMonitor IsNot Nothing Then
            Windows.Forms.Application.Run(frmMonitor)
        End If
    End Sub

End Module
