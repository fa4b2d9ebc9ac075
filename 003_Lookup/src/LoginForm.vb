''' <summary>
''' Login dialog that checks the typed username and password against the first row returned by
''' Program.LoadDataTable. On success it saves the username to settings, sets Program.ReportFolder
''' and closes with DialogResult.OK. Cancel closes with DialogResult.Cancel. On load it restores the
''' saved username.
''' </summary>
Public NotInheritable Class LoginForm

    Private Sub LogoPicture_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LogoPicture.Click
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim dt As DataTable
        Try
            ' An empty username or password shows a message and leaves the dialog open, with no
            ' lookup.
            If UsernameEdit.Text = "" Then
                MsgBox("Kullanıcı Adını Boş Geçmeyin", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
            ElseIf PasswordEdit.Text = "" Then
                MsgBox("Şifreyi Boş Geçmeyin", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
            Else
                ' Single quotes in the username are doubled before it goes to
                ' Program.LoadDataTable.
                dt = Program.LoadDataTable("" & UsernameEdit.Text.Replace("'", "''") & "")
                ' With no rows the login fails. Otherwise only the first row's value is compared
                ' with the typed password.
                If dt.Rows.Count = 0 Then
                    MsgBox("", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
                ElseIf CStr(dt.Rows(0)("")) <> PasswordEdit.Text Then
                    MsgBox("", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
                Else
                    ' These are the same three setting keys that LoginForm_Load reads, so the next
                    ' open prefills this username.
                    SaveSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(2762), UsernameEdit.Text)
                    Program.ReportFolder = CStr(dt.Rows(0)(""))
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                End If
            End If
        Catch ex As Exception
            ' Any exception from the lookup or from CStr is shown, and the dialog stays open.
            MsgBox("" & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
        End Try

    End Sub

    Private Sub LoginForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        UsernameEdit.Text = GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(2762), "")
        If UsernameEdit.Text <> "" Then PasswordEdit.Focus()
        ServerLabel.Text = Program.TemplateText
    End Sub

End Class
