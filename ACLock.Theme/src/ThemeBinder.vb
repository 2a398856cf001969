Imports System.Runtime.Serialization

''' <summary>
''' Lets BinaryFormatter make only the types that a saved theme holds: the theme and its hands and
''' texts, their images, colours, fonts and alignment, and the Change handlers that the hands and
''' texts keep. A theme file that names any other type is refused.
''' </summary>
Public Class ThemeBinder
    Inherits SerializationBinder

    Private Shared ReadOnly Allowed As Type() = {GetType(Theme), GetType(Theme.Arrow), GetType(Theme.CText), _
        GetType(Bitmap), GetType(Color), GetType(Font), GetType(FontStyle), GetType(GraphicsUnit), GetType(StringAlignment), _
        GetType(Object).Assembly.GetType("System.DelegateSerializationHolder"), _
        GetType(Object).Assembly.GetType("System.DelegateSerializationHolder+DelegateEntry"), _
        GetType(Object).Assembly.GetType("System.Reflection.MemberInfoSerializationHolder")}

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        For Each t As Type In Allowed
            If t IsNot Nothing AndAlso t.FullName = typeName Then Return t
        Next
        Throw New SerializationException("A theme does not hold " & typeName)
    End Function
End Class
