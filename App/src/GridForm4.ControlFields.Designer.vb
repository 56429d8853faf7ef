Partial Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainBar As DevExpress.XtraBars.Bar

    Friend WithEvents SecondBar As DevExpress.XtraBars.Bar

    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents AutoCheckItem As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents ExportButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents ViewCheckItem As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents AddButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemCheckThird As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents InfoStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents HintStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents CountStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents TimeStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents _grid As DevExpress.XtraGrid.GridControl

    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents SortAscButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SortDescButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GridMenu As ContextMenuStrip

    Friend WithEvents EditMenuItem As ToolStripMenuItem

    Friend WithEvents CloseMenuItem As ToolStripMenuItem

    Friend WithEvents OpenMenuItem As ToolStripMenuItem

    Friend WithEvents DetailMenuItem As ToolStripMenuItem

    Friend WithEvents ViewMenuItem As ToolStripMenuItem

    Friend WithEvents FirstSeparator As ToolStripSeparator

    Friend WithEvents UnsortButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SecondSeparator As ToolStripSeparator

    Friend WithEvents GroupByMenuItem As ToolStripMenuItem

    Friend WithEvents FilterButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents UndoMenuItem As ToolStripMenuItem

    Friend WithEvents ThirdSeparator As ToolStripSeparator

    Friend WithEvents SortMenuItem As ToolStripMenuItem

    Friend WithEvents QuickFilterMenuItem As ToolStripMenuItem

    Friend WithEvents FilterMenuItem As ToolStripMenuItem

    Friend WithEvents SummaryMenuItem As ToolStripMenuItem

    Friend WithEvents GroupMenuItem As ToolStripMenuItem

    Friend WithEvents ColumnsMenuItem As ToolStripMenuItem

    Friend WithEvents SelectAllMenuItem As ToolStripMenuItem

    Friend WithEvents ResetMenuItem As ToolStripMenuItem

    Friend WithEvents ShowMenuItem As ToolStripMenuItem

    Friend WithEvents _itemCheckFourth As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents MenuSubItem As DevExpress.XtraBars.BarSubItem

    Friend WithEvents HelpButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents PreviewButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents PasteButton As DevExpress.XtraBars.BarButtonItem
End Class
