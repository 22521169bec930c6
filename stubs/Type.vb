' Stand-in for the ProgId lookup in the Windows registry, which Mono lacks: Form1's Type.GetTypeFromProgID
' reaches this class before System.Type and finds the program's class whose ProgId attribute fits, as
' CreateObject does under Mono.
Public Class Type
    Public Shared Function GetTypeFromProgID(ByVal progID As String) As System.Type
        For Each t As System.Type In GetType(Type).Assembly.GetTypes()
            Dim a As Runtime.InteropServices.ProgIdAttribute = Attribute.GetCustomAttribute(t, GetType(Runtime.InteropServices.ProgIdAttribute))
            If a IsNot Nothing AndAlso a.Value = progID Then
                Return t
            End If
        Next
        Return Nothing
    End Function
End Class
