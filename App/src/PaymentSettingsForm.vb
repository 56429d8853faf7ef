' Declares a designer-generated form based on the DevExpress XtraForm, holding its buttons, text
' and spin editors, labels, group boxes, a combo box and a tab page as event-bound fields, next to
' a few private state fields. The constructor calls InitializeComponent, and Dispose releases the
' designer's component container before handing off to the base form. Some state fields get their
' values at construction: a string from CallerVerifier, a new ColumnLists and two empty lists. The
' rest start at their type defaults.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class PaymentSettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' In Visual Basic, the field initializers below run before this body. So the state fields
    ''' already hold their starting values when InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not for finalization. The Nothing
        ' check covers a form whose component container was never assigned.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs in both cases, so the base form releases its own handle and child controls
        ' even when _components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses. Assigning
    ''' a different control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TextEdit37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _seventhTabLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit38 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextEdit35 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit40 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextEdit41 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit42 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _ninthTabLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _ninthTabLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit36 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _ninthTabLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tenthTabLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TextEdit43 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' This is evaluated once for each form instance, during construction. The fixed integer
    ''' argument is passed unchanged to CallerVerifier.GetString2, and the result is stored as
    ''' given.
    ''' </summary>
    Private _configValue As String = CallerVerifier.GetString2(-1144329556)
    ''' <summary>
    ''' Each form gets its own new ColumnLists instance, so two open forms never share it through
    ''' this field.
    ''' </summary>
    Private _reportSource As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' This starts as an empty list rather than Nothing, so items can be added at once without a
    ''' null check. _names below is set up the same way.
    ''' </summary>
    Private _controls As List(Of Control) = New List(Of Control)
    ''' <summary>
    ''' These fields have no initializer, so they start as Nothing, 0 or False until other code
    ''' assigns them.
    ''' </summary>
    Private _selectedName As String
    Private _pendingKey As String
    Private _currentCode As String
    Private _selectedIndex As Integer
    Private _names As List(Of String) = New List(Of String)
    Private _counter As Integer
    Private _isLoading As Boolean
End Class
