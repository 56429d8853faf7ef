Partial Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhoneEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button38 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupBox7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhoneEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button40 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit29 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button41 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupBox8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Button43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VatLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Button44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SlipNumberText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button46 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button47 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button48 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxNumberText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Text04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button49 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton56 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button50 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button51 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Text06 As DevExpress.XtraEditors.TextEdit
#End Region

    Friend WithEvents ContactGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LastDateBox As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Text2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text4Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text5Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text6Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text7Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text8Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text9Edit As DevExpress.XtraEditors.TextEdit
End Class
