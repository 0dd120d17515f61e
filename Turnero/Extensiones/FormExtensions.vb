' Wraps MessageBox.Show so a form can show an error, an information message or a yes/no question,
' with itself as owner and its caption as title. Only ShowError accepts a Nothing form, using a
' fixed title instead; ShowMensaje and ShowPregunta read form.Text directly.
Imports System.Runtime.CompilerServices

Namespace Extensiones
    Public Module FormExtensions
        <Extension>
        Public Function ShowError(form As Form, ex As Exception) As DialogResult
            Return ShowError(form, ex.Message)
        End Function

        <Extension>
        Public Function ShowError(form As Form, mensaje As String) As DialogResult
            Return MessageBox.Show(form, mensaje, If(form IsNot Nothing, form.Text, "Monitor para Turnos"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Function

        <Extension>
        Public Function ShowMensaje(form As Form, mensaje As String) As DialogResult
            Return MessageBox.Show(form, mensaje, form.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Function

        <Extension>
        Public Function ShowPregunta(form As Form, mensaje As String) As DialogResult
            ' Button1 makes Yes the default answer.
            Return MessageBox.Show(form, mensaje, form.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        End Function
    End Module
End Namespace
