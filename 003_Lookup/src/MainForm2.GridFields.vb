' Declares the form's controls as Friend fields shared by every part of the MainForm2 partial
' class: a DevExpress grid with its view and fifteen columns, a filter group, start and end date
' editors, an apply button, a status label and a Windows Forms context menu with one item and a
' separator.
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets methods in this class subscribe through Handles clauses, and reassigning
    ''' such a field moves those subscriptions to the new object.
    ''' </summary>
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As GridView
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Without WithEvents, no Handles clause can bind to this editor's events, so any handler for
    ''' it has to be attached with AddHandler.
    ''' </summary>
    Friend StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DataColumn01 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn02 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn03 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn04 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn05 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn06 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn07 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn08 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn09 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GridMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridMenuSeparator As System.Windows.Forms.ToolStripSeparator
End Class
