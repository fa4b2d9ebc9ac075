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

    Friend WithEvents _gridControl As DevExpress.XtraGrid.GridControl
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
    Friend WithEvents _contextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _scanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _fetchBrNoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _sendScanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _showScanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _gridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _reportListOptionsCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _gridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _selectAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fetchBrNoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sendScanButton As DevExpress.XtraEditors.SimpleButton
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
    Friend WithEvents _showBrowserButton As DevExpress.XtraEditors.SimpleButton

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
            _components.Dispose()
        End If
        ' The base form is always disposed, whatever the branch above did.
        MyBase.Dispose(disposing)
    End Sub

End Class
