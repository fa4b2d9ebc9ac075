' The table a form keeps between loads.
Public NotInheritable Class TableHolder
    Public Shared Table As DataTable
End Class
