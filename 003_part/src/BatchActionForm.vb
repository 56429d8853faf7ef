<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class BatchActionForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and other managed objects may
        ' already be finalized, so the container is released only on an explicit Dispose.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on both paths and even when _components is Nothing, so the form's
        ' child controls and window handle are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means Handles clauses bind to whatever instance the field holds. Assigning a new
    ''' control to one of these fields moves the handlers to that control and detaches them from the
    ''' old one. Friend lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _firstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _secondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _firstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _firstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _firstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _firstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _firstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _secondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _secondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _secondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _fourthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _thirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _thirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _secondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _thirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _firstTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _fourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _secondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _thirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _firstPlainLabel As System.Windows.Forms.Label
    Friend WithEvents _firstSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _secondPlainLabel As System.Windows.Forms.Label
    Friend WithEvents _secondSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _sixthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _seventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _firstDatePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _eighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondDatePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _ninthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdPlainLabel As System.Windows.Forms.Label
    Friend WithEvents _fourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _tenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _eighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ninthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _seventhGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _tenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sixthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _eighthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _eleventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ninthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twelfthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _thirteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _eleventhGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fourteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _seventhTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _dataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _firstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _secondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _twelfthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fifteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fourthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _thirteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fifthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sixthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sixteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fourteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventeenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventhCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _eighthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _eighteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sixteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _nineteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _eleventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _twentiethButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ninthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _tenthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _eleventhCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _twentyFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twelfthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _twentySecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentyThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _seventeenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentyFourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thirdDatePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _twelfthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _thirteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _eighteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentyFifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentySixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nineteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentySeventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentyEighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _fourteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sixthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _twentiethGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sixteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _seventhLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _twentyNinthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thirtiethButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentyFirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventeenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _eighthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _thirtyFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thirtySecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentySecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _thirtyThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _eighteenthLabel As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' This holds the constructor argument unchanged for the life of the form and is only set
    ''' there.
    ''' </summary>
    Private SourcePaths As String
    ''' <summary>
    ''' Until something assigns it, this is Nothing rather than an empty array, so reading Length or
    ''' looping with For Each over it throws. Callers must check for Nothing first.
    ''' </summary>
    Private _selectedFiles() As String
    ''' <summary>
    ''' LogLine and LogPrefix start as Nothing, and in string concatenation Nothing behaves like an
    ''' empty string.
    ''' </summary>
    Private LogLine As String
    Private LogPrefix As String
    ''' <summary>
    ''' This starts as Nothing, so code that binds or reads it before a job fills it must check for
    ''' Nothing first.
    ''' </summary>
    Private _resultTable As DataTable

    ''' <summary>
    ''' The path is stored exactly as given. It is not checked, trimmed or split, and Nothing or an
    ''' empty string is accepted without error.
    ''' </summary>
    Public Sub New(ByVal path As String)
        InitializeComponent()
        ' This runs only after InitializeComponent returns. Any handler that fires while the
        ' controls are being set up, such as an EditValueChanged raised by a designer default,
        ' still sees SourcePaths as Nothing and must allow for it.
        SourcePaths = path
    End Sub

End Class
