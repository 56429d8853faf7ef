Partial Public NotInheritable Class MainForm4
    Inherits DevExpress.XtraEditors.XtraForm

End Class
