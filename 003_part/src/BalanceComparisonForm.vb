Imports DevExpress.XtraEditors.Repository

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BalanceComparisonForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents. Reassigning one of these fields detaches the
    ''' Handles-clause handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents _groupPrimary As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpPrimary As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelPrimary As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpSecondary As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelSecondary As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonPrimary As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupGridOne As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControlOne As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewOne As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupGridTwo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControlTwo As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewTwo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupGridThree As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControlThree As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewThree As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupGridFour As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControlFour As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewFour As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _buttonOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonFour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelSix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelSeven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditThree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditFour As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditFive As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditSix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditSeven As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditEight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelNine As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelTen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditNine As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditTen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditEleven As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelEleven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditTwelve As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditThirteen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditFourteen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditFifteen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _buttonFive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupGridFive As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControlFive As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewFive As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _buttonSix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonSeven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonEight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonNine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonTen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonEleven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonTwelve As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonThirteen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonFourteen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonFifteen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonSixteen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonSeventeen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonEighteen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _winLabelOne As System.Windows.Forms.Label
    Friend WithEvents _winLabelTwo As System.Windows.Forms.Label
    Friend WithEvents _dateEditOne As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateEditTwo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _lookUpTertiary As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelTwelve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelThirteen As DevExpress.XtraEditors.LabelControl

    Private _highlightEditor As RepositoryItemTextEdit
    Private _endFilter As String
    Private _queryText As String
    Private _textValueFour As String

    Private _currentRecord As PaymentGateway2.AccountingSummary
    ''' <summary>
    ''' Starts at zero until assigned. Decimal keeps amounts exact without floating-point rounding.
    ''' </summary>
    Private _totalWeight As Decimal
    ''' <summary>
    ''' Both rows are Nothing until assigned, so code reading them must check for Nothing first.
    ''' </summary>
    Private _currentRow As DataRow
    Private _matchedRow As DataRow

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so any code that touches
    ''' the controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Marked as non-user code so the debugger steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are disposed only on an explicit Dispose call. When the finalizer
        ' calls this with disposing False, they are left alone because they may already be
        ' collected. AndAlso skips the call when no container was ever created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base call runs on both paths, so the form's own window handle and resources are
        ' always released. Skipping it would leak them.
        MyBase.Dispose(disposing)
    End Sub

End Class
