Partial Public NotInheritable Class MainForm16
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ConfirmMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
