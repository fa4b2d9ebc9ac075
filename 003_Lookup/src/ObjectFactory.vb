Imports System.Runtime.InteropServices

' Creates objects by class name without COM: CreateObject makes the class of this program whose
' ProgId attribute or full name is the given name.
Friend Module ObjectFactory
    Public Function CreateObject(ByVal ProgId As String, Optional ByVal ServerName As String = "") As Object
        For Each candidate As Type In GetType(ObjectFactory).Assembly.GetTypes()
            Dim attribute As ProgIdAttribute = CType(System.Attribute.GetCustomAttribute(candidate, GetType(ProgIdAttribute)), ProgIdAttribute)
            If (attribute IsNot Nothing AndAlso attribute.Value = ProgId) OrElse candidate.FullName = ProgId Then
                Return Activator.CreateInstance(candidate)
            End If
        Next
        Throw New Exception("Cannot create ActiveX component.")
    End Function
End Module
