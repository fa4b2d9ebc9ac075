' Stand-in for the program's hidden table of constants. The table is not part of the project:
' every number id answers 0. Nothing is decoded.
Friend NotInheritable Class EmbeddedData
    Public Shared Function ReadInt32(ByVal id As Integer) As Integer
        Return 0
    End Function
    Public Shared Function ReadSingle(ByVal id As Integer) As Single
        Return 0
    End Function
    Public Shared Function ReadDouble(ByVal id As Integer) As Double
        Return 0
    End Function
End Class
