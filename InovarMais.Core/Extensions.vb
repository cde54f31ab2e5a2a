Imports System.Runtime.CompilerServices

Public Module Extensions
    ''' <summary>
    ''' The text of the member's DescriptionAttribute, or its name where it has none.
    ''' </summary>
    <Extension()>
    Public Function GetDescription(value As [Enum]) As String
        Dim field As Reflection.FieldInfo = value.GetType().GetField(value.ToString())
        Dim attribute As ComponentModel.DescriptionAttribute = If(field Is Nothing, Nothing, Reflection.CustomAttributeExtensions.GetCustomAttribute(Of ComponentModel.DescriptionAttribute)(field))
        Return If(attribute Is Nothing, value.ToString(), attribute.Description)
    End Function
End Module
