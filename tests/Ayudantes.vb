Imports System.IO
Imports System.Reflection

' The forms share one display, so no two tests run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ayudantes
    Private Const Miembros As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' Sets a private field. A WithEvents field is set through the property that VB makes for it,
    ''' so that its handlers are wired as in the program.
    ''' </summary>
    Friend Sub Asignar(objeto As Object, nombre As String, valor As Object)
        Dim propiedad As PropertyInfo = objeto.GetType().GetProperty(nombre, Miembros)
        If propiedad IsNot Nothing Then
            propiedad.SetValue(objeto, valor)
        Else
            objeto.GetType().GetField(nombre, Miembros).SetValue(objeto, valor)
        End If
    End Sub

    Friend Function Leer(objeto As Object, nombre As String) As Object
        Return objeto.GetType().GetField(nombre, Miembros).GetValue(objeto)
    End Function

    Friend Sub Invocar(objeto As Object, metodo As String, ParamArray argumentos As Object())
        objeto.GetType().GetMethod(metodo, Miembros).Invoke(objeto, argumentos)
    End Sub

    Friend Function Buscar(Of T As Control)(formulario As Form, nombre As String) As T
        Return DirectCast(formulario.Controls.Find(nombre, True)(0), T)
    End Function

    Friend Function CarpetaTemporal() As String
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(carpeta)
        Return carpeta
    End Function
End Module
