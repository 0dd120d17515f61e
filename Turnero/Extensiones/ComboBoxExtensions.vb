' Fills a ComboBox from an enum by building Key/Value pairs and binding them as its data source.
' The Type overload fetches the values, optionally sorts them by name, and passes the array on.
' Display text comes from GetEnumString, and CheckBrowsable decides whether an item appears; both
' find the enum field by name through reflection.
Imports System.Runtime.CompilerServices
Imports System.Reflection

Namespace Extensiones
    Public Module ComboBoxExtensions
        <Extension>
        Public Sub CargaDesdeEnum(combo As ComboBox, valores As Type, Optional ordenar As Boolean = False, Optional valueAsString As Boolean = False)
            'Los valores del enum
            Dim enumValues As Array = [Enum].GetValues(valores)

            ' Array.Sort with two arrays reorders enumValues in step with the sorted names, so
            ' values follow the alphabetical order of their member names rather than numeric
            ' order.
            If ordenar Then
                Dim names As String() = [Enum].GetNames(valores)
                Array.Sort(names, enumValues)
            End If

            CargaDesdeEnum(combo, enumValues, ordenar, valueAsString)
        End Sub
        <Extension>
        Public Sub CargaDesdeEnum(combo As ComboBox, enumArray As System.Array, Optional ordenar As Boolean = False, Optional valueAsString As Boolean = False)
            Dim datasource As New List(Of KeyValuePair(Of Object, String))
            For Each value As [Enum] In enumArray
                'No agrego si no tiene Browsable(True)
                If CheckBrowsable(value) Then
                    ' With valueAsString the bound Key is the member name, so SelectedValue
                    ' returns a String; otherwise it returns the enum value itself.
                    If valueAsString Then
                        datasource.Add(New KeyValuePair(Of Object, String)(value.ToString(), GetEnumString(value)))
                    Else
                        datasource.Add(New KeyValuePair(Of Object, String)(value, GetEnumString(value)))
                    End If
                End If
            Next

            ' DisplayMember and ValueMember name the KeyValuePair properties: the description is
            ' shown and the key becomes SelectedValue.
            combo.DataSource = datasource
            combo.DisplayMember = "Value"
            combo.ValueMember = "Key"
        End Sub

        ''' <summary>Cheque si tiene o no el atributo Browsable(Boolean)</summary>
        Public Function CheckBrowsable(value As [Enum]) As Boolean
            Dim attributes() As System.ComponentModel.BrowsableAttribute
            Dim fieldInfo As FieldInfo = value.GetType().GetField(value.ToString())

            attributes = DirectCast(fieldInfo.GetCustomAttributes(GetType(System.ComponentModel.BrowsableAttribute), False), System.ComponentModel.BrowsableAttribute())

            ' A member with no BrowsableAttribute is shown; only an explicit Browsable(False)
            ' hides it.
            Return attributes Is Nothing OrElse attributes.Length <= 0 OrElse attributes(0).Browsable
        End Function

        ''' <summary>Busca el atributo descripcion del Enum</summary>
        Public Function GetEnumString(value As [Enum]) As String
            Dim attributes() As System.ComponentModel.DescriptionAttribute
            Dim fieldInfo As FieldInfo = value.GetType().GetField(value.ToString())

            attributes = DirectCast(fieldInfo.GetCustomAttributes(GetType(System.ComponentModel.DescriptionAttribute), False), System.ComponentModel.DescriptionAttribute())

            If attributes IsNot Nothing AndAlso attributes.Length > 0 Then
                Return attributes(0).Description
            End If

            ' Without a Description attribute the member name is shown.
            Return value.ToString()
        End Function

    End Module
End Namespace
