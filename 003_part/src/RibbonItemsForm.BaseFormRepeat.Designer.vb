Partial Class RibbonItemsForm
    Inherits DevExpress.XtraEditors.XtraForm

End Class
