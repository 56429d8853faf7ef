Partial Public NotInheritable Class SpreadsheetRibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

End Class
