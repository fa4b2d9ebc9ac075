Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes the current record's fields into _webBrowser, one key from the string table per
    ''' field, all with the same second argument. bSonuc is assigned only in the Catch; otherwise
    ''' the Boolean default is returned.
    ''' </summary>
    Private Function TrySave() As Boolean
        Dim bSonuc As Boolean
        Dim iDs As Integer
        Try
            ' Computed before any write. If RunCommand throws, no field is written, and its result
            ' is only stored in the last write.
            iDs = ExportHelper.RunCommand(_currentRecord.Author, "")
            ' The first field falls back in steps: Title when its comparison with an empty string
            ' passes, else Subject under the same test, else a fixed string from the table.
            _webBrowser.Document.GetElementById(StringTable.GetString(16165)).SetAttribute(StringTable.GetString(13545), CStr(IIf(If(Operators.CompareString(Trim(_currentRecord.Title), "", EmbeddedData.ReadInt32(6016) <> 0) = EmbeddedData.ReadInt32(6020), 1, 0) = EmbeddedData.ReadInt32(6024), _currentRecord.Title, IIf(If(Operators.CompareString(Trim(_currentRecord.Subject), "", EmbeddedData.ReadInt32(6028) <> 0) = EmbeddedData.ReadInt32(6032), 1, 0) = EmbeddedData.ReadInt32(6036), _currentRecord.Subject, StringTable.GetString(16212)))))
            _webBrowser.Document.GetElementById(StringTable.GetString(16215)).SetAttribute(StringTable.GetString(13545), _currentRecord.Keywords)
            _webBrowser.Document.GetElementById(StringTable.GetString(16262)).SetAttribute(StringTable.GetString(13545), _currentRecord.Url)
            _webBrowser.Document.GetElementById(StringTable.GetString(16303)).SetAttribute(StringTable.GetString(13545), _currentRecord.Path)
            _webBrowser.Document.GetElementById(StringTable.GetString(14522)).SetAttribute(StringTable.GetString(13545), _currentRecord.Folder)
            _webBrowser.Document.GetElementById(StringTable.GetString(16340)).SetAttribute(StringTable.GetString(13545), _currentRecord.Owner)
            _webBrowser.Document.GetElementById(StringTable.GetString(16383)).SetAttribute(StringTable.GetString(13545), _currentRecord.Status)
            _webBrowser.Document.GetElementById(StringTable.GetString(16426)).SetAttribute(StringTable.GetString(13545), _currentRecord.Category)
            _webBrowser.Document.GetElementById(StringTable.GetString(16465)).SetAttribute(StringTable.GetString(13545), CStr(iDs))
            ' The mode is switched before the record lookup, so the new mode stays even if that
            ' lookup throws and the Catch runs.
            If CInt(_currentMode) = EmbeddedData.ReadInt32(6040) Then
                _currentMode = CType(EmbeddedData.ReadInt32(6044), ExportHelper.ExportFormat)
                _webBrowser.Document.Forms(StringTable.GetString(16494)).InvokeMember(StringTable.GetString(14461))
            End If
        Catch ex As Exception
            ' Any failure in the writes above is swallowed; the caller sees only this stored flag.
            bSonuc = EmbeddedData.ReadInt32(6048) <> 0
        End Try
        Return bSonuc
    End Function

    ''' <summary>
    ''' Writes a message and flag into one row of _reportGridView. Protection text and user are written
    ''' only when supplied.
    ''' </summary>
    Private Sub MarkRowErrors(ByVal nAlanAdi As String, ByVal nEtiket As Boolean, _
                                         Optional ByVal nKoruma As String = "", Optional ByVal nKullanıcı As String = "", Optional ByVal nSıra As Integer = -1)
        Dim iSelectedIndex As Integer
        Dim i As Integer
        iSelectedIndex = nSıra
        ' Only when nSıra equals this stored value is the row found by search: the first row whose
        ' column matches _currentRecord.Language.
        If iSelectedIndex = EmbeddedData.ReadInt32(6052) Then
            For i = EmbeddedData.ReadInt32(6056) To _reportGridView.RowCount - EmbeddedData.ReadInt32(6060)
                If Operators.CompareString(CStr(_reportGridView.GetRowCellValue(i, StringTable.GetString(7339))), _currentRecord.Language, EmbeddedData.ReadInt32(6064) <> 0) = EmbeddedData.ReadInt32(6068) Then
                    iSelectedIndex = i
                    Exit For
                End If
            Next
        End If

        ' If the search finds no row, the passed index is kept, and nothing is written unless it
        ' is above this stored bound.
        If iSelectedIndex > EmbeddedData.ReadInt32(6076) Then
            _reportGridView.SetRowCellValue(iSelectedIndex, StringTable.GetString(8786), nAlanAdi)
            _reportGridView.Columns(StringTable.GetString(8786)).VisibleIndex = EmbeddedData.ReadInt32(6080)
            _reportGridView.Columns(StringTable.GetString(8786)).Visible = EmbeddedData.ReadInt32(6084) <> 0
            _reportGridView.SetRowCellValue(iSelectedIndex, StringTable.GetString(7286), nEtiket)
            ' Writing the protection text also stamps a second column with the current time.
            If If(Operators.CompareString(nKoruma, "", EmbeddedData.ReadInt32(6088) <> 0) = EmbeddedData.ReadInt32(6092), 1, 0) = EmbeddedData.ReadInt32(6096) Then
                _reportGridView.SetRowCellValue(iSelectedIndex, StringTable.GetString(8060), nKoruma)
                _reportGridView.SetRowCellValue(iSelectedIndex, StringTable.GetString(8261), Now)
                _reportGridView.Columns(StringTable.GetString(8060)).VisibleIndex = EmbeddedData.ReadInt32(6100)
                _reportGridView.Columns(StringTable.GetString(8060)).Visible = EmbeddedData.ReadInt32(6104) <> 0
            End If
            If If(Operators.CompareString(nKullanıcı, "", EmbeddedData.ReadInt32(6108) <> 0) = EmbeddedData.ReadInt32(6112), 1, 0) = EmbeddedData.ReadInt32(6116) Then
                _reportGridView.SetRowCellValue(iSelectedIndex, StringTable.GetString(8475), nKullanıcı)
                _reportGridView.Columns(StringTable.GetString(8475)).VisibleIndex = EmbeddedData.ReadInt32(6120)
                _reportGridView.Columns(StringTable.GetString(8475)).Visible = EmbeddedData.ReadInt32(6124) <> 0
            End If
        End If
    End Sub

    Private Sub ApplyEditState() Handles _fetchBrNoButton.Click, _fetchBrNoMenuItem.Click
        Dim i As Integer
        Dim iIndex As Integer
        ' Dispatch is on _currentItem offset by a stored value; cases 1 and 11 leave the grid
        ' untouched.
        Select Case CInt(_currentItem) - EmbeddedData.ReadInt32(6128)
            Case 1, 11
            Case 0
                For i = EmbeddedData.ReadInt32(6132) To _reportGridView.RowCount - EmbeddedData.ReadInt32(6136)
                    ' Only the first flagged row whose protection column passes the check is
                    ' opened.
                    If Operators.ConditionalCompareObjectEqual(_reportGridView.GetRowCellValue(i, StringTable.GetString(7286)), EmbeddedData.ReadInt32(6140) <> 0, EmbeddedData.ReadInt32(6144) <> 0) Then
                        If Operators.CompareString(CStr(_reportGridView.GetRowCellValue(i, StringTable.GetString(8060))), "", EmbeddedData.ReadInt32(6148) <> 0) = EmbeddedData.ReadInt32(6152) Then
                            _reportGridView.Columns(StringTable.GetString(8786)).Visible = EmbeddedData.ReadInt32(6156) <> 0
                            _reportNoLabel.Text = ""
                            ' Set before NavigatePage, so the call already runs under the new
                            ' state.
                            _currentItem = CType(EmbeddedData.ReadInt32(6160), ExportHelper.MessageKind)
                            NavigatePage(CStr(_reportGridView.GetRowCellValue(i, StringTable.GetString(7339))), CType(EmbeddedData.ReadInt32(6164), ExportHelper.MessageKind))
                            Exit For
                        End If
                    End If
                Next
            Case 10
                For iIndex = EmbeddedData.ReadInt32(6172) To _reportGridView.RowCount - EmbeddedData.ReadInt32(6176)
                    ' All four tests must hold on one row: the flag, plus the checks on three text
                    ' columns.
                    If CBool(Operators.CompareObjectEqual(_reportGridView.GetRowCellValue(iIndex, StringTable.GetString(7286)), EmbeddedData.ReadInt32(6180) <> 0, EmbeddedData.ReadInt32(6184) <> 0) And If(Operators.CompareString(CStr(_reportGridView.GetRowCellValue(iIndex, StringTable.GetString(8060))), "", EmbeddedData.ReadInt32(6188) <> 0) = EmbeddedData.ReadInt32(6192), 1, 0) = EmbeddedData.ReadInt32(6196) And If(Operators.CompareString(CStr(_reportGridView.GetRowCellValue(iIndex, StringTable.GetString(8350))), "", EmbeddedData.ReadInt32(6200) <> 0) = EmbeddedData.ReadInt32(6204), 1, 0) = EmbeddedData.ReadInt32(6208) And Operators.CompareString(CStr(_reportGridView.GetRowCellValue(iIndex, StringTable.GetString(8475))), "", EmbeddedData.ReadInt32(6212) <> 0) = EmbeddedData.ReadInt32(6216)) Then
                        NavigateFile(CStr(_reportGridView.GetRowCellValue(iIndex, StringTable.GetString(7339))), CType(EmbeddedData.ReadInt32(6220), ExportHelper.MessageKind))
                        Exit For
                    End If
                Next
        End Select
    End Sub
End Class
