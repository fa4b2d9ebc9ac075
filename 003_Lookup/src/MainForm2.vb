Imports System.Threading
Imports DevExpress.XtraBars
Imports System.Runtime.InteropServices
Imports DevExpress.Utils
Imports DevExpress.XtraPdfViewer

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class MainForm2
Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._reportGroup = New DevExpress.XtraEditors.GroupControl()
        Me._startDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._endDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._reportListOptionsCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._saveButton = New DevExpress.XtraEditors.SimpleButton()
        Me._selectAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fetchBrNoButton = New DevExpress.XtraEditors.SimpleButton()
        Me._sendScanButton = New DevExpress.XtraEditors.SimpleButton()
        Me._showBrowserButton = New DevExpress.XtraEditors.SimpleButton()
        Me._sendDatePanel = New DevExpress.XtraEditors.PanelControl()
        Me._sendDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me._sendStartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._sendEndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._gridControl = New DevExpress.XtraGrid.GridControl()
        Me._reportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._gridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._gridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._gridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._gridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._gridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._gridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._gridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._contextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._openReportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me._fetchBrNoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._sendScanMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me._deleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._secondGroup = New DevExpress.XtraEditors.GroupControl()
        Me._webBrowser = New System.Windows.Forms.WebBrowser()
        Me._visitedAddressLabel = New DevExpress.XtraEditors.LabelControl()
        Me._screenCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me._reportNoLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me._gridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._reportGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._reportListOptionsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._reportGroup.SuspendLayout()
        Me._sendDatePanel.SuspendLayout()
        Me._secondGroup.SuspendLayout()
        Me._contextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        '_reportGroup
        '
        Me._reportGroup.Controls.Add(Me._startDateEdit)
        Me._reportGroup.Controls.Add(Me._endDateEdit)
        Me._reportGroup.Controls.Add(Me._reportListOptionsCombo)
        Me._reportGroup.Controls.Add(Me._sendDatePanel)
        Me._reportGroup.Controls.Add(Me._saveButton)
        Me._reportGroup.Controls.Add(Me._selectAllButton)
        Me._reportGroup.Controls.Add(Me._fetchBrNoButton)
        Me._reportGroup.Controls.Add(Me._sendScanButton)
        Me._reportGroup.Controls.Add(Me._showBrowserButton)
        Me._reportGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me._reportGroup.Size = New System.Drawing.Size(1000, 90)
        Me._startDateEdit.Location = New System.Drawing.Point(10, 20)
        Me._startDateEdit.Size = New System.Drawing.Size(130, 20)
        Me._endDateEdit.Location = New System.Drawing.Point(150, 20)
        Me._endDateEdit.Size = New System.Drawing.Size(130, 20)
        Me._reportListOptionsCombo.Location = New System.Drawing.Point(290, 20)
        Me._reportListOptionsCombo.Properties.Items.AddRange(New Object() {"", "", "", "", "", ""})
        Me._reportListOptionsCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me._reportListOptionsCombo.Size = New System.Drawing.Size(160, 20)
        Me._saveButton.Location = New System.Drawing.Point(10, 55)
        Me._saveButton.Size = New System.Drawing.Size(90, 28)
        Me._selectAllButton.Location = New System.Drawing.Point(110, 55)
        Me._selectAllButton.Size = New System.Drawing.Size(90, 28)
        Me._fetchBrNoButton.Location = New System.Drawing.Point(210, 55)
        Me._fetchBrNoButton.Size = New System.Drawing.Size(90, 28)
        Me._sendScanButton.Location = New System.Drawing.Point(310, 55)
        Me._sendScanButton.Size = New System.Drawing.Size(90, 28)
        Me._showBrowserButton.Location = New System.Drawing.Point(410, 55)
        Me._showBrowserButton.Size = New System.Drawing.Size(90, 28)
        Me._showBrowserButton.Text = StringTable.GetString(16824)
        Me._showBrowserButton.Visible = False
        '
        '_sendDatePanel
        '
        Me._sendDatePanel.Controls.Add(Me._sendDateLabel)
        Me._sendDatePanel.Controls.Add(Me._sendStartDateEdit)
        Me._sendDatePanel.Controls.Add(Me._sendEndDateEdit)
        Me._sendDatePanel.Location = New System.Drawing.Point(460, 15)
        Me._sendDatePanel.Size = New System.Drawing.Size(400, 30)
        Me._sendDateLabel.Location = New System.Drawing.Point(5, 8)
        Me._sendDateLabel.Size = New System.Drawing.Size(100, 15)
        Me._sendStartDateEdit.Location = New System.Drawing.Point(110, 5)
        Me._sendStartDateEdit.Size = New System.Drawing.Size(130, 20)
        Me._sendEndDateEdit.Location = New System.Drawing.Point(250, 5)
        Me._sendEndDateEdit.Size = New System.Drawing.Size(130, 20)
        '
        '_gridControl
        '
        Me._gridControl.ContextMenuStrip = Me._contextMenu
        Me._gridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me._gridControl.MainView = Me._reportGridView
        Me._gridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me._reportGridView})
        '
        '_reportGridView
        '
        Me._reportGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me._gridColumn1, Me._gridColumn2, Me._gridColumn3, Me._gridColumn4, Me._gridColumn5, Me._gridColumn6, Me._gridColumn7, Me._gridColumn8})
        Me._reportGridView.GridControl = Me._gridControl
        Me._reportGridView.OptionsSelection.MultiSelect = True
        Me._gridColumn1.FieldName = StringTable.GetString(7286)
        Me._gridColumn1.VisibleIndex = 0
        Me._gridColumn2.FieldName = StringTable.GetString(7339)
        Me._gridColumn2.VisibleIndex = 1
        Me._gridColumn3.FieldName = StringTable.GetString(7501)
        Me._gridColumn3.VisibleIndex = 2
        Me._gridColumn4.FieldName = StringTable.GetString(8060)
        Me._gridColumn4.VisibleIndex = 3
        Me._gridColumn5.FieldName = StringTable.GetString(8261)
        Me._gridColumn5.VisibleIndex = 4
        Me._gridColumn6.FieldName = StringTable.GetString(8350)
        Me._gridColumn6.VisibleIndex = 5
        Me._gridColumn7.FieldName = StringTable.GetString(8475)
        Me._gridColumn7.VisibleIndex = 6
        Me._gridColumn8.FieldName = StringTable.GetString(8786)
        Me._gridColumn8.VisibleIndex = 7
        '
        '_contextMenu
        '
        Me._contextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._openReportMenuItem, Me._separator1, Me._fetchBrNoMenuItem, Me._sendScanMenuItem, Me._separator4, Me._deleteMenuItem})
        '
        '_secondGroup
        '
        Me._secondGroup.Controls.Add(Me._webBrowser)
        Me._secondGroup.Controls.Add(Me._reportNoLabel)
        Me._secondGroup.Controls.Add(Me._screenCodeLabel)
        Me._secondGroup.Controls.Add(Me._visitedAddressLabel)
        Me._secondGroup.Dock = System.Windows.Forms.DockStyle.Right
        Me._secondGroup.Size = New System.Drawing.Size(420, 510)
        Me._secondGroup.Visible = False
        Me._webBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me._visitedAddressLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me._screenCodeLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me._reportNoLabel.Dock = System.Windows.Forms.DockStyle.Top
        '
        'MainForm2
        '
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me._gridControl)
        Me.Controls.Add(Me._secondGroup)
        Me.Controls.Add(Me._reportGroup)
        CType(Me._gridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._reportGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._reportListOptionsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me._reportGroup.ResumeLayout(False)
        Me._sendDatePanel.ResumeLayout(False)
        Me._secondGroup.ResumeLayout(False)
        Me._contextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Builds a form that shows records in a multi-select grid, filtered by a creation-date range,
    ''' a sending-date range and a list option, with a hidden right-hand panel holding a web browser
    ''' under three labels. InitializeComponent creates and lays out the controls. The constructor
    ''' then fills the date edits and the combo and only after that calls LoadData with the mode it
    ''' was given. The grid is added to Controls first and the top group last. WinForms docks the
    ''' last-added control first, so the top group and the right panel take their space before the
    ''' grid fills whatever is left.
    ''' </summary>
    Friend WithEvents _gridControl As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Multi-select is on, so several rows can be picked at once. Its eight columns show in order 0
    ''' to 7, and each column's field name comes from StringTable.
    ''' </summary>
    Friend WithEvents _reportGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _reportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _titleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _endDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _startDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _gridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Attached to the grid, so it opens on a right-click over the rows. It is built with
    ''' _components as its container, so disposing _components also disposes the menu. Its items
    ''' run: open report, separator, fetch, send scan, separator, delete.
    ''' </summary>
    Friend WithEvents _contextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _scanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _fetchBrNoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _sendScanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _showScanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _gridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Holds six items, and its text editor is disabled, so the user can only pick an item and
    ''' never type a value. The constructor's listOption is used as an index into these six items,
    ''' so 0 to 5 select one of them.
    ''' </summary>
    Friend WithEvents _reportListOptionsCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _gridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _selectAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fetchBrNoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sendScanButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Starts hidden and docks to the right edge, 420 pixels wide. The browser inside fills the
    ''' space left below the three labels, which are docked to the top.
    ''' </summary>
    Friend WithEvents _secondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _webBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents _visitedAddressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _screenCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _reportNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _gridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _refreshTimer As System.Windows.Forms.Timer
    Friend WithEvents _gridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _printListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _gridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _gridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _printReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _sendDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sendStartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _sendEndDateEdit As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Sits inside the top group at x = 460, to the right of the combo. It holds the sending-date
    ''' label and the two sending-date edits, which the constructor fills with copies of the
    ''' creation range.
    ''' </summary>
    Friend WithEvents _sendDatePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _openReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _printBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _printLargeBarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents _printSelectedButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _printSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _sampleValuesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _gridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The only top-group button whose text is set here, and it starts hidden.
    ''' </summary>
    Friend WithEvents _showBrowserButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Set by the constructor after InitializeComponent has run, and holds the same value that is
    ''' passed to the first LoadData call.
    ''' </summary>
    Private _mode As LoadMode
    ''' <summary>
    ''' Field initializers run before the constructor body, so this value is already in place when
    ''' InitializeComponent runs. CType to an enum does not check that the integer matches a defined
    ''' member.
    ''' </summary>
    Private _currentItem As ViewMode.Editing = CType(EmbeddedData.ReadInt32(6484), ViewMode.Editing)
    Private _currentRecord As ExportHelper.ExportRow
    Private _currentMode As ExportHelper.ExportFormat

    ''' <summary>
    ''' The mode is kept in _mode and also passed straight to the first load. The optional
    ''' listOption picks the initial list choice.
    ''' </summary>
    Public Sub New(mode As LoadMode, Optional listOption As Integer = 0)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _mode = mode
        ' The start date is moved from the current time by an interval and an amount that are both
        ' read at construction. The end date is set to the current time. Both are taken from Now
        ' at slightly different moments, so they can differ by a few ticks.
        _startDateEdit.EditValue = DateAdd(CType(EmbeddedData.ReadInt32(6488), DateInterval), EmbeddedData.ReadDouble(6492), Now)
        _endDateEdit.EditValue = Now
        ' The sending-date range starts as a copy of the creation range. The copy must come after
        ' the two lines above, or it takes the designer's default values.
        _sendStartDateEdit.EditValue = _startDateEdit.EditValue
        _sendEndDateEdit.EditValue = _endDateEdit.EditValue
        ' The text is cleared before the index is set, so no typed text is left over beside the
        ' chosen item. The listOption argument must be a valid index into the combo's items, and 0
        ' picks the first item.
        _reportListOptionsCombo.Text = ""
        ' Setting the index after the text has been cleared leaves the chosen item as the combo's
        ' only content.
        _reportListOptionsCombo.SelectedIndex = listOption
        ' This runs last, so anything LoadData reads from the date edits or the combo already
        ' holds the opening values. Moving it earlier would load with unset filters.
        LoadData(_mode)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components is only created when the designer adds non-control components, so it can be
        ' Nothing. It is disposed only on an explicit Dispose, not from finalization.
        If disposing AndAlso _components IsNot Nothing Then
            ' InitializeComponent creates _components on its first line, so a form built through
            ' the constructor always has one. _components owns the context menu, so this call
            ' frees the menu along with it.
            _components.Dispose()
        End If
        ' The base form is always disposed, whatever the branch above did.
        MyBase.Dispose(disposing)
    End Sub

End Class
