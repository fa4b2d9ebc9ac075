' Fills the elements of the page loaded in _webBrowser from _currentRecord and reports whether
' that worked. A first pass sets one element from the record type and rejects any type outside the
' three it knows. It then writes the identity number, the title and the start and end dates, each
' date split into separate day, month and year elements. A third date is chosen by type: it is
' computed from StartDate for the first type, and read from a database query for the other two,
' falling back to EndDate. Any exception ends the fill early.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' Every SetAttribute call here writes the same attribute key, so a page element only counts as
    ''' filled when that attribute holds the value. GetElementById returns Nothing for a missing id,
    ''' and the resulting exception reaches the Catch block.
    ''' </summary>
    Private Function FillReportForm() As Boolean
        Try
            ' The three cases here are the same three handled by the later Select, so that later
            ' Select needs no Case Else.
            Select Case _currentRecord.RecordType
                Case StringTable.ReadString(3883)
                    _webBrowser.Document.GetElementById(StringTable.ReadString(15218)).SetAttribute(StringTable.ReadString(13545), StringTable.ReadString(4840))
                Case StringTable.ReadString(3911)
                    _webBrowser.Document.GetElementById(StringTable.ReadString(15218)).SetAttribute(StringTable.ReadString(13545), StringTable.ReadString(4960))
                Case StringTable.ReadString(3949)
                    _webBrowser.Document.GetElementById(StringTable.ReadString(15218)).SetAttribute(StringTable.ReadString(13545), StringTable.ReadString(15263))
                Case Else
                    ' An unrecognized type is passed to MarkRowErrors with a message and flags
                    ' from the tables, and the method returns before it writes any field.
                    Me.MarkRowErrors(StringTable.ReadString(15266), CBool(EmbeddedData.ReadInt32(5868)), "", "", EmbeddedData.ReadInt32(5872))
                    Return CBool(EmbeddedData.ReadInt32(5876))
            End Select

            _webBrowser.Document.GetElementById(StringTable.ReadString(15317)).SetAttribute(StringTable.ReadString(13545), _currentRecord.IdentityNumber)
            _webBrowser.Document.GetElementById(StringTable.ReadString(15348)).SetAttribute(StringTable.ReadString(13545), _currentRecord.Title)

            ' Day, month and year go out as plain Integer.ToString text with no padding. For
            ' example, 5 March gives "5" and "3", not "05" and "03".
            _webBrowser.Document.GetElementById(StringTable.ReadString(15379)).SetAttribute(StringTable.ReadString(13545), _currentRecord.StartDate.Day.ToString())
            _webBrowser.Document.GetElementById(StringTable.ReadString(15424)).SetAttribute(StringTable.ReadString(13545), _currentRecord.StartDate.Month.ToString())
            _webBrowser.Document.GetElementById(StringTable.ReadString(15473)).SetAttribute(StringTable.ReadString(13545), _currentRecord.StartDate.Year.ToString())

            _webBrowser.Document.GetElementById(StringTable.ReadString(15520)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Day.ToString())
            _webBrowser.Document.GetElementById(StringTable.ReadString(15563)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Month.ToString())
            _webBrowser.Document.GetElementById(StringTable.ReadString(15610)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Year.ToString())

            Select Case _currentRecord.RecordType
                Case StringTable.ReadString(3883)
                    ' DateAdd adds PeriodLength to StartDate once for each part, and each part
                    ' reads its interval from its own entry. StartDate itself is left unchanged.
                    _webBrowser.Document.GetElementById(StringTable.ReadString(15655)).SetAttribute(StringTable.ReadString(13545), DateAdd(CType(EmbeddedData.ReadInt32(5888), DateInterval), _currentRecord.PeriodLength, _currentRecord.StartDate).Day.ToString())
                    _webBrowser.Document.GetElementById(StringTable.ReadString(15698)).SetAttribute(StringTable.ReadString(13545), DateAdd(CType(EmbeddedData.ReadInt32(5892), DateInterval), _currentRecord.PeriodLength, _currentRecord.StartDate).Month.ToString())
                    _webBrowser.Document.GetElementById(StringTable.ReadString(15745)).SetAttribute(StringTable.ReadString(13545), DateAdd(CType(EmbeddedData.ReadInt32(5896), DateInterval), _currentRecord.PeriodLength, _currentRecord.StartDate).Year.ToString())

                Case StringTable.ReadString(3911)
                    ' Single quotes in the identity number are doubled, so a quote inside the
                    ' value cannot end the quoted literal in the query text.
                    Dim periodTable As DataTable = Program.LoadDataTable(StringTable.ReadString(15790) & Replace(_currentRecord.IdentityNumber, "'", "''") & StringTable.ReadString(3880))
                    ' If the row count differs from the stored count, the three third-date
                    ' elements are left with whatever the page already had.
                    If periodTable.Rows.Count = EmbeddedData.ReadInt32(5908) Then
                        ' The cell's emptiness is compared with a stored flag. On a match, CDate
                        ' converts the cell, and text that is not a date throws into the Catch
                        ' block.
                        If (periodTable.Rows(EmbeddedData.ReadInt32(5912))(EmbeddedData.ReadInt32(5916)).ToString() = "") = CBool(EmbeddedData.ReadInt32(5928)) Then
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15655)).SetAttribute(StringTable.ReadString(13545), CDate(periodTable.Rows(EmbeddedData.ReadInt32(5932))(EmbeddedData.ReadInt32(5936))).Day.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15698)).SetAttribute(StringTable.ReadString(13545), CDate(periodTable.Rows(EmbeddedData.ReadInt32(5940))(EmbeddedData.ReadInt32(5944))).Month.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15745)).SetAttribute(StringTable.ReadString(13545), CDate(periodTable.Rows(EmbeddedData.ReadInt32(5948))(EmbeddedData.ReadInt32(5952))).Year.ToString())
                        Else
                            ' In the fallback, the third date repeats the record's EndDate.
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15655)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Day.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15698)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Month.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15745)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Year.ToString())
                        End If
                    End If

                Case StringTable.ReadString(3949)
                    ' This query is built the same way as the one for the second type but uses
                    ' different surrounding text. The element ids it fills afterwards are the same
                    ' three.
                    Dim detailTable As DataTable = Program.LoadDataTable(StringTable.ReadString(15944) & Replace(_currentRecord.IdentityNumber, "'", "''") & StringTable.ReadString(16112))
                    If detailTable.Rows.Count = EmbeddedData.ReadInt32(5964) Then
                        ' The same emptiness-and-flag test as in the second type's branch decides
                        ' between the table's date and EndDate.
                        If (detailTable.Rows(EmbeddedData.ReadInt32(5968))(EmbeddedData.ReadInt32(5972)).ToString() = "") = CBool(EmbeddedData.ReadInt32(5984)) Then
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15655)).SetAttribute(StringTable.ReadString(13545), CDate(detailTable.Rows(EmbeddedData.ReadInt32(5988))(EmbeddedData.ReadInt32(5992))).Day.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15698)).SetAttribute(StringTable.ReadString(13545), CDate(detailTable.Rows(EmbeddedData.ReadInt32(5996))(EmbeddedData.ReadInt32(6000))).Month.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15745)).SetAttribute(StringTable.ReadString(13545), CDate(detailTable.Rows(EmbeddedData.ReadInt32(6004))(EmbeddedData.ReadInt32(6008))).Year.ToString())
                        Else
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15655)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Day.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15698)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Month.ToString())
                            _webBrowser.Document.GetElementById(StringTable.ReadString(15745)).SetAttribute(StringTable.ReadString(13545), _currentRecord.EndDate.Year.ToString())
                        End If
                    End If
            End Select
        Catch ex As Exception
            ' Fields set before the exception stay on the page, so a failure can leave the form
            ' partly filled.
            Return CBool(EmbeddedData.ReadInt32(6012))
        End Try
    End Function

End Class
