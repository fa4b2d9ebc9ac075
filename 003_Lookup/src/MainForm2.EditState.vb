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
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16165)), StringTable.GetString(13545), Emptiness.Run(Chooser.Run(If(Clock.Run(Logger.Invoke(_currentRecord.Title), "", EmbeddedData.ReadInt32(6016) <> 0) = EmbeddedData.ReadInt32(6020), 1, 0) = EmbeddedData.ReadInt32(6024), _currentRecord.Title, ValueBox.Run(Chooser.Run(If(Clock.Run(Logger.Invoke(_currentRecord.Subject), "", EmbeddedData.ReadInt32(6028) <> 0) = EmbeddedData.ReadInt32(6032), 1, 0) = EmbeddedData.ReadInt32(6036), _currentRecord.Subject, StringTable.GetString(16212))))))
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16215)), StringTable.GetString(13545), _currentRecord.Keywords)
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16262)), StringTable.GetString(13545), _currentRecord.Url)
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16303)), StringTable.GetString(13545), _currentRecord.Path)
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(14522)), StringTable.GetString(13545), _currentRecord.Folder)
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16340)), StringTable.GetString(13545), _currentRecord.Owner)
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16383)), StringTable.GetString(13545), _currentRecord.Status)
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16426)), StringTable.GetString(13545), _currentRecord.Category)
            SingletonHolder75.Invoke(Viewer.Invoke(DocumentAccessor.Invoke(_webBrowser), StringTable.GetString(16465)), StringTable.GetString(13545), Flattener.Run(iDs))
            ' The mode is switched before the record lookup, so the new mode stays even if that
            ' lookup throws and the Catch runs.
            If CInt(_currentMode) = EmbeddedData.ReadInt32(6040) Then
                _currentMode = CType(EmbeddedData.ReadInt32(6044), ExportHelper.ExportFormat)
                Dim oKayit As Object = SingletonHolder61.Invoke(Recorder.Invoke(SingletonHolder21.Invoke(DocumentAccessor.Invoke(_webBrowser)), StringTable.GetString(16494)), StringTable.GetString(14461))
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
            For i = EmbeddedData.ReadInt32(6056) To Batch.Invoke(_reportGridView) - EmbeddedData.ReadInt32(6060)
                If Clock.Run(Scheduler.Invoke(Image.Invoke(_reportGridView, i, StringTable.GetString(7339))), _currentRecord.Language, EmbeddedData.ReadInt32(6064) <> 0) = EmbeddedData.ReadInt32(6068) Then
                    iSelectedIndex = i
                    Exit For
                End If
            Next
        End If

        ' If the search finds no row, the passed index is kept, and nothing is written unless it
        ' is above this stored bound.
        If iSelectedIndex > EmbeddedData.ReadInt32(6076) Then
            CellWriter.Invoke(_reportGridView, iSelectedIndex, StringTable.GetString(8786), nAlanAdi)
            Window.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8786)), EmbeddedData.ReadInt32(6080))
            Validator.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8786)), EmbeddedData.ReadInt32(6084) <> 0)
            CellWriter.Invoke(_reportGridView, iSelectedIndex, StringTable.GetString(7286), nEtiket)
            ' Writing the protection text also stamps a second column with Toolbar.Run().
            If If(Clock.Run(nKoruma, "", EmbeddedData.ReadInt32(6088) <> 0) = EmbeddedData.ReadInt32(6092), 1, 0) = EmbeddedData.ReadInt32(6096) Then
                CellWriter.Invoke(_reportGridView, iSelectedIndex, StringTable.GetString(8060), nKoruma)
                CellWriter.Invoke(_reportGridView, iSelectedIndex, StringTable.GetString(8261), Toolbar.Run())
                Window.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8060)), EmbeddedData.ReadInt32(6100))
                Validator.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8060)), EmbeddedData.ReadInt32(6104) <> 0)
            End If
            If If(Clock.Run(nKullanıcı, "", EmbeddedData.ReadInt32(6108) <> 0) = EmbeddedData.ReadInt32(6112), 1, 0) = EmbeddedData.ReadInt32(6116) Then
                CellWriter.Invoke(_reportGridView, iSelectedIndex, StringTable.GetString(8475), nKullanıcı)
                Window.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8475)), EmbeddedData.ReadInt32(6120))
                Validator.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8475)), EmbeddedData.ReadInt32(6124) <> 0)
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
                For i = EmbeddedData.ReadInt32(6132) To Batch.Invoke(_reportGridView) - EmbeddedData.ReadInt32(6136)
                    ' Only the first flagged row whose protection column passes the check is
                    ' opened.
                    If ObjectComparer.Run(Image.Invoke(_reportGridView, i, StringTable.GetString(7286)), EmbeddedData.ReadInt32(6140) <> 0, EmbeddedData.ReadInt32(6144) <> 0) Then
                        If Clock.Run(Scheduler.Invoke(Image.Invoke(_reportGridView, i, StringTable.GetString(8060))), "", EmbeddedData.ReadInt32(6148) <> 0) = EmbeddedData.ReadInt32(6152) Then
                            Validator.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8786)), EmbeddedData.ReadInt32(6156) <> 0)
                            Notifier.Invoke(_reportNoLabel, "")
                            ' Set before NavigatePage, so the call already runs under the new
                            ' state.
                            _currentItem = CType(EmbeddedData.ReadInt32(6160), ExportHelper.MessageKind)
                            NavigatePage(Scheduler.Invoke(Image.Invoke(_reportGridView, i, StringTable.GetString(7339))), CType(EmbeddedData.ReadInt32(6164), ExportHelper.MessageKind))
                            Exit For
                        End If
                    End If
                Next
            Case 10
                For iIndex = EmbeddedData.ReadInt32(6172) To Batch.Invoke(_reportGridView) - EmbeddedData.ReadInt32(6176)
                    ' All four tests must hold on one row: the flag, plus the checks on three text
                    ' columns.
                    If ConditionEvaluator.Run(SingletonHolder99.Run(SingletonHolder99.Run(SingletonHolder99.Run(Queue.Run(Image.Invoke(_reportGridView, iIndex, StringTable.GetString(7286)), EmbeddedData.ReadInt32(6180) <> 0, EmbeddedData.ReadInt32(6184) <> 0), If(Clock.Run(Scheduler.Invoke(Image.Invoke(_reportGridView, iIndex, StringTable.GetString(8060))), "", EmbeddedData.ReadInt32(6188) <> 0) = EmbeddedData.ReadInt32(6192), 1, 0) = EmbeddedData.ReadInt32(6196)), If(Clock.Run(Scheduler.Invoke(Image.Invoke(_reportGridView, iIndex, StringTable.GetString(8350))), "", EmbeddedData.ReadInt32(6200) <> 0) = EmbeddedData.ReadInt32(6204), 1, 0) = EmbeddedData.ReadInt32(6208)), Clock.Run(Scheduler.Invoke(Image.Invoke(_reportGridView, iIndex, StringTable.GetString(8475))), "", EmbeddedData.ReadInt32(6212) <> 0) = EmbeddedData.ReadInt32(6216))) Then
                        NavigateFile(Scheduler.Invoke(Image.Invoke(_reportGridView, iIndex, StringTable.GetString(7339))), CType(EmbeddedData.ReadInt32(6220), ExportHelper.MessageKind))
                        Exit For
                    End If
                Next
        End Select
    End Sub
End Class
