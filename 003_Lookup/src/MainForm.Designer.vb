<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MainRibbon = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.NewItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.UserStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SettingsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HomePage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.HomeGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FileGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ViewGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ReportGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ToolsPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.ToolsGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.StatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.MdiManager = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.HelpGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.AboutButton = New DevExpress.XtraBars.BarButtonItem()
        Me.LogoutButton = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.MainRibbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MdiManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainRibbon
        '
        Me.MainRibbon.ExpandCollapseItem.Id = EmbeddedData.ReadInt32(260)
        Me.MainRibbon.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.MainRibbon.ExpandCollapseItem, Me.NewItemButton, Me.SaveButton, Me.PrintButton, Me.UserStatusItem, Me.ExportButton, Me.RefreshButton, Me.SearchButton, Me.SettingsButton, Me.ExitButton, Me.AboutButton, Me.LogoutButton})
        Me.MainRibbon.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(316), EmbeddedData.ReadInt32(320))
        Me.MainRibbon.MaxItemId = EmbeddedData.ReadInt32(324)
        Me.MainRibbon.Name = StringTable.GetString(182)
        Me.MainRibbon.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.HomePage, Me.ToolsPage})
        Me.MainRibbon.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(340), EmbeddedData.ReadInt32(344))
        Me.MainRibbon.StatusBar = Me.StatusBar
        '
        'NewItemButton
        '
        Me.NewItemButton.Caption = StringTable.GetString(211)
        Me.NewItemButton.Glyph = LocalizedResources.checkbuttons_32x32
        Me.NewItemButton.Id = EmbeddedData.ReadInt32(348)
        Me.NewItemButton.Name = StringTable.GetString(244)
        Me.NewItemButton.RibbonStyle = CType(EmbeddedData.ReadInt32(352), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'SaveButton
        '
        Me.SaveButton.Caption = StringTable.GetString(273)
        Me.SaveButton.Glyph = CType(resources.GetObject(StringTable.GetString(320)), System.Drawing.Image)
        Me.SaveButton.Id = EmbeddedData.ReadInt32(356)
        Me.SaveButton.Name = StringTable.GetString(361)
        Me.SaveButton.RibbonStyle = CType(EmbeddedData.ReadInt32(360), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'PrintButton
        '
        Me.PrintButton.Caption = StringTable.GetString(390)
        Me.PrintButton.Glyph = CType(resources.GetObject(StringTable.GetString(439)), System.Drawing.Image)
        Me.PrintButton.Id = EmbeddedData.ReadInt32(364)
        Me.PrintButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(480)), System.Drawing.Image)
        Me.PrintButton.Name = StringTable.GetString(531)
        Me.PrintButton.RibbonStyle = CType(EmbeddedData.ReadInt32(368), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'UserStatusItem
        '
        Me.UserStatusItem.Id = EmbeddedData.ReadInt32(372)
        Me.UserStatusItem.Name = StringTable.GetString(560)
        Me.UserStatusItem.TextAlignment = CType(EmbeddedData.ReadInt32(376), System.Drawing.StringAlignment)
        '
        'ExportButton
        '
        Me.ExportButton.Caption = StringTable.GetString(591)
        Me.ExportButton.Glyph = CType(resources.GetObject(StringTable.GetString(640)), System.Drawing.Image)
        Me.ExportButton.Id = EmbeddedData.ReadInt32(380)
        Me.ExportButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(681)), System.Drawing.Image)
        Me.ExportButton.Name = StringTable.GetString(732)
        Me.ExportButton.RibbonStyle = CType(EmbeddedData.ReadInt32(384), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = StringTable.GetString(761)
        Me.RefreshButton.Glyph = CType(resources.GetObject(StringTable.GetString(804)), System.Drawing.Image)
        Me.RefreshButton.Id = EmbeddedData.ReadInt32(388)
        Me.RefreshButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(845)), System.Drawing.Image)
        Me.RefreshButton.Name = StringTable.GetString(896)
        Me.RefreshButton.RibbonStyle = CType(EmbeddedData.ReadInt32(392), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'SearchButton
        '
        Me.SearchButton.Caption = StringTable.GetString(925)
        Me.SearchButton.Glyph = CType(resources.GetObject(StringTable.GetString(964)), System.Drawing.Image)
        Me.SearchButton.Id = EmbeddedData.ReadInt32(396)
        Me.SearchButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(1005)), System.Drawing.Image)
        Me.SearchButton.Name = StringTable.GetString(1056)
        Me.SearchButton.RibbonStyle = CType(EmbeddedData.ReadInt32(400), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'SettingsButton
        '
        Me.SettingsButton.Caption = StringTable.GetString(1085)
        Me.SettingsButton.Glyph = CType(resources.GetObject(StringTable.GetString(1168)), System.Drawing.Image)
        Me.SettingsButton.Id = EmbeddedData.ReadInt32(404)
        Me.SettingsButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(1209)), System.Drawing.Image)
        Me.SettingsButton.Name = StringTable.GetString(1260)
        Me.SettingsButton.RibbonStyle = CType(EmbeddedData.ReadInt32(408), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'ExitButton
        '
        Me.ExitButton.Caption = StringTable.GetString(1289)
        Me.ExitButton.Glyph = CType(resources.GetObject(StringTable.GetString(1368)), System.Drawing.Image)
        Me.ExitButton.Id = EmbeddedData.ReadInt32(412)
        Me.ExitButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(1409)), System.Drawing.Image)
        Me.ExitButton.Name = StringTable.GetString(1460)
        Me.ExitButton.RibbonStyle = CType(EmbeddedData.ReadInt32(416), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'HomePage
        '
        Me.HomePage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.HomeGroup, Me.FileGroup, Me.ViewGroup, Me.ReportGroup})
        Me.HomePage.Name = StringTable.GetString(1489)
        Me.HomePage.Text = StringTable.GetString(1512)
        '
        'HomeGroup
        '
        Me.HomeGroup.ItemLinks.Add(Me.NewItemButton)
        Me.HomeGroup.Name = StringTable.GetString(1569)
        Me.HomeGroup.Text = StringTable.GetString(1602)
        '
        'FileGroup
        '
        Me.FileGroup.ItemLinks.Add(Me.ExportButton)
        Me.FileGroup.ItemLinks.Add(Me.RefreshButton)
        Me.FileGroup.Name = StringTable.GetString(1639)
        Me.FileGroup.Text = StringTable.GetString(1672)
        '
        'ViewGroup
        '
        Me.ViewGroup.ItemLinks.Add(Me.SearchButton)
        Me.ViewGroup.ItemLinks.Add(Me.SettingsButton)
        Me.ViewGroup.ItemLinks.Add(Me.ExitButton)
        Me.ViewGroup.Name = StringTable.GetString(1729)
        Me.ViewGroup.Text = StringTable.GetString(1762)
        '
        'ReportGroup
        '
        Me.ReportGroup.ItemLinks.Add(Me.PrintButton)
        Me.ReportGroup.Name = StringTable.GetString(1823)
        Me.ReportGroup.Text = StringTable.GetString(1856)
        '
        'ToolsPage
        '
        Me.ToolsPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ToolsGroup, Me.HelpGroup})
        Me.ToolsPage.Name = StringTable.GetString(1913)
        Me.ToolsPage.Text = StringTable.GetString(1936)
        '
        'ToolsGroup
        '
        Me.ToolsGroup.ItemLinks.Add(Me.SaveButton)
        Me.ToolsGroup.Name = StringTable.GetString(1969)
        Me.ToolsGroup.Text = StringTable.GetString(2002)
        '
        'StatusBar
        '
        Me.StatusBar.ItemLinks.Add(Me.UserStatusItem)
        Me.StatusBar.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(452), EmbeddedData.ReadInt32(456))
        Me.StatusBar.Name = StringTable.GetString(2037)
        Me.StatusBar.Ribbon = Me.MainRibbon
        Me.StatusBar.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(460), EmbeddedData.ReadInt32(464))
        '
        'MdiManager
        '
        Me.MdiManager.ClosePageButtonShowMode = CType(EmbeddedData.ReadInt32(468), DevExpress.XtraTab.ClosePageButtonShowMode)
        Me.MdiManager.MdiParent = Me
        '
        'HelpGroup
        '
        Me.HelpGroup.ItemLinks.Add(Me.AboutButton)
        Me.HelpGroup.ItemLinks.Add(Me.LogoutButton)
        Me.HelpGroup.Name = StringTable.GetString(2070)
        Me.HelpGroup.Text = StringTable.GetString(2103)
        '
        'AboutButton
        '
        Me.AboutButton.Caption = StringTable.GetString(2146)
        Me.AboutButton.Enabled = EmbeddedData.ReadInt32(472) <> 0
        Me.AboutButton.Glyph = CType(resources.GetObject(StringTable.GetString(2185)), System.Drawing.Image)
        Me.AboutButton.Id = EmbeddedData.ReadInt32(476)
        Me.AboutButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(2226)), System.Drawing.Image)
        Me.AboutButton.Name = StringTable.GetString(2277)
        Me.AboutButton.RibbonStyle = CType(EmbeddedData.ReadInt32(480), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'LogoutButton
        '
        Me.LogoutButton.Caption = StringTable.GetString(2306)
        Me.LogoutButton.Enabled = EmbeddedData.ReadInt32(484) <> 0
        Me.LogoutButton.Glyph = CType(resources.GetObject(StringTable.GetString(2345)), System.Drawing.Image)
        Me.LogoutButton.Id = EmbeddedData.ReadInt32(488)
        Me.LogoutButton.LargeGlyph = CType(resources.GetObject(StringTable.GetString(2388)), System.Drawing.Image)
        Me.LogoutButton.Name = StringTable.GetString(2441)
        Me.LogoutButton.RibbonStyle = CType(EmbeddedData.ReadInt32(492), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(EmbeddedData.ReadInt32(496), EmbeddedData.ReadInt32(500))
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainRibbon)
        Me.Icon = CType(resources.GetObject(StringTable.GetString(2472)), System.Drawing.Icon)
        Me.IsMdiContainer = EmbeddedData.ReadInt32(504) <> 0
        Me.Name = StringTable.GetString(2493)
        Me.Text = StringTable.GetString(2508)
        Me.WindowState = CType(EmbeddedData.ReadInt32(508), System.Windows.Forms.FormWindowState)
        CType(Me.MainRibbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MdiManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(EmbeddedData.ReadInt32(512) <> 0)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MainRibbon As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents NewItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HomePage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents HomeGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ToolsPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents MdiManager As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolsGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UserStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SettingsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FileGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ViewGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ReportGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents AboutButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LogoutButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
