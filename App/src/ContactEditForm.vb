' Form that keeps an optional order id, set at construction once its controls are built, and on
' disposal releases its component container before the base form.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ContactEditForm
	Inherits DevExpress.XtraEditors.XtraForm


	Private _components As System.ComponentModel.IContainer

	Private OrderId As Integer
	Private _currentTitle As String
	Private _firstRecordId As Integer
	Private ProfileId As Integer
	Private TerminalConfig As PaymentGateway2.PosSettings2


	Sub New(Optional ByVal orderIdValue As Integer = 0)
		MyBase.New()
		InitializeComponent()
		Me.OrderId = orderIdValue
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' This is skipped during finalization or when no container exists.
		If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
		MyBase.Dispose(disposing)
	End Sub

End Class
