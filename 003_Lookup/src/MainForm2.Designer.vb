Partial Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents FileMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FilterComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
