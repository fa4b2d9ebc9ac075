' Pulls records and settings to drive exports and a few browser and licence checks. ExportPages
' loads a record by key and then either hands the file to SendMail for COM automation, or writes a
' settings file, launches it and files output under a year, month and day folder from
' BuildArchivePath. ReadRow and RunCommand turn query results into a structure or a number. The
' browser helpers cut a marked span out of a page, fill and submit a form, and copy the page into
' a picture box. Query text, markers, indexes and flags all come from StringTable and
' EmbeddedData, so behaviour changes with those stores as well as with this code.
Imports System.IO
Imports System.Text

Public NotInheritable Class ExportHelper
    ''' <summary>
    ''' ExportPages matches mode against stored numbers cast to this type, and SendMail compares
    ''' CInt(mode) with stored numbers, so these values must stay as they are.
    ''' </summary>
    Public Enum ExportMode As Integer
        Off = 1
        Selection = 2
        AllPages = 3
        Custom = 99
    End Enum

    ''' <summary>
    ''' HasPermission compares these values with a stored integer through CInt, so the numbers must
    ''' stay as they are.
    ''' </summary>
    Public Enum ColumnKind As Integer
        [Boolean] = 1
        [Byte] = 2
        [Short] = 3
        [Integer] = 4
        [Long] = 5
        Currency = 6
        [Date] = 7
        Time = 8
        [Decimal] = 9
        Text = 11
        Binary = 12
        [Object] = 13
        [Error] = 31
        [Variant] = 32
        Unknown = 99
    End Enum

    Public Enum ExportFormat As Integer
        Text = 1
        Csv = 2
        Html = 3
        Excel = 4
        Pdf = 5
        Xml = 6
        Json = 7
        Markdown = 11
        Rtf = 12
        Image = 21
        Archive = 22
        Other = 99
    End Enum

    Public Enum MessageKind As Integer
        Warning = 11
        Question = 12
        Critical = 21
        Information = 22
        None = 99
    End Enum

    Public Shared CachedAt, StartedAt, StoppedAt As DateTime

    ''' <summary>
    ''' Shared initializers run once, when the class is first used, so later edits to the string
    ''' table are not picked up here.
    ''' </summary>
    Public Shared HeaderText As String = StringTable.GetString(23544)
    Public Shared FooterText As String = StringTable.GetString(5423)

    ''' <summary>
    ''' A value type: ReadRow fills most fields, but RowId, ModifiedOn, RecordType, IdentityNumber,
    ''' StartDate, EndDate and PeriodLength keep their defaults (Nothing, DateTime.MinValue or
    ''' zero).
    ''' </summary>
    Public Structure ExportRow
        Public RowId, ByteCount As Long
        Public Title, Author, Subject, Keywords, Url As String
        Public Path, Folder, Owner As String
        Public Status, Category, Comment As String
        Public Version, Language, Encoding As String

        Public CreatedOn As DateTime
        Public ModifiedOn, AccessedOn As DateTime
        Public PageCount As Integer
        Public Notes As String

        Public RecordType, IdentityNumber As String
        Public StartDate, EndDate As DateTime
        Public PeriodLength As Double
    End Structure

    Public Shared Function ReadRow(ByVal key As String) As ExportRow
        ' Each single quote in the key is doubled so that it stays inside the quoted literal of
        ' the query text. For example, O'Neil becomes O''Neil.
        Dim table As DataTable = Program.LoadDataTable(StringTable.GetString(17301) & Replace(key, "'", "''") & StringTable.GetString(3880))
        Dim row As New ExportRow
        Dim text As String

        ' The row index, the column name, the split character and the piece index all come from
        ' the stores. There is no Try, so an empty table, a missing column or a piece index past
        ' the end of the split throws to the caller.
        text = table.Rows(EmbeddedData.ReadInt32(6520)).Item(StringTable.GetString(18925)).ToString
        row.Url = text.Split(ChrW(EmbeddedData.ReadInt32(6532)))(EmbeddedData.ReadInt32(6536))

        text = table.Rows(EmbeddedData.ReadInt32(6540)).Item(StringTable.GetString(18925)).ToString
        row.Path = text.Split(ChrW(EmbeddedData.ReadInt32(6552)))(EmbeddedData.ReadInt32(6556))

        text = table.Rows(EmbeddedData.ReadInt32(6560)).Item(StringTable.GetString(18925)).ToString
        row.Folder = text.Split(ChrW(EmbeddedData.ReadInt32(6572)))(EmbeddedData.ReadInt32(6576))

        row.Keywords = table.Rows(EmbeddedData.ReadInt32(6580)).Item(StringTable.GetString(18932)).ToString
        row.Subject = table.Rows(EmbeddedData.ReadInt32(6584)).Item(StringTable.GetString(18943)).ToString
        row.Comment = table.Rows(EmbeddedData.ReadInt32(6588)).Item(StringTable.GetString(18960)).ToString
        row.Title = table.Rows(EmbeddedData.ReadInt32(6592)).Item(StringTable.GetString(18969)).ToString
        row.Author = table.Rows(EmbeddedData.ReadInt32(6596)).Item(StringTable.GetString(18980)).ToString
        row.Category = table.Rows(EmbeddedData.ReadInt32(6600)).Item(StringTable.GetString(18985)).ToString
        row.Version = table.Rows(EmbeddedData.ReadInt32(6604)).Item(StringTable.GetString(19000)).ToString
        row.Status = table.Rows(EmbeddedData.ReadInt32(6608)).Item(StringTable.GetString(19027)).ToString
        ' CDate, CLng and CInt parse the cell text with the current culture, and empty or
        ' malformed text throws InvalidCastException.
        row.CreatedOn = CDate(table.Rows(EmbeddedData.ReadInt32(6612)).Item(StringTable.GetString(19046)).ToString)
        row.Language = table.Rows(EmbeddedData.ReadInt32(6616)).Item(StringTable.GetString(19083)).ToString
        row.AccessedOn = CDate(table.Rows(EmbeddedData.ReadInt32(6620)).Item(StringTable.GetString(19098)).ToString)
        row.Owner = table.Rows(EmbeddedData.ReadInt32(6624)).Item(StringTable.GetString(19121)).ToString
        row.ByteCount = CLng(table.Rows(EmbeddedData.ReadInt32(6628)).Item(StringTable.GetString(19138)).ToString)
        row.PageCount = CInt(table.Rows(EmbeddedData.ReadInt32(6632)).Item(StringTable.GetString(19151)).ToString)
        row.Encoding = table.Rows(EmbeddedData.ReadInt32(6636)).Item(StringTable.GetString(19170)).ToString
        row.Notes = table.Rows(EmbeddedData.ReadInt32(6640)).Item(StringTable.GetString(8350)).ToString

        Return row
    End Function

    ''' <summary>
    ''' Returns the trimmed text between a start marker and an end marker in the page source, or an
    ''' empty string when the start position is not above the stored threshold.
    ''' </summary>
    Public Shared Function GetSelectedText(ByVal browser As WebBrowser) As String
        Dim text, result As String
        Dim start, finish As Integer
        text = browser.DocumentText
        start = text.IndexOf(StringTable.GetString(20219), CType(EmbeddedData.ReadInt32(6688), StringComparison))
        If start > EmbeddedData.ReadInt32(6692) Then
            ' The end marker is searched from the start position. If it is not found, finish is
            ' -1, the length passed to Substring goes negative, and Substring throws.
            finish = text.IndexOf(StringTable.GetString(20240), start, CType(EmbeddedData.ReadInt32(6696), StringComparison))
            ' The stored offsets skip the start marker and trim the span's length. Both must fit
            ' the marker text in the string table.
            result = text.Substring(start + EmbeddedData.ReadInt32(6700), finish - start - EmbeddedData.ReadInt32(6704)).Trim
        Else
            result = String.Empty
        End If
        Return result
    End Function

    ''' <summary>
    ''' Sets one attribute on the element found by id to the inner text of the nth element with a
    ''' given tag, a separator and the value, then invokes a member on a form. The page must be
    ''' fully loaded, or the lookups fail.
    ''' </summary>
    Public Shared Sub NavigateTo(ByVal browser As WebBrowser, ByVal value As String)
        browser.Document.GetElementById(StringTable.GetString(20329)).SetAttribute(StringTable.GetString(3495), browser.Document.GetElementsByTagName(StringTable.GetString(20356))(EmbeddedData.ReadInt32(6712)).InnerText & StringTable.GetString(20363) & value)
        browser.Document.Forms(EmbeddedData.ReadInt32(6716)).InvokeMember(StringTable.GetString(14461))
    End Sub

    ''' <summary>
    ''' Returns one number from a query: the first cell of the stored row, but only when the row
    ''' count equals the stored count. Otherwise it returns zero, the Integer default.
    ''' </summary>
    Public Shared Function RunCommand(ByVal key As String, Optional ByVal subKey As String = "") As Integer
        Dim result As Integer
        Dim table As DataTable
        Try
            ' An empty subKey picks the one-key query. Otherwise both keys are quoted into a
            ' second query, each with its quotes doubled.
            If subKey = "" Then
                table = Program.LoadDataTable(StringTable.GetString(20366) & Replace(key, "'", "''") & StringTable.GetString(3880))
            Else
                table = Program.LoadDataTable(StringTable.GetString(20465) & Replace(key, "'", "''") & StringTable.GetString(20570) & Replace(subKey, "'", "''") & StringTable.GetString(3880))
            End If
            If table.Rows.Count = EmbeddedData.ReadInt32(6752) Then
                result = CInt(table.Rows(EmbeddedData.ReadInt32(6756)).Item(EmbeddedData.ReadInt32(6760)).ToString)
            End If
        Catch ex As Exception
            ' Any failure, from the load, a non-numeric cell or a missing row, gives the stored
            ' fallback value instead of zero.
            result = EmbeddedData.ReadInt32(6764)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The early return after SendMail uses one stored flag, and every other path, including a
    ''' caught error, ends at the last line with another. Callers cannot tell a shown error apart
    ''' from success.
    ''' </summary>
    Public Shared Function ExportPages(ByVal key As String, Optional ByVal mode As ExportMode = ExportMode.Selection) As Boolean
        Dim useCount, enabled As Boolean
        Dim table As DataTable
        Dim secondOption As Boolean
        Dim styleName As String
        Dim firstOption, hasExtra As Boolean
        Dim choiceIndex As String
        Dim filePath, defaultSetting As String
        Dim pageCount As Integer
        Dim archiveDate As DateTime
        Dim formatCode, settingValue, description, modeText As String
        Dim pages As DataTable
        Dim writer As StreamWriter
        Dim pageList As String
        Dim page As Integer

        ' This first value is overwritten at the useCount read from the table below, before the
        ' file is written. Only that later value reaches the page test.
        useCount = EmbeddedData.ReadInt32(6768) <> 0
        defaultSetting = GetSetting(StringTable.GetString(4766), StringTable.GetString(4783), StringTable.GetString(4790), StringTable.GetString(4843))
        choiceIndex = GetSetting(StringTable.GetString(4766), StringTable.GetString(4783), StringTable.GetString(4846), StringTable.GetString(15263))
        settingValue = GetSetting(StringTable.GetString(4766), StringTable.GetString(4783), StringTable.GetString(4877), CStr(EmbeddedData.ReadInt32(6772)))
        styleName = GetSetting(StringTable.GetString(4766), StringTable.GetString(4783), StringTable.GetString(4790), StringTable.GetString(4843))
        modeText = ""
        ' IIf evaluates both branches, and the result turns the stored setting into one of two
        ' style names that later go into the file in lower case.
        styleName = CStr(IIf(styleName = StringTable.GetString(4843), StringTable.GetString(20603), StringTable.GetString(20614)))
        ' Modes that match none of the four stored values leave modeText empty, and the file line
        ' then carries an empty value.
        Select Case mode
            Case CType(EmbeddedData.ReadInt32(6784), ExportMode)
                modeText = StringTable.GetString(20623)
            Case CType(EmbeddedData.ReadInt32(6788), ExportMode)
                modeText = StringTable.GetString(20632)
            Case CType(EmbeddedData.ReadInt32(6792), ExportMode)
                modeText = StringTable.GetString(20647)
            Case CType(EmbeddedData.ReadInt32(6796), ExportMode)
                modeText = StringTable.GetString(20662)
        End Select
        ' CBool on setting text throws if the stored text is not a Boolean form, and this happens
        ' before the Try, so it goes to the caller.
        firstOption = CBool(GetSetting(StringTable.GetString(4766), StringTable.GetString(4783), StringTable.GetString(4821), StringTable.GetString(4840)))
        secondOption = CBool(GetSetting(StringTable.GetString(4766), StringTable.GetString(4783), StringTable.GetString(4898), StringTable.GetString(4840)))
        Try
            table = Program.LoadDataTable(StringTable.GetString(20669) & Replace(key, "'", "''") & StringTable.GetString(3880))
            filePath = table.Rows(EmbeddedData.ReadInt32(6800)).Item(StringTable.GetString(8928)).ToString
            formatCode = table.Rows(EmbeddedData.ReadInt32(6804)).Item(StringTable.GetString(7867)).ToString
            archiveDate = CDate(table.Rows(EmbeddedData.ReadInt32(6808)).Item(StringTable.GetString(7438)).ToString)
            pageCount = CInt(table.Rows(EmbeddedData.ReadInt32(6812)).Item(StringTable.GetString(19151)).ToString)
            ' If the path's emptiness matches the stored flag and the path fits the Like pattern,
            ' the file is passed to SendMail with the record's text column, and nothing is
            ' archived or written.
            If (filePath = "") = (EmbeddedData.ReadInt32(6824) <> 0) Then
                If filePath Like StringTable.GetString(20887) Then
                    SendMail(filePath, table.Rows(EmbeddedData.ReadInt32(6832)).Item(StringTable.GetString(8060)).ToString, mode)
                    Return EmbeddedData.ReadInt32(6836) <> 0
                End If
            End If
            ' From here on, filePath means the archive target, not the path read from the record.
            ' Both the Exists test and the else-branch SendMail use the new value.
            filePath = BuildArchivePath(key, archiveDate)
            ' The nested IIf maps the format code to one of four query fragments, the last being
            ' the default, and inserts the archive date's month, day and year in that order.
            pages = Program.LoadDataTable(CStr(StringTable.GetString(20900) & IIf(formatCode = StringTable.GetString(3883), StringTable.GetString(4840), IIf(formatCode = StringTable.GetString(3911), StringTable.GetString(15263), IIf(formatCode = StringTable.GetString(3949), StringTable.GetString(4960), StringTable.GetString(4843)))) & StringTable.GetString(20997) & archiveDate.Month & StringTable.GetString(21046) & archiveDate.Day & StringTable.GetString(21046) & archiveDate.Year & StringTable.GetString(21049)))
            ' Only a result with more rows than the stored count leads to the file. Otherwise the
            ' else branch mails the archive path, with the text read from the record table,
            ' because table is not reloaded on that path.
            If pages.Rows.Count > EmbeddedData.ReadInt32(6864) Then
                table = Program.LoadDataTable(StringTable.GetString(21112))
                enabled = CBool(table.Rows(EmbeddedData.ReadInt32(6868)).Item(StringTable.GetString(21406)))
                description = table.Rows(EmbeddedData.ReadInt32(6872)).Item(StringTable.GetString(21433)).ToString
                useCount = CBool(table.Rows(EmbeddedData.ReadInt32(6876)).Item(StringTable.GetString(21452)))
                ' hasExtra stays False unless both cell tests match their flags.
                If (table.Rows(EmbeddedData.ReadInt32(6880)).Item(StringTable.GetString(21507)).ToString = "") = (EmbeddedData.ReadInt32(6892) <> 0) Then
                    If (table.Rows(EmbeddedData.ReadInt32(6896)).Item(StringTable.GetString(21534)).ToString = "") = (EmbeddedData.ReadInt32(6908) <> 0) Then hasExtra = EmbeddedData.ReadInt32(6912) <> 0
                End If
                ' The file goes into a folder read from the settings plus a fixed name, appended
                ' or replaced by the stored flag, and written as UTF-8.
                writer = New StreamWriter(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(16888), "") & StringTable.GetString(21545), EmbeddedData.ReadInt32(6916) <> 0, Encoding.UTF8)
                ' Any write error, including a non-numeric choice index at the Choose call, closes
                ' the file and goes on to the outer Catch, so a file cut short is not launched.
                Try
                    writer.WriteLine(StringTable.GetString(21574))
                    writer.WriteLine(StringTable.GetString(21665))
                    writer.WriteLine(StringTable.GetString(21887) & key & StringTable.GetString(21906))
                    writer.WriteLine(StringTable.GetString(21927) & modeText & StringTable.GetString(21952))
                    writer.WriteLine(StringTable.GetString(21979) & filePath & StringTable.GetString(22012))
                    writer.WriteLine(StringTable.GetString(22047) & styleName.Trim.ToLower & StringTable.GetString(22072))
                    writer.WriteLine(StringTable.GetString(22099) & description & StringTable.GetString(22122))
                    ' Choose is 1-based, and an index outside 1 to 5 gives Nothing, which writes
                    ' an empty value between the fixed texts.
                    writer.WriteLine(StringTable.GetString(22147) & Choose(CDbl(choiceIndex), StringTable.GetString(22182), StringTable.GetString(22195), StringTable.GetString(22202), StringTable.GetString(22215), StringTable.GetString(22224)) & StringTable.GetString(22239))
                    writer.WriteLine(StringTable.GetString(22276) & firstOption.ToString.ToLower & StringTable.GetString(22299))
                    writer.WriteLine(StringTable.GetString(22324) & secondOption.ToString.ToLower & StringTable.GetString(22367))
                    ' Under Option Strict Off, this Object comparison is late-bound. A DBNull cell
                    ' can throw here, which the inner Catch passes on.
                    writer.WriteLine(StringTable.GetString(22412) & IIf(pages.Rows(EmbeddedData.ReadInt32(6944)).Item(StringTable.GetString(22425)) = StringTable.GetString(4840), StringTable.GetString(20614), StringTable.GetString(20603)) & StringTable.GetString(22434))
                    ' The extra line is written only when the cell differs from the stored number.
                    ' The comparison and the concatenation are both late-bound on the cell's
                    ' Object value.
                    If pages.Rows(EmbeddedData.ReadInt32(6952)).Item(StringTable.GetString(22449)) <> EmbeddedData.ReadInt32(6956) Then writer.WriteLine(StringTable.GetString(22488) & pages.Rows(EmbeddedData.ReadInt32(6964)).Item(StringTable.GetString(22449)) & StringTable.GetString(22529))
                    writer.WriteLine(StringTable.GetString(22572) & settingValue & StringTable.GetString(22599))
                    ' IIf calls GetSetting twice because it evaluates both arguments. A setting
                    ' equal to the stored text is replaced by a fixed value, and any other value
                    ' is written as it is.
                    writer.WriteLine(StringTable.GetString(22628) & IIf(GetSetting(StringTable.GetString(4766), StringTable.GetString(22643), StringTable.GetString(22656), "") = StringTable.GetString(22669), StringTable.GetString(22686), GetSetting(StringTable.GetString(4766), StringTable.GetString(22643), StringTable.GetString(22656), "")) & StringTable.GetString(22693))
                    writer.WriteLine(StringTable.GetString(22710) & hasExtra.ToString.ToLower & StringTable.GetString(22743))
                    writer.WriteLine(StringTable.GetString(22778))
                    pageList = ""
                    ' The branches are tested in order. A matching format code writes a fixed
                    ' line, a useCount matching the flag writes the page count, and otherwise each
                    ' page number is listed.
                    If (formatCode = StringTable.GetString(3883)) = (EmbeddedData.ReadInt32(6984) <> 0) Then
                        writer.WriteLine(StringTable.GetString(22839))
                    ElseIf useCount = (EmbeddedData.ReadInt32(6988) <> 0) Then
                        writer.WriteLine(StringTable.GetString(22864) & CStr(pageCount) & StringTable.GetString(22875))
                    Else
                        ' With pageCount below the start value the loop does not run and the list
                        ' line gets an empty value. The start and the step come from the stores.
                        For page = EmbeddedData.ReadInt32(6992) To pageCount Step EmbeddedData.ReadInt32(7008)
                            ' The separator is put in front of an item only when the list's
                            ' emptiness matches the flag. If the flag makes the test true for a
                            ' non-empty list, three pages give three numbers with two separators
                            ' between them.
                            pageList = CStr(pageList & IIf((pageList = "") = (EmbeddedData.ReadInt32(7004) <> 0), StringTable.GetString(22888), "") & page)
                        Next
                        writer.WriteLine(StringTable.GetString(22864) & pageList & StringTable.GetString(22875))
                    End If
                    ' CStr of a Boolean gives True or False, and LCase turns that into true or
                    ' false.
                    writer.WriteLine(StringTable.GetString(22891) & LCase(CStr(enabled)) & StringTable.GetString(22920))
                    writer.WriteLine(StringTable.GetString(22951))
                    writer.WriteLine(StringTable.GetString(23010))
                Catch ex As Exception
                    writer.Close()
                    Throw
                End Try
                ' Closing comes before LaunchFile so the launched process reads a complete,
                ' flushed file.
                writer.Close()
                Program.LaunchFile(StringTable.GetString(23035) & GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(16888), "") & StringTable.GetString(23038), CType(EmbeddedData.ReadInt32(7012), ProcessWindowStyle))
                ' filePath is the archive path here, so this message is about the archive file,
                ' depending on whether it exists.
                If File.Exists(filePath) = (EmbeddedData.ReadInt32(7016) <> 0) Then MsgBox(filePath & StringTable.GetString(23063), CType(EmbeddedData.ReadInt32(7020), MsgBoxStyle))
            Else
                SendMail(filePath, CStr(table.Rows(EmbeddedData.ReadInt32(7024)).Item(StringTable.GetString(8060))), mode)
            End If
        Catch ex As Exception
            ' Errors end here as a message box, and the method still returns its normal result.
            MsgBox(ex.Message, CType(EmbeddedData.ReadInt32(7028), MsgBoxStyle))
        End Try
        Return EmbeddedData.ReadInt32(7032) <> 0
    End Function

    ''' <summary>
    ''' Opens the file in a COM application chosen by the ProgID and drives it entirely through
    ''' late-bound CallByName calls, so member names and argument counts are checked only at run
    ''' time.
    ''' </summary>
    Public Shared Sub SendMail(ByVal path As String, ByVal text As String, ByVal mode As ExportMode)
        Dim app As Object = CreateObject(StringTable.GetString(23120))
        Dim documents As Object = CallByName(app, StringTable.GetString(23155), CallType.Get)
        ' Reflection.Missing.Value fills the optional COM parameters that are skipped, so the
        ' final string lands in the sixth position.
        CallByName(documents, StringTable.GetString(23174), CallType.Method, path, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, StringTable.GetString(23183))
        CallByName(CallByName(app, StringTable.GetString(23214), CallType.Get, StringTable.GetString(23227)), StringTable.GetString(23236), CallType.Method)
        CallByName(CallByName(app, StringTable.GetString(23214), CallType.Get, StringTable.GetString(23227)), StringTable.GetString(23255), CallType.Let, EmbeddedData.ReadInt32(7268) <> 0)
        ' This property follows Debugger.IsAttached, so the application behaves differently when a
        ' debugger is attached.
        CallByName(app, StringTable.GetString(23255), CallType.Let, Debugger.IsAttached)
        CallByName(app, StringTable.GetString(23270), CallType.Let, StringTable.GetString(23281), text)
        CallByName(CallByName(app, StringTable.GetString(23298), CallType.Get), StringTable.GetString(23327), CallType.Method)
        ' Or evaluates both comparisons. Modes equal to either stored number set a property on the
        ' application, and all other modes call a method on the collection instead.
        If CInt(mode) = EmbeddedData.ReadInt32(7312) Or CInt(mode) = EmbeddedData.ReadInt32(7316) Then
            CallByName(app, StringTable.GetString(23336), CallType.Let, EmbeddedData.ReadInt32(7328) <> 0)
        Else
            CallByName(CallByName(app, StringTable.GetString(23155), CallType.Get), StringTable.GetString(23351), CallType.Method)
        End If
    End Sub

    ''' <summary>
    ''' Builds root, year, month and day folders under a root from the settings and returns the file
    ''' path inside them. Each level is checked and created in order, so a parent folder exists
    ''' before its child.
    ''' </summary>
    Private Shared Function BuildArchivePath(ByVal fileName As String, ByVal archiveDate As DateTime) As String
        If Directory.Exists(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(8928), "") & StringTable.GetString(23362) & CStr(archiveDate.Year)) = (EmbeddedData.ReadInt32(7344) <> 0) Then
            MkDir(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(8928), "") & StringTable.GetString(23362) & CStr(archiveDate.Year))
        End If
        ' The month is prefixed with the stored text only when its digit count equals the stored
        ' length. For example, March has the text 3, of length 1, so it is prefixed only if 1 is
        ' the stored length. The day follows the same rule.
        If Directory.Exists(CStr(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(8928), "") & StringTable.GetString(23362) & CStr(archiveDate.Year) & StringTable.GetString(23362) & IIf(archiveDate.Month.ToString.Length = EmbeddedData.ReadInt32(7348), StringTable.GetString(4843) & CStr(archiveDate.Month), archiveDate.Month))) = (EmbeddedData.ReadInt32(7352) <> 0) Then
            MkDir(CStr(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(8928), "") & StringTable.GetString(23362) & CStr(archiveDate.Year) & StringTable.GetString(23362) & IIf(archiveDate.Month.ToString.Length = EmbeddedData.ReadInt32(7356), StringTable.GetString(4843) & CStr(archiveDate.Month), archiveDate.Month)))
        End If
        If Directory.Exists(CStr(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(8928), "") & StringTable.GetString(23362) & CStr(archiveDate.Year) & StringTable.GetString(23362) & IIf(archiveDate.Month.ToString.Length = EmbeddedData.ReadInt32(7360), StringTable.GetString(4843) & CStr(archiveDate.Month), archiveDate.Month) & StringTable.GetString(23362) & IIf(archiveDate.Day.ToString.Length = EmbeddedData.ReadInt32(7364), StringTable.GetString(4843) & CStr(archiveDate.Day), archiveDate.Day))) = (EmbeddedData.ReadInt32(7368) <> 0) Then
            MkDir(CStr(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(8928), "") & StringTable.GetString(23362) & CStr(archiveDate.Year) & StringTable.GetString(23362) & IIf(archiveDate.Month.ToString.Length = EmbeddedData.ReadInt32(7372), StringTable.GetString(4843) & CStr(archiveDate.Month), archiveDate.Month) & StringTable.GetString(23362) & IIf(archiveDate.Day.ToString.Length = EmbeddedData.ReadInt32(7376), StringTable.GetString(4843) & CStr(archiveDate.Day), archiveDate.Day)))
        End If
        ' The same expression as the last directory test, plus the file name and a stored suffix.
        ' It must be kept in step with the MkDir paths, or the file lands in a folder that was
        ' never created.
        Return CStr(GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(8928), "") & StringTable.GetString(23362) & CStr(archiveDate.Year) & StringTable.GetString(23362) & IIf(archiveDate.Month.ToString.Length = EmbeddedData.ReadInt32(7380), StringTable.GetString(4843) & CStr(archiveDate.Month), archiveDate.Month) & StringTable.GetString(23362) & IIf(archiveDate.Day.ToString.Length = EmbeddedData.ReadInt32(7384), StringTable.GetString(4843) & CStr(archiveDate.Day), archiveDate.Day) & StringTable.GetString(23362) & fileName & StringTable.GetString(23365))
    End Function

    ''' <summary>
    ''' The licence dates: the licence text is decoded, and the day, month and year slices of the
    ''' date are joined with the date separator, as MainForm reads the cached date.
    ''' </summary>
    Public Shared Function ReadStartDate(ByVal licenceText As String) As DateTime
        ' ReadStartDate and ReadStopDate differ only in the stored start position passed to
        ' ReadLicenceDate.
        Return ReadLicenceDate(licenceText, EmbeddedData.ReadInt32(7388))
    End Function

    Public Shared Function ReadStopDate(ByVal licenceText As String) As DateTime
        Return ReadLicenceDate(licenceText, EmbeddedData.ReadInt32(7392))
    End Function

    ''' <summary>
    ''' Mid is 1-based. A converted text too short for a slice gives a short or empty slice, and
    ''' CDate then throws on the joined text.
    ''' </summary>
    Private Shared Function ReadLicenceDate(ByVal licenceText As String, ByVal start As Integer) As DateTime
        Dim text As String = KeyResolver.ConvertValue(licenceText, EmbeddedData.ReadSingle(7396)).ToString()
        ' The three slices are taken at start and at two stored offsets from it, each with its own
        ' stored length. Only the last one is trimmed before the parts are joined with the
        ' separator text and parsed.
        Return CDate(Mid(text, start, EmbeddedData.ReadInt32(7400)) & StringTable.GetString(2698) & Mid(text, start + EmbeddedData.ReadInt32(7404), EmbeddedData.ReadInt32(7408)) & StringTable.GetString(2698) & Mid(text, start + EmbeddedData.ReadInt32(7412), EmbeddedData.ReadInt32(7416)).Trim())
    End Function

    ''' <summary>
    ''' Shows the page the browser holds, with its captcha, in the picture box.
    ''' </summary>
    Public Shared Sub ShowCaptchaPage(ByVal browser As WebBrowser, ByVal picture As PictureBox)
        ' The bitmap is the browser control's size, so only the visible area is drawn, not the
        ' whole page.
        Dim page As New Bitmap(browser.Width, browser.Height)
        browser.DrawToBitmap(page, New Rectangle(0, 0, browser.Width, browser.Height))
        picture.Image = page
    End Sub

    ''' <summary>
    ''' Returns the first stored flag when the kind's number equals the stored value or
    ''' Program.ReportFolder contains the kind's code, and the second flag otherwise.
    ''' </summary>
    Public Shared Function HasPermission(ByVal kind As ColumnKind) As Boolean
        Dim text As String
        Dim result As Boolean
        ' Unknown has no Case, so text stays Nothing, which joins as an empty string. The pattern
        ' then becomes the two wrappers side by side.
        Select Case kind
            Case ColumnKind.[Date]
                text = StringTable.GetString(23502)
            Case ColumnKind.Time
                text = StringTable.GetString(23505)
            Case ColumnKind.[Byte]
                text = StringTable.GetString(23508)
            Case ColumnKind.Currency
                text = StringTable.GetString(23511)
            Case ColumnKind.[Long]
                text = StringTable.GetString(23514)
            Case ColumnKind.Binary
                text = StringTable.GetString(23517)
            Case ColumnKind.[Object]
                text = StringTable.GetString(23520)
            Case ColumnKind.[Variant]
                text = StringTable.GetString(23523)
            Case ColumnKind.[Error]
                text = StringTable.GetString(23526)
            Case ColumnKind.[Integer]
                text = StringTable.GetString(23529)
            Case ColumnKind.[Decimal]
                text = StringTable.GetString(23532)
            Case ColumnKind.[Boolean]
                text = StringTable.GetString(23535)
            Case ColumnKind.Text
                text = StringTable.GetString(23538)
            Case ColumnKind.[Short]
                text = StringTable.GetString(23541)
        End Select

        ' Or evaluates both sides. The Like pattern is the kind's code between two copies of the
        ' stored wrapper, so it fits when the folder text contains that code in the form the
        ' wrapper allows.
        If CInt(kind) = EmbeddedData.ReadInt32(7608) Or Program.ReportFolder Like StringTable.GetString(3360) & text & StringTable.GetString(3360) Then
            result = EmbeddedData.ReadInt32(7616) <> 0
        Else
            result = EmbeddedData.ReadInt32(7620) <> 0
        End If
        Return result
    End Function

End Class
