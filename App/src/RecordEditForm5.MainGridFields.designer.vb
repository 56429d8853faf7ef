Partial Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SearchEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ListView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BasicView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents ExportMenuItem As ToolStripMenuItem
    Friend WithEvents PrintMenuItem As ToolStripMenuItem
    Friend WithEvents SaveMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorOne As ToolStripSeparator
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorTwo As ToolStripSeparator
    Friend WithEvents CloseMenuItem As ToolStripMenuItem
    Friend WithEvents SubItem01 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents NewItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton112 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TitleLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AmountTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReportItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorThree As ToolStripSeparator
    Friend WithEvents MenuItem082 As ToolStripMenuItem
    Friend WithEvents ExitMenuItem As ToolStripMenuItem
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RemarkTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RemarkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConfirmItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItemButton As DevExpress.XtraBars.BarButtonItem

End Class
