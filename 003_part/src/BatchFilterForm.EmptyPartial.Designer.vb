Partial Public NotInheritable Class BatchFilterForm
    Inherits DevExpress.XtraEditors.XtraForm

End Class
