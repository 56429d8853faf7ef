Partial Public NotInheritable Class EditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

End Class
