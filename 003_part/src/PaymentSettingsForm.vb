<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class PaymentSettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Instance field initializers run before this body, so _configValue, _reportSource, _controls
    ''' and _names exist before InitializeComponent. Form controls are Nothing until
    ''' InitializeComponent returns, and code must not reach them earlier.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when called through Dispose, not from the
        ' finalizer. _components stays Nothing when the form holds no container-tracked
        ' components, so the guard also prevents a null dereference.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call must run on both paths, so that the form's own handle and child controls
        ' are released even when there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents GetSimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetSimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetLabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetTextEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetTextEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetGroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetTextEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetTextEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetSimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetXtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetGroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetTextEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ninthTabTextBox3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetGroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetSimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetSimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetLabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetTextEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetTextEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelControl28 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This is the only combo box on the form, and it sits in the tenth group with the same field
    ''' layout as the sixth and seventh groups.
    ''' </summary>
    Friend WithEvents _tenthTabComboBox As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' This is read once per form instance while the instance is built, before any control exists.
    ''' </summary>
    Private _configValue As String = CallerVerifier.GetString2(-1144329556)
    ''' <summary>
    ''' Each form gets its own instance, so nothing here is shared between open settings windows.
    ''' </summary>
    Private _reportSource As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' These start as empty lists rather than Nothing, so they can be enumerated or added to
    ''' without a null check.
    ''' </summary>
    Private _controls As List(Of Control) = New List(Of Control)
    ''' <summary>
    ''' _selectedName, _pendingKey and _currentCode start as Nothing, not as empty strings. A
    ''' comparison must allow for that until they are assigned.
    ''' </summary>
    Private _selectedName As String
    Private _pendingKey As String
    Private _currentCode As String
    ''' <summary>
    ''' _selectedIndex and _counter start at 0 and _isLoading starts False until code sets them.
    ''' </summary>
    Private _selectedIndex As Integer
    Private _names As List(Of String) = New List(Of String)
    Private _counter As Integer
    Private _isLoading As Boolean
End Class
