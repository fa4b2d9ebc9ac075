Public NotInheritable Class MainForm

    Private Shared lastMessage As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        UserStatusItem.Caption = GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(2762), "")
    End Sub

    Private Sub NewItemButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewItemButton.ItemClick
        Dim form As MainForm2 = New MainForm2(CType(EmbeddedData.ReadInt32(580), MainForm2.LoadMode), EmbeddedData.ReadInt32(584))
        form.MdiParent = Me
        form.Show()
    End Sub

    Private Sub SaveButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        Dim form As ScannerForm = New ScannerForm(EmbeddedData.ReadInt32(588), CType(EmbeddedData.ReadInt32(592), ArchiveTypes.ScanMode), Program.TemplateText, "", EmbeddedData.ReadInt32(596) <> 0, CType(EmbeddedData.ReadInt32(600), ArchiveTypes.Yazilimlar), CType(EmbeddedData.ReadInt32(604), ArchiveTypes.OutputKind), "", CStr(ExportHelper.StartedAt))
        Dim result As DialogResult = form.ShowDialog()
    End Sub

    Private Sub PrintButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintButton.ItemClick
        Dim settingsForm As ReportPrintForm = Nothing
        If If(ExportHelper.HasPermission(CType(EmbeddedData.ReadInt32(608), ExportHelper.ColumnKind)), 1, 0) = EmbeddedData.ReadInt32(612) Then
            MsgBox(StringTable.GetString(2523), CType(EmbeddedData.ReadInt32(616), MsgBoxStyle))
        Else
            settingsForm = New ReportPrintForm()
            settingsForm.MdiParent = Me
            settingsForm.Show()
        End If
    End Sub

    Private Sub ExportButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportButton.ItemClick
        Dim form As MainForm2 = New MainForm2(CType(EmbeddedData.ReadInt32(620), MainForm2.LoadMode), EmbeddedData.ReadInt32(624))
        form.MdiParent = Me
        form.Show()
    End Sub

    Private Sub RefreshButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButton.ItemClick
        Dim form As MainForm2 = New MainForm2(CType(EmbeddedData.ReadInt32(628), MainForm2.LoadMode), EmbeddedData.ReadInt32(632))
        form.MdiParent = Me
        form.Show()
    End Sub

    Private Sub SearchButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SearchButton.ItemClick
        Dim form As MainForm2 = New MainForm2(CType(EmbeddedData.ReadInt32(636), MainForm2.LoadMode), EmbeddedData.ReadInt32(640))
        form.MdiParent = Me
        form.Show()
    End Sub

    Private Sub SettingsButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SettingsButton.ItemClick
        Dim form As MainForm2 = New MainForm2(CType(EmbeddedData.ReadInt32(644), MainForm2.LoadMode), EmbeddedData.ReadInt32(648))
        form.MdiParent = Me
        form.Show()
    End Sub

    Private Sub ExitButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExitButton.ItemClick
        Dim form As MainForm2 = New MainForm2(CType(EmbeddedData.ReadInt32(652), MainForm2.LoadMode), EmbeddedData.ReadInt32(656))
        form.MdiParent = Me
        form.Show()
    End Sub

    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim finishText As String
        Dim startText As String
        Dim table As DataTable
        Dim login As LoginForm
        Dim checkDate As DateTime

        login = New LoginForm()
        login.ShowDialog()
        Dim currentTime As DateTime
        If CInt(login.DialogResult) = EmbeddedData.ReadInt32(660) Then
        Else
            Me.Close()
            Return
        End If
        table = Program.LoadDataTable(StringTable.GetString(2578))
        checkDate = DateTime.Today
        startText = table.Rows(EmbeddedData.ReadInt32(664))(EmbeddedData.ReadInt32(668)).ToString()
        checkDate = CDate(table.Rows(EmbeddedData.ReadInt32(672))(StringTable.GetString(2687)))
        finishText = KeyResolver.ConvertValue(startText, EmbeddedData.ReadSingle(676)).ToString()
        ExportHelper.StartedAt = ExportHelper.ReadStartDate(startText)
        ExportHelper.StoppedAt = ExportHelper.ReadStopDate(startText)
        ExportHelper.CachedAt = CDate(Mid(finishText, EmbeddedData.ReadInt32(688), EmbeddedData.ReadInt32(692)) & StringTable.GetString(2698) & Mid(finishText, EmbeddedData.ReadInt32(704), EmbeddedData.ReadInt32(708)) & StringTable.GetString(2698) & Mid(finishText, EmbeddedData.ReadInt32(720), EmbeddedData.ReadInt32(724)).Trim())
        currentTime = DateTime.Now
        If DateTime.Compare(ExportHelper.StartedAt, currentTime.Date) < EmbeddedData.ReadInt32(728) Or DateTime.Compare(ExportHelper.StartedAt, checkDate) < EmbeddedData.ReadInt32(732) Then
            MsgBox(StringTable.GetString(2701), CType(EmbeddedData.ReadInt32(736), MsgBoxStyle))
            Me.Close()
        End If
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Delegate Sub BeforeNavigateHandler(ByVal url As String, ByVal flags As Integer, ByVal targetFrameName As String, ByRef postData As Object, ByVal headers As String, ByRef processed As Boolean)

End Class
