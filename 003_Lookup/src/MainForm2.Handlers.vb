Imports DevExpress.XtraEditors
Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnRunReportClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _openReportMenuItem.Click
        Try
            ' The report path is the Config value joined with a fixed entry; any failure while
            ' building or showing the report is caught here and shown in a message.
            Dim request As New PdfViewerForm(Scheduler.Run(PathJoiner.Run(Config, StringTable.GetString(7501))))
            DialogRunner.Run(request)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub OnSaveSettingsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _deleteMenuItem.Click
        Dim count As Integer
        ' When this comparison holds, only a notice is shown and nothing in the archive folder or
        ' database is touched.
        Dim confirmed As Boolean = If(ExportHelper.IsFatalError(EmbeddedData.ReadInt32(6452)), 1, 0) = EmbeddedData.ReadInt32(6456)
        If confirmed Then
            Dialogs.Invoke(StringTable.GetString(2523), EmbeddedData.ReadInt32(6460), ValueHolder.Value)
        Else
            ' Clearing starts only when the answer to this question equals the expected result
            ' value.
            confirmed = Dialogs.Invoke(Icon2.Invoke(Scheduler.Run(PathJoiner.Run(Config, StringTable.GetString(7339))), StringTable.GetString(16577), Scheduler.Run(PathJoiner.Run(Config, StringTable.GetString(8350))), StringTable.GetString(16606)), EmbeddedData.ReadInt32(6464), ValueHolder.Value) = EmbeddedData.ReadInt32(6468)
            If confirmed Then
                Try
                    ' The folder step is guarded and caught on its own, so the row count and the
                    ' settings reset below still run if it fails.
                    If AccessPolicy.Invoke(Scheduler.Run(PathJoiner.Run(Config, StringTable.GetString(8350)))) Then Aligner2.Invoke(Scheduler.Run(PathJoiner.Run(Config, StringTable.GetString(8350))))
                Catch ex As Exception
                End Try
                count = Program.CountRows(ResourceFormatter.Invoke(StringTable.GetString(16707), Scheduler.Run(PathJoiner.Run(Config, StringTable.GetString(7339))), StringTable.GetString(3880)))
                ' The setting is emptied last because the steps above still read the old folder
                ' path from it.
                ConfigStore.Run(Config, StringTable.GetString(8350), "")
            End If
        End If
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If FeatureFlags.Invoke() Then ConfigWriter.Run(_showBrowserButton, EmbeddedData.ReadInt32(6472) <> 0)
    End Sub

    Private Sub OnToggleViewClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _showBrowserButton.Click
        If FeatureFlags.Invoke() Then
            ' The button's current text picks the direction; each branch sets the other label, so
            ' the next click does the opposite.
            If Clock.Invoke(Sink.Run(_showBrowserButton), StringTable.GetString(16824), EmbeddedData.ReadInt32(6476) <> 0) = EmbeddedData.ReadInt32(6480) Then
                FormActivator.Run(_secondGroup)
                Pen.Run(_showBrowserButton, StringTable.GetString(9971))
            Else
                FormCloser.Run(_secondGroup)
                Pen.Run(_showBrowserButton, StringTable.GetString(16824))
            End If
        End If
    End Sub

    Enum LoadMode
        Standard = 1
    End Enum
End Class
