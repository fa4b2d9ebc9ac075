Partial Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PageColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TitleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FilterPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents EditMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
