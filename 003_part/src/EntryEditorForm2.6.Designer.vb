Partial Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
    Friend WithEvents CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit43 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button38 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupBox7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetVatLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button40 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit15 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button41 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit16 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit47 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit17 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupBox8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Button43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetDeliveryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Button44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit19 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit48 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button46 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button47 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button48 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit49 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button49 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton56 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button50 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button51 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit52 As DevExpress.XtraEditors.TextEdit
#End Region

End Class
