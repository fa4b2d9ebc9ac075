Partial Public NotInheritable Class KeyResolver
    ''' <summary>
    ''' The substitutions for the type codes whose tables are not in the code. A key matches no
    ''' entry and gives Nothing, as an unmatched key does in the neighbouring tables.
    ''' </summary>
    Private Shared Function ResolveKey(ByVal key As String) As Object
        Return Nothing
    End Function

    Private Shared Function Resolve(ByVal key As String) As Object
        Return ResolveKey(key)
    End Function

    Private Shared Function MapToValue(ByVal key As String) As Object
        Return ResolveKey(key)
    End Function
End Class
