' Event handlers for this form's menu items, load event and toggle button. The report handler
' opens a PDF viewer dialog on a path built from a Config entry. The delete handler checks a
' permission and asks the user to confirm. It then deletes the file named in one Config entry,
' runs a row count through Program.CountRows and blanks that entry. The load and toggle handlers
' act only while a debugger is attached, showing or hiding the second group.
Imports DevExpress.XtraEditors
Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnRunReportClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _openReportMenuItem.Click
        Try
            ' The report path is the Config value joined with a fixed entry; any failure while
            ' building or showing the report is caught here and shown in a message.
            Dim request As New PdfViewerForm(CStr(Config(StringTable.GetString(7501))))
            request.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _deleteMenuItem.Click
        Dim count As Integer
        ' confirmed is True when the permission result, mapped to 1 or 0, equals a stored integer;
        ' that branch only shows a message and deletes nothing.
        Dim confirmed As Boolean = If(ExportHelper.HasPermission(EmbeddedData.ReadInt32(6452)), 1, 0) = EmbeddedData.ReadInt32(6456)
        If confirmed Then
            MsgBox(StringTable.GetString(2523), EmbeddedData.ReadInt32(6460))
        Else
            ' The prompt joins two Config values with fixed text; only a matching dialog result
            ' lets the deletion go ahead.
            confirmed = MsgBox(CStr(Config(StringTable.GetString(7339))) & StringTable.GetString(16577) & CStr(Config(StringTable.GetString(8350))) & StringTable.GetString(16606), EmbeddedData.ReadInt32(6464)) = EmbeddedData.ReadInt32(6468)
            If confirmed Then
                Try
                    ' The empty Catch means a failed delete still lets the row count run and the
                    ' entry be cleared.
                    If IO.File.Exists(CStr(Config(StringTable.GetString(8350)))) Then IO.File.Delete(CStr(Config(StringTable.GetString(8350))))
                Catch ex As Exception
                End Try
                ' The query embeds the same Config value that was shown in the prompt.
                count = Program.CountRows(StringTable.GetString(16707) & CStr(Config(StringTable.GetString(7339))) & StringTable.GetString(3880))
                ' Clearing the entry leaves it no longer naming the deleted file.
                Config(StringTable.GetString(8350)) = ""
            End If
        End If
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a debugger the button keeps the visibility it was created with.
        If Debugger.IsAttached Then _showBrowserButton.Visible = EmbeddedData.ReadInt32(6472) <> 0
    End Sub

    Private Sub OnToggleViewClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _showBrowserButton.Click
        If Debugger.IsAttached Then
            ' The button text records which state is shown: a match shows the group and relabels
            ' the button, otherwise the group is hidden and the label restored.
            If Operators.CompareString(_showBrowserButton.Text, StringTable.GetString(16824), EmbeddedData.ReadInt32(6476) <> 0) = EmbeddedData.ReadInt32(6480) Then
                _secondGroup.Show()
                _showBrowserButton.Text = StringTable.GetString(9971)
            Else
                _secondGroup.Hide()
                _showBrowserButton.Text = StringTable.GetString(16824)
            End If
        End If
    End Sub

    Enum LoadMode
        Standard = 1
    End Enum
End Class
