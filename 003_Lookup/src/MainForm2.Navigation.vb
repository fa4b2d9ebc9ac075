Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The row that has the focus in the list.
    ''' </summary>
    Private ReadOnly Property Config As DataRow
        Get
            Return _reportGridView.GetFocusedDataRow()
        End Get
    End Property

    ''' <summary>
    ''' Binds the list for the mode to an empty table with the grid's columns.
    ''' </summary>
    Private Sub LoadData(ByVal mode As LoadMode)
        Dim table As New DataTable()
        For Each column As DevExpress.XtraGrid.Columns.GridColumn In _reportGridView.Columns
            table.Columns.Add(column.FieldName, GetType(Object))
        Next
        _gridControl.DataSource = table
    End Sub

    ''' <summary>
    ''' Reads the document of the key and opens the web site in the browser; the caller has already
    ''' put the form in the state that waits for the page.
    ''' </summary>
    Private Sub NavigatePage(ByVal key As String, ByVal kind As ExportHelper.MessageKind)
        _currentRecord = ExportHelper.ReadRow(key)
        _webBrowser.Navigate(ExportHelper.HeaderText)
    End Sub

    Private Sub NavigateFile(ByVal key As String, ByVal kind As ExportHelper.MessageKind)
        NavigatePage(key, kind)
    End Sub

End Class
