Partial Class RibbonItemsForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _commandBarItem As DevExpress.Snap.Extensions.UI.CommandBarItem
    Friend WithEvents _clipboardGroup As DevExpress.XtraBars.BarButtonGroup
End Class
