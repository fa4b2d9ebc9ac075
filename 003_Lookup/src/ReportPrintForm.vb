Public NotInheritable Class ReportPrintForm

    Private _yaprak As Integer

    Public Sub New(Optional ByVal yaprak As Integer = 3, Optional ByVal hrzaktar As Boolean = True, Optional ByVal baslik As String = "Raporları Yazdır")

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlatma kodunu ekleyin
        _yaprak = yaprak
        If If(hrzaktar, 1, 0) = EmbeddedData.ReadInt32(1816) Then
            PrintAllCheck.Checked = EmbeddedData.ReadInt32(1820) <> 0
            PrintAllCheck.Enabled = EmbeddedData.ReadInt32(1824) <> 0
        Else
            PrintAllCheck.Text = baslik
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.DialogResult = CType(EmbeddedData.ReadInt32(1796), System.Windows.Forms.DialogResult)
        Me.Close()
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        SaveSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4790), CStr(SecondaryReportSelector.SelectedIndex))
        SaveSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4821), CStr(IIf(GridLinesCheck.Checked, StringTable.SR(4840), StringTable.SR(4843))))
        SaveSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4846), CStr(ReportSelector.SelectedIndex + EmbeddedData.ReadInt32(1800)))
        SaveSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4877), CStr(CopyCountInput.Value))
        SaveSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4898), CStr(IIf(ShowChartCaptionCheck.Checked, StringTable.SR(4840), StringTable.SR(4843))))
        SaveSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4937), PrintAllCheck.Checked.ToString())
        Me.DialogResult = CType(EmbeddedData.ReadInt32(1804), System.Windows.Forms.DialogResult)
        Me.Close()
    End Sub

    Private Sub ReportPrintForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SecondaryReportSelector.SelectedIndex = CInt(GetSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4790), StringTable.SR(4843)))
        GridLinesCheck.Checked = CBool(GetSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4821), StringTable.SR(4840)))
        ReportSelector.SelectedIndex = CInt(CDbl(GetSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4846), StringTable.SR(4960))) - EmbeddedData.ReadDouble(1808))
        CopyCountInput.Value = _yaprak
        ShowChartCaptionCheck.Checked = CBool(GetSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4898), StringTable.SR(4840)))
        Try
            GetSetting(StringTable.SR(4766), StringTable.SR(4783), StringTable.SR(4937))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintAllCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintAllCheck.CheckedChanged
        HeaderLabel.Enabled = PrintAllCheck.Checked
        CopyCountInput.Enabled = PrintAllCheck.Checked
        If CopyCountInput.Enabled Then
            CopyCountInput.Value = _yaprak
        Else
            CopyCountInput.Value = 0
        End If
    End Sub

End Class
