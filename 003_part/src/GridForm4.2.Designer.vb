Partial Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager

    Friend WithEvents _mainToolbar As DevExpress.XtraBars.Bar

    Friend WithEvents _secondaryToolbar As DevExpress.XtraBars.Bar

    Friend WithEvents _dockTop As DevExpress.XtraBars.BarDockControl

    Friend WithEvents _dockBottom As DevExpress.XtraBars.BarDockControl

    Friend WithEvents _dockLeft As DevExpress.XtraBars.BarDockControl

    Friend WithEvents _dockRight As DevExpress.XtraBars.BarDockControl

    Friend WithEvents _itemCheckFirst As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents _itemButtonFirst As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemCheckSecond As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents _itemButtonSecond As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemButtonThird As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemCheckThird As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents _staticItemFirst As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents _staticItemSecond As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents _staticItemThird As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents _staticItemFourth As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents _grid As DevExpress.XtraGrid.GridControl

    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents _itemButtonFourth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemButtonFifth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _contextMenu As ContextMenuStrip

    Friend WithEvents _menuItemFirst As ToolStripMenuItem

    Friend WithEvents _menuItemSecond As ToolStripMenuItem

    Friend WithEvents _menuItemThird As ToolStripMenuItem

    Friend WithEvents _menuItemFourth As ToolStripMenuItem

    Friend WithEvents _menuItemFifth As ToolStripMenuItem

    Friend WithEvents _menuSeparatorOne As ToolStripSeparator

    Friend WithEvents _itemButtonSixth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _menuSeparatorTwo As ToolStripSeparator

    Friend WithEvents _menuItemSixth As ToolStripMenuItem

    Friend WithEvents _itemButtonSeventh As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _menuItemSeventh As ToolStripMenuItem

    Friend WithEvents _menuSeparatorThree As ToolStripSeparator

    Friend WithEvents _menuItemEighth As ToolStripMenuItem

    Friend WithEvents _menuItemNinth As ToolStripMenuItem

    Friend WithEvents _menuItemTenth As ToolStripMenuItem

    Friend WithEvents _menuItemEleventh As ToolStripMenuItem

    Friend WithEvents _menuItemTwelfth As ToolStripMenuItem

    Friend WithEvents _menuItemThirteenth As ToolStripMenuItem

    Friend WithEvents _menuItemFourteenth As ToolStripMenuItem

    Friend WithEvents _menuItemFifteenth As ToolStripMenuItem

    Friend WithEvents _menuItemSixteenth As ToolStripMenuItem

    Friend WithEvents _itemCheckFourth As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents _itemButtonEighth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _subItemMain As DevExpress.XtraBars.BarSubItem

    Friend WithEvents _itemButtonNinth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemButtonTenth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemButtonEleventh As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemButtonTwelfth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _itemButtonThirteenth As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents _addItem As DevExpress.XtraBars.BarButtonItem
End Class
