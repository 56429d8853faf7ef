<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ContactEditForm
	Inherits DevExpress.XtraEditors.XtraForm


	''' <summary>
	''' Holds the components that are not controls, so that Dispose can release them together.
	''' </summary>
	Private _components As System.ComponentModel.IContainer
	''' <summary>
	''' WithEvents lets handlers attach through Handles clauses. Assigning a new control to one of
	''' these fields moves those handlers to it.
	''' </summary>
	Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _codeTextBox As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _pathTextBox As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _nameTextBox As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _emailLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _categoryLookUp As DevExpress.XtraEditors.LookUpEdit
	Friend WithEvents _phoneTextBox As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _addressLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _addressMemo As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
	Friend WithEvents _generalTab As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents _advancedTab As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
	Friend WithEvents _memoEdit2 As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents _labelControl8 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _emailTextBox As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraTextBox As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _memoEdit3 As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents _memoEdit4 As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _simpleButton2 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _simpleButton3 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _simpleButton4 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _simpleButton5 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _idLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _simpleButton6 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents _detailsTab As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents _historyTab As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents _historyMemo As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents _commentMemo As DevExpress.XtraEditors.MemoEdit

	Private OrderId As Integer
	Private _currentTitle As String
	Private _firstRecordId As Integer
	Private ProfileId As Integer
	Private TerminalConfig As PaymentGateway2.PosSettings2


	''' <summary>
	''' The order number is optional; leaving it out gives 0.
	''' </summary>
	Sub New(Optional ByVal orderIdValue As Integer = 0)
		MyBase.New()
		InitializeComponent()
		' OrderId is set only after InitializeComponent has returned, so anything that runs during
		' control setup still sees 0. A form built with no argument keeps 0.
		Me.OrderId = orderIdValue
	End Sub

	''' <summary>
	''' The debugger steps over this method instead of stopping in it.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Only release the container's components on an explicit Dispose call. During
		' finalization, other managed objects may already have been finalized. _components stays
		' Nothing if nothing was ever added to it.
		If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
		' The base call runs in both cases, so the form's own window handle and child controls are
		' still released.
		MyBase.Dispose(disposing)
	End Sub

End Class
