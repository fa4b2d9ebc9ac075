' Converts a string by choosing a converter from a Single type code, comparing the code against
' values read from embedded data at fixed offsets. A match passes the string to that converter and
' returns the result through ValueBox.Wrap. Any exception is logged with the code and input, then
' rethrown.
Partial Public NotInheritable Class KeyResolver
    Private Shared Function ConvertByTypeCode(ByVal typeCode As System.Single, ByVal value As System.String) As Object
        Try
            ' Cases are tested top to bottom by exact Single equality, so the first matching case
            ' wins, and a NaN code matches none.
            Select Case typeCode
                Case EmbeddedData.ReadSingle(&H21E0)
                    Return ValueBox.Wrap(ResolveKey(value))
                Case EmbeddedData.ReadSingle(&H21E4)
                    Return ValueBox.Wrap(ResolveValue3(value))
                Case EmbeddedData.ReadSingle(&H21E8)
                    Return ValueBox.Wrap(Resolve7(value))
                Case EmbeddedData.ReadSingle(&H21EC)
                    Return ValueBox.Wrap(ResolveValue2(value))
                Case EmbeddedData.ReadSingle(&H21F0)
                    Return ValueBox.Wrap(ClassifyInput(value))
                Case EmbeddedData.ReadSingle(&H21F4)
                    Return ValueBox.Wrap(Resolve6(value))
                Case EmbeddedData.ReadSingle(&H21F8)
                    Return ValueBox.Wrap(Resolve(value))
                Case EmbeddedData.ReadSingle(&H21FC)
                    Return ValueBox.Wrap(Resolve9(value))
                Case EmbeddedData.ReadSingle(&H2200)
                    Return ValueBox.Wrap(Resolve8(value))
                Case EmbeddedData.ReadSingle(&H2204)
                    Return ValueBox.Wrap(MapToValue(value))
                ' An unmatched code returns the original string unwrapped.
                Case Else
                    Return value
            End Select
        Catch ex As System.Exception
            ErrorLog.Log(ex, typeCode, value, ConvertByTypeCode)
            ' A bare Throw keeps the original stack trace for callers.
            Throw
        End Try
    End Function
End Class
