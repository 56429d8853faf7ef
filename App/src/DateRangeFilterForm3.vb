' Designer-generated part of a DevExpress XtraForm that declares the form's editors, buttons,
' labels, group and tab controls, plus private DataTable and string fields. The constructor calls
' InitializeComponent to build the controls. Dispose releases the designer's component container
' before handing off to the base form.
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.LookAndFeel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DateRangeFilterForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) releases the container, and only if one
        ' was created, so a finalizer pass never touches other managed objects.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's own controls and
        ' window handle are still released when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to a
    ''' field moves the bound handlers to that instance.
    ''' </summary>
    Friend WithEvents DateEdit_Date_Start As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButton_Where_Search_Advanced_Filter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit_Where_Search_For As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton_Where_Search_Clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl_Where_Search_Num_Docs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEdit_Where_Research_In As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents GroupControl_Related_Documents As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabControl_Related_Documents As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage_Related_Documents_Text As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoEdit_Related_Documents_Show As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SimpleButton_Related_Docs_Start_Search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit_Related_Docs_Search_For As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl_Related_Doc_Search_For As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEdit_Related_Doc_Search_Option As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl_Related_Doc_Search_When_Type As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEdit_Related_Doc_When_Types As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SimpleButton_Related_Docs_Clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl_Related_Doc_Search_Status As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEdit_Related_Doc_Search_Status As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl_Related_Doc_Search_Area As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEdit_Related_Doc_Search_Area As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents GroupControl_2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton_Employee_Docs_Start As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit_Employee_Docs_Search_For As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl_Employee_Docs_For As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton_Employee_Docs_Clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit_Employee_Docs_Filter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl_Employee_Docs_Filter As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Declared as CheckEdit despite the RadioButton prefix, so code reads its state through the
    ''' CheckEdit API.
    ''' </summary>
    Friend WithEvents RadioButton_Employee_Docs_All As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioButton_Option_Search_Docs_Of As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEdit_Employee_Docs_Residuals As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl_Employee_Docs_Res_This As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit_Employee_Docs_Option As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' One Dim declares both fields as Integer, and each starts at 0 until assigned.
    ''' </summary>
    Dim _firstListItemCount, _pageSize As Integer
    ''' <summary>
    ''' These DataTable fields start as Nothing, and member access on one before it is assigned
    ''' throws NullReferenceException.
    ''' </summary>
    Dim HeaderTable As DataTable
    Dim ItemTable As DataTable
    Dim ItemDetailTable As DataTable
    Dim SummaryTable As DataTable
    Dim LinkTable As DataTable
    Dim RecordTable As DataTable
    Dim dt_frmt_pdc_account As DataTable
    Dim dt_trans_type As DataTable
    Dim dt_trans_macrotype As DataTable
    Dim dt_trans_terminals As DataTable
    Dim dt_trans_visual As DataTable
    Dim dt_trans_to As DataTable
    Dim dt_trans_transactions As DataTable
    Dim dt_trans_transactions_items As DataTable
    Dim dt_trans_transactions_items_costs_revenues As DataTable
    Dim filter_search_employee_val As String
    ''' <summary>
    ''' The initializer runs each time an instance is created, before the body of New calls
    ''' InitializeComponent, so the value is already set when the controls are built.
    ''' </summary>
    Dim filter_search_employee_field As String = CallerVerifier.GetString2(-1144028248)
    ''' <summary>
    ''' This field starts as String.Empty, while p_where_search_viewFilter and
    ''' filter_search_employee_val start as Nothing, so code that tests these strings must treat
    ''' empty and Nothing separately.
    ''' </summary>
    Dim p_where_search_viewText As String = String.Empty
    Dim p_where_search_viewFilter As String

    Public Sub New()
        ' Controls exist only after this call, so any setup in New that touches them must come
        ' after it.
        Call InitializeComponent()
    End Sub

End Class
