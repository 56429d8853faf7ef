Partial Class MainForm3
    Inherits DevExpress.XtraEditors.XtraForm

End Class
