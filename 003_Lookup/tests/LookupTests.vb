Imports System.IO
Imports Lookup

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs of 003_Lookup that run with the hidden strings answering their numbers and the hidden
' numbers answering 0. Everything here starts behind the login and licence check.
Public Class LookupTests

    ' Closes the dialog a click opens, once it is shown, and keeps it for the test.
    Private Shared Function CloseWhenShown(Of T As Form)() As List(Of T)
        Dim shown As New List(Of T)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As T In Application.OpenForms.OfType(Of T)().ToList()
                                       shown.Add(dialog)
                                       dialog.Close()
                                   Next
                                   If shown.Count > 0 Then timer.Stop()
                               End Sub
        timer.Start()
        Return shown
    End Function

    Private Shared Function NewList(ParamArray keys As String()) As MainForm2
        Dim form As New MainForm2(MainForm2.LoadMode.Standard)
        Dim table As DataTable = CType(form._gridControl.DataSource, DataTable)
        For Each key As String In keys
            Dim row As DataRow = table.NewRow()
            row(StringTable.GetString(7339)) = key
            row(StringTable.GetString(7286)) = False
            table.Rows.Add(row)
        Next
        Return form
    End Function

    <Fact>
    Public Sub Queries_run_on_the_sqlite_database()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Program.ConnectionString = "Data Source=" & Path.Combine(folder, "lab.db")
        Program.CountRows("CREATE TABLE belge (no TEXT, tarih TEXT)")
        Assert.Equal(2, Program.CountRows("INSERT INTO belge VALUES ('A1', '15.12.2025'), ('A2', '16.12.2025')"))
        Dim table As DataTable = Program.LoadDataTable("SELECT no FROM belge ORDER BY no")
        Assert.Equal({"A1", "A2"}, table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Login_opens_with_the_user_name_that_the_main_window_shows()
        ' The name an earlier login kept.
        SaveSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(2762), "ahmet")
        Try
            Using main As New MainForm(), login As New LoginForm()
                login.Show()
                Assert.Equal("ahmet", login.UsernameEdit.Text)
                Assert.Equal(main.UserStatusItem.Caption, login.UsernameEdit.Text)
            End Using
        Finally
            DeleteSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(2762))
        End Try
    End Sub

    <Fact>
    Public Sub Save_button_opens_the_scanner_with_the_settings_file_server()
        Program.TemplateText = "/srv/lab.db"
        Using form As New MainForm()
            Dim shown As List(Of ScannerForm) = CloseWhenShown(Of ScannerForm)()
            form.SaveButton.PerformClick()
            Assert.Contains("/srv/lab.db", shown.Single().Controls(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Open_report_shows_the_pdf_of_the_focused_document()
        Dim pdf As String = Path.GetTempFileName()
        File.WriteAllText(pdf, "%PDF-1.4")
        Using form As MainForm2 = NewList("A1")
            CType(form._gridControl.DataSource, DataTable).Rows(0)(StringTable.GetString(7501)) = pdf
            form.Show()
            Dim shown As List(Of PdfViewerForm) = CloseWhenShown(Of PdfViewerForm)()
            form._openReportMenuItem.PerformClick()
            Assert.Equal(pdf, shown.Single().PdfViewerControl.DocumentFilePath)
        End Using
        File.Delete(pdf)
    End Sub

    <Fact>
    Public Sub Print_settings_are_kept_and_read_again()
        Try
            Using form As New ReportPrintForm()
                form.SecondaryReportSelector.SelectedIndex = 1
                form.ReportSelector.SelectedIndex = 3
                form.Show()
                form.OkButton.PerformClick()
            End Using
            ' ExportPages reads the same keys from the same store.
            Assert.Equal("1", GetSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4790)))
            Using form As New ReportPrintForm()
                form.Show()
                Assert.Equal(1, form.SecondaryReportSelector.SelectedIndex)
                Assert.Equal(3, form.ReportSelector.SelectedIndex)
            End Using
        Finally
            DeleteSetting(StringTable.SR(4766))
        End Try
    End Sub

    <Fact>
    Public Sub Captcha_shows_the_page_and_submits_only_while_remember_me_is_ticked()
        Using browser As New WebBrowser With {.Size = New Size(200, 80)}, form As New CaptchaForm(browser)
            Assert.NotNull(form.CaptchaImage.Image)
            Assert.False(form.SubmitButton.Enabled)
            form.ShowPasswordCheck.Checked = True
            Assert.True(form.SubmitButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LaunchFile_waits_for_the_program_it_starts()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim script As String = Path.Combine(folder, "job.sh")
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "sleep 1; touch " & Path.Combine(folder, "done") & vbLf)
        Shell("chmod +x " & script, AppWinStyle.Hide, True)
        Program.LaunchFile(script)
        Assert.True(File.Exists(Path.Combine(folder, "done")))
        Directory.Delete(folder, True)
    End Sub

End Class
