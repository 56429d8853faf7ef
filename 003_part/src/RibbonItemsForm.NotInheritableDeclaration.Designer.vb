Partial Public NotInheritable Class RibbonItemsForm
    Inherits DevExpress.XtraEditors.XtraForm

End Class
