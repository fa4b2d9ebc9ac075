' Stand-in for the program's hidden string table. The table is not part of the project: every
' string id answers its own number as text (GetString(2578) gives "2578"), so that two hidden
' texts stay apart. Nothing is decoded.
Friend NotInheritable Class StringTable
    Public Shared Function GetString(ByVal id As Integer) As String
        Return CStr(id)
    End Function
    Public Shared Function [Get](ByVal id As Integer) As String
        Return GetString(id)
    End Function
    Public Shared Function ReadString(ByVal id As Integer) As String
        Return GetString(id)
    End Function
    Public Shared Function SR(ByVal id As Integer) As String
        Return GetString(id)
    End Function
End Class
