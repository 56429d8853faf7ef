' Designer half of a DevExpress form whose constructor builds its controls through
' InitializeComponent, and whose Dispose releases the component container before the base form
' cleans up.
Imports DevExpress.XtraEditors.Repository

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BalanceComparisonForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


    Private _highlightEditor As RepositoryItemTextEdit
    Private _startFilter As String
    Private _endFilter As String
    Private _queryText As String
    Private _textValueFour As String

    Private _currentRecord As PaymentGateway2.AccountingSummary
    Private _totalWeight As Decimal
    Private _currentRow As DataRow
    Private _matchedRow As DataRow

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not from a finalizer, and is
        ' skipped when it is Nothing.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
