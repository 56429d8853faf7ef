' Declares, for a sealed DevExpress XtraForm, the buttons, labels, lookup editors, text editors,
' check editors, group panels and tab pages held by this part of the class. Each is a Friend
' WithEvents field, so any method in the class with a Handles clause naming it is wired to
' whichever control the field currently references, and other code in the same assembly can reach
' the control directly.
Partial Public NotInheritable Class BulkDeleteForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A WithEvents field is Nothing until assigned. Assigning a new control moves Handles-clause
    ''' handlers from the old control to the new one, but handlers added with AddHandler stay on the
    ''' old control.
    ''' </summary>
    Friend WithEvents RecapSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarcodeLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit lists rows from its Properties.DataSource and exposes the chosen row's value
    ''' member through EditValue, which stays empty while no row is selected.
    ''' </summary>
    Friend WithEvents OptionsLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OrderSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' An XtraTabPage only appears once it is in an XtraTabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents CustomerTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RecapGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarcodeSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OrderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarcodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Field6Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Field6Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarcodeClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Field3Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OrderStatusCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConfirmClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FieldInfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Field5Label As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' AdminLookup2 and AdminLookup are separate controls with separate events, so a handler meant
    ''' for both must name each in its Handles clause.
    ''' </summary>
    Friend WithEvents AdminLookup2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ToolsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CustomerSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServiceTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FeeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToolButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Field3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Field4Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field5Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Field2Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field4Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Field1Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AdminLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A TextEdit keeps its value as an Object in EditValue, so code that needs a number from this
    ''' editor has to convert the value itself.
    ''' </summary>
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AdminLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OfficeCodeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NoticeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AdminGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToolButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FeeSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AdminSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FormatGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BannerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EncodingLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AdminLookup As DevExpress.XtraEditors.LookUpEdit

End Class
