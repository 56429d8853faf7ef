Partial Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager

    Friend WithEvents GetMainBar As DevExpress.XtraBars.Bar

    Friend WithEvents GetSecondBar As DevExpress.XtraBars.Bar

    Friend WithEvents GetTopDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents GetBottomDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents GetLeftDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents GetRightDock As DevExpress.XtraBars.BarDockControl

    Friend WithEvents GetAutoCheckItem As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents GetPrintButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetViewCheckItem As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents GetUnsortButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetFilterButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemCheckThird As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents GetInfoStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents GetStatusStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents GetCountStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents GetTimeStatic As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents _grid As DevExpress.XtraGrid.GridControl

    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents GetCloseButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetHelpButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetGridMenu As ContextMenuStrip

    Friend WithEvents GetEditMenuItem As ToolStripMenuItem

    Friend WithEvents GetCloseMenuItem As ToolStripMenuItem

    Friend WithEvents GetOpenMenuItem As ToolStripMenuItem

    Friend WithEvents GetDeleteMenuItem As ToolStripMenuItem

    Friend WithEvents GetCopyMenuItem As ToolStripMenuItem

    Friend WithEvents GetFirstSeparator As ToolStripSeparator

    Friend WithEvents GetEditItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetSecondSeparator As ToolStripSeparator

    Friend WithEvents GetGroupByMenuItem As ToolStripMenuItem

    Friend WithEvents GetAddItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetUndoMenuItem As ToolStripMenuItem

    Friend WithEvents GetThirdSeparator As ToolStripSeparator

    Friend WithEvents GetSortMenuItem As ToolStripMenuItem

    Friend WithEvents GetFilterMenuItem As ToolStripMenuItem

    Friend WithEvents GetSummaryMenuItem As ToolStripMenuItem

    Friend WithEvents GetGroupMenuItem As ToolStripMenuItem

    Friend WithEvents GetColumnsMenuItem As ToolStripMenuItem

    Friend WithEvents GetSelectAllMenuItem As ToolStripMenuItem

    Friend WithEvents GetResetMenuItem As ToolStripMenuItem

    Friend WithEvents GetShowMenuItem As ToolStripMenuItem

    Friend WithEvents GetFooterMenuItem As ToolStripMenuItem

    Friend WithEvents _itemCheckFourth As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents GetDeleteItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetMenuSubItem As DevExpress.XtraBars.BarSubItem

    Friend WithEvents GetRefreshItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetPrintItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetRefreshButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetPasteButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetExportButton As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents GetAddButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetSortDescButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetHintStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetDetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetQuickFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
