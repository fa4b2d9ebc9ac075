' Returns ParseRecord2's result for the string, boxed, when the Single selector equals either of
' two embedded values; otherwise it returns Nothing.
Partial Public NotInheritable Class KeyResolver

#Region "Enums"
    Public Shared Function ConvertValue(ByVal b As String, ByVal c As Single) As Object
        Dim d As Object = Nothing
        Try
            Dim e As Single = c

            If e = EmbeddedData.ReadSingle(7624) Then
                d = ValueBox.Box(ParseRecord2(b))

            ElseIf e = EmbeddedData.ReadSingle(7628) Then
                d = ValueBox.Box(ParseRecord2(b))

            End If
            Return d
        Catch ex As Exception
            ' Records both inputs and any partial result, then rethrows so callers still receive
            ' the original exception.
            ErrorLog.Log(ex, b, c, d)
            Throw
        End Try
    End Function
#End Region


End Class
