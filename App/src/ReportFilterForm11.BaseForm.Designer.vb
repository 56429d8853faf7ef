Partial Class ReportFilterForm11
    Inherits DevExpress.XtraEditors.XtraForm

End Class
