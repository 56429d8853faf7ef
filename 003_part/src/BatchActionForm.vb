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
    Friend WithEvents GetOptionCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _firstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetPeriodLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetDaysLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _secondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetLookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _secondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _fourthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _thirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetLookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetCheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _thirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetModeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _fourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetValueTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetAmountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _firstPlainLabel As System.Windows.Forms.Label
    Friend WithEvents _firstSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _secondPlainLabel As System.Windows.Forms.Label
    Friend WithEvents _secondSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _sixthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _seventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetFromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _eighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _ninthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdPlainLabel As System.Windows.Forms.Label
    Friend WithEvents GetPercentEdit As DevExpress.XtraEditors.TextEdit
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
    Friend WithEvents GetFilesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GetLogView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _secondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _twelfthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fifteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetCheckEdit9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _thirteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetCheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sixteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fourteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventeenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetSkipZeroCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheckEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _eighteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sixteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _nineteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetPercentTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _eleventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _twentiethButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetCheckEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheckEdit8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _eleventhCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _twentyFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twelfthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _twentySecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentyThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _seventeenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentyFourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetStartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _twelfthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _thirteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _eighteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentyFifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentySixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nineteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentySeventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentyEighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetLookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _fourteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetValueLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _twentiethGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sixteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _twentyNinthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thirtiethButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentyFirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventeenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetModeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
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

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._notesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me._mainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me._firstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._secondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._firstGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetOptionCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me._firstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetPeriodLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetDaysLabel = New DevExpress.XtraEditors.LabelControl()
        Me._secondGroup = New DevExpress.XtraEditors.GroupControl()
        Me._secondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetLookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me._secondLabel = New DevExpress.XtraEditors.LabelControl()
        Me._thirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._fourthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me._thirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetLookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetCheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me._thirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me._fourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me._fourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetModeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me._fourthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetValueTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._fifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._fifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetAmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._sixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._sixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._firstPlainLabel = New System.Windows.Forms.Label()
        Me._firstSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._secondPlainLabel = New System.Windows.Forms.Label()
        Me._secondSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._sixthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me._seventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetFromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._eighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._ninthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._thirdPlainLabel = New System.Windows.Forms.Label()
        Me.GetPercentEdit = New DevExpress.XtraEditors.TextEdit()
        Me._tenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._thirdSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._eighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._ninthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._seventhGroup = New DevExpress.XtraEditors.GroupControl()
        Me._tenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._sixthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._eighthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._eleventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me._ninthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twelfthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._tenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._thirteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._eleventhGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fourteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._seventhTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetFilesGrid = New DevExpress.XtraGrid.GridControl()
        Me.GetLogView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridContextMenu = New System.Windows.Forms.ContextMenuStrip()
        Me.GetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._secondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._twelfthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fifteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCheckEdit9 = New DevExpress.XtraEditors.CheckEdit()
        Me._thirteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me._sixteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fourteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventeenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetSkipZeroCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me._eighteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._sixteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._nineteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetPercentTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._eleventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me._twentiethButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckEdit8 = New DevExpress.XtraEditors.CheckEdit()
        Me._eleventhCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._twentyFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twelfthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._twentySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._seventeenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentyFourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetStartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._twelfthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me._thirteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._eighteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentyFifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentySixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._nineteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentySeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyEighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetLookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me._fourteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._fifteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetValueLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me._twentiethGroup = New DevExpress.XtraEditors.GroupControl()
        Me._sixteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me._twentyNinthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtiethButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyFirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventeenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetModeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me._thirtyFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentySecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me._thirtyThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._eighteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me._mainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._firstTabPage, Me._secondTabPage, Me._thirdTabPage, Me._fourthTabPage, Me._fifthTabPage, Me._sixthTabPage, Me._seventhTabPage})
        Me.GetFilesGrid.MainView = Me.GetLogView
        Me.GetLogView.GridControl = Me.GetFilesGrid
        Me._gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetMenuItem, Me._secondMenuItem})
        Me._notesMemo.Name = "_notesMemo"
        Me._firstGroup.Name = "_firstGroup"
        Me.GetOptionCheckEdit.Name = "_firstCheckBox"
        Me._firstButton.Name = "_firstButton"
        Me.GetPeriodLookUpEdit.Name = "_firstLookUp"
        Me.GetDaysLabel.Name = "_firstLabel"
        Me._secondGroup.Name = "_secondGroup"
        Me._secondButton.Name = "_secondButton"
        Me.GetLookUpEdit3.Name = "_secondLookUp"
        Me._secondLabel.Name = "_secondLabel"
        Me._thirdButton.Name = "_thirdButton"
        Me.GetProgressBar.Name = "_progressBar"
        Me._thirdGroup.Name = "_thirdGroup"
        Me.GetLookUpEdit2.Name = "_thirdLookUp"
        Me.GetCheckEdit1.Name = "_secondCheckBox"
        Me._thirdLabel.Name = "_thirdLabel"
        Me._fourthButton.Name = "_fourthButton"
        Me.GetTextEdit1.Name = "_firstTextBox"
        Me._fourthLabel.Name = "_fourthLabel"
        Me.GetModeCheckEdit.Name = "_thirdCheckBox"
        Me._fourthGroup.Name = "_fourthGroup"
        Me.GetValueTextEdit.Name = "_secondTextBox"
        Me._fifthLabel.Name = "_fifthLabel"
        Me._fifthButton.Name = "_fifthButton"
        Me._fifthGroup.Name = "_fifthGroup"
        Me.GetAmountTextEdit.Name = "_thirdTextBox"
        Me._sixthLabel.Name = "_sixthLabel"
        Me._sixthButton.Name = "_sixthButton"
        Me._firstPlainLabel.Name = "_firstPlainLabel"
        Me._firstSpinner.Name = "_firstSpinner"
        Me._secondPlainLabel.Name = "_secondPlainLabel"
        Me._secondSpinner.Name = "_secondSpinner"
        Me._sixthGroup.Name = "_sixthGroup"
        Me._seventhLabel.Name = "_seventhLabel"
        Me._seventhButton.Name = "_seventhButton"
        Me.GetFromDateEdit.Name = "_firstDatePicker"
        Me._eighthLabel.Name = "_eighthLabel"
        Me.GetToDateEdit.Name = "_secondDatePicker"
        Me._ninthLabel.Name = "_ninthLabel"
        Me._thirdPlainLabel.Name = "_thirdPlainLabel"
        Me.GetPercentEdit.Name = "_fourthTextBox"
        Me._tenthLabel.Name = "_tenthLabel"
        Me._thirdSpinner.Name = "_thirdSpinner"
        Me._eighthButton.Name = "_eighthButton"
        Me._ninthButton.Name = "_ninthButton"
        Me._seventhGroup.Name = "_seventhGroup"
        Me._tenthButton.Name = "_tenthButton"
        Me._eighthGroup.Name = "_eighthGroup"
        Me._eleventhButton.Name = "_eleventhButton"
        Me._ninthGroup.Name = "_ninthGroup"
        Me._twelfthButton.Name = "_twelfthButton"
        Me._tenthGroup.Name = "_tenthGroup"
        Me._thirteenthButton.Name = "_thirteenthButton"
        Me._eleventhGroup.Name = "_eleventhGroup"
        Me._fourteenthButton.Name = "_fourteenthButton"
        Me._twelfthGroup.Name = "_twelfthGroup"
        Me._fifteenthButton.Name = "_fifteenthButton"
        Me.GetCheckEdit9.Name = "_fourthCheckBox"
        Me._thirteenthGroup.Name = "_thirteenthGroup"
        Me.GetCheckEdit3.Name = "_fifthCheckBox"
        Me.GetCheckEdit2.Name = "_sixthCheckBox"
        Me._sixteenthButton.Name = "_sixteenthButton"
        Me._fourteenthGroup.Name = "_fourteenthGroup"
        Me._seventeenthButton.Name = "_seventeenthButton"
        Me._fifteenthGroup.Name = "_fifteenthGroup"
        Me.GetSkipZeroCheckEdit.Name = "_seventhCheckBox"
        Me.GetCheckEdit7.Name = "_eighthCheckBox"
        Me._eighteenthButton.Name = "_eighteenthButton"
        Me._sixteenthGroup.Name = "_sixteenthGroup"
        Me._nineteenthButton.Name = "_nineteenthButton"
        Me.GetPercentTextEdit.Name = "_fifthTextBox"
        Me._eleventhLabel.Name = "_eleventhLabel"
        Me._twentiethButton.Name = "_twentiethButton"
        Me.GetCheckEdit6.Name = "_ninthCheckBox"
        Me.GetCheckEdit8.Name = "_tenthCheckBox"
        Me._eleventhCheckBox.Name = "_eleventhCheckBox"
        Me._twentyFirstButton.Name = "_twentyFirstButton"
        Me._twelfthCheckBox.Name = "_twelfthCheckBox"
        Me._twentySecondButton.Name = "_twentySecondButton"
        Me._twentyThirdButton.Name = "_twentyThirdButton"
        Me._seventeenthGroup.Name = "_seventeenthGroup"
        Me._twentyFourthButton.Name = "_twentyFourthButton"
        Me.GetStartDateEdit.Name = "_thirdDatePicker"
        Me._twelfthLabel.Name = "_twelfthLabel"
        Me.GetLookUpEdit5.Name = "_fourthLookUp"
        Me._thirteenthLabel.Name = "_thirteenthLabel"
        Me._eighteenthGroup.Name = "_eighteenthGroup"
        Me._twentyFifthButton.Name = "_twentyFifthButton"
        Me._twentySixthButton.Name = "_twentySixthButton"
        Me._nineteenthGroup.Name = "_nineteenthGroup"
        Me._twentySeventhButton.Name = "_twentySeventhButton"
        Me._twentyEighthButton.Name = "_twentyEighthButton"
        Me.GetLookUpEdit4.Name = "_fifthLookUp"
        Me._fourteenthLabel.Name = "_fourteenthLabel"
        Me._fifteenthLabel.Name = "_fifteenthLabel"
        Me.GetValueLookUpEdit.Name = "_sixthLookUp"
        Me._twentiethGroup.Name = "_twentiethGroup"
        Me._sixteenthLabel.Name = "_sixteenthLabel"
        Me.GetLookUpEdit1.Name = "_seventhLookUp"
        Me._twentyNinthButton.Name = "_twentyNinthButton"
        Me._thirtiethButton.Name = "_thirtiethButton"
        Me._twentyFirstGroup.Name = "_twentyFirstGroup"
        Me._seventeenthLabel.Name = "_seventeenthLabel"
        Me.GetModeLookUpEdit.Name = "_eighthLookUp"
        Me._thirtyFirstButton.Name = "_thirtyFirstButton"
        Me._thirtySecondButton.Name = "_thirtySecondButton"
        Me._twentySecondGroup.Name = "_twentySecondGroup"
        Me._thirtyThirdButton.Name = "_thirtyThirdButton"
        Me._eighteenthLabel.Name = "_eighteenthLabel"
        Me.GetFilesGrid.Name = "_dataGrid"
        Me._mainTabs.Name = "_mainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._notesMemo, Me._firstGroup, Me.GetOptionCheckEdit, Me._firstButton, Me.GetPeriodLookUpEdit, Me.GetDaysLabel, _
            Me._secondGroup, Me._secondButton, Me.GetLookUpEdit3, Me._secondLabel, Me._thirdButton, Me.GetProgressBar, _
            Me._thirdGroup, Me.GetLookUpEdit2, Me.GetCheckEdit1, Me._thirdLabel, Me._fourthButton, Me.GetTextEdit1, _
            Me._fourthLabel, Me.GetModeCheckEdit, Me._fourthGroup, Me.GetValueTextEdit, Me._fifthLabel, Me._fifthButton, _
            Me._fifthGroup, Me.GetAmountTextEdit, Me._sixthLabel, Me._sixthButton, Me._firstPlainLabel, Me._firstSpinner, _
            Me._secondPlainLabel, Me._secondSpinner, Me._sixthGroup, Me._seventhLabel, Me._seventhButton, Me.GetFromDateEdit, _
            Me._eighthLabel, Me.GetToDateEdit, Me._ninthLabel, Me._thirdPlainLabel, Me.GetPercentEdit, Me._tenthLabel, _
            Me._thirdSpinner, Me._eighthButton, Me._ninthButton, Me._seventhGroup, Me._tenthButton, Me._eighthGroup, _
            Me._eleventhButton, Me._ninthGroup, Me._twelfthButton, Me._tenthGroup, Me._thirteenthButton, Me._eleventhGroup, _
            Me._fourteenthButton, Me._twelfthGroup, Me._fifteenthButton, Me.GetCheckEdit9, Me._thirteenthGroup, Me.GetCheckEdit3, _
            Me.GetCheckEdit2, Me._sixteenthButton, Me._fourteenthGroup, Me._seventeenthButton, Me._fifteenthGroup, Me.GetSkipZeroCheckEdit, _
            Me.GetCheckEdit7, Me._eighteenthButton, Me._sixteenthGroup, Me._nineteenthButton, Me.GetPercentTextEdit, Me._eleventhLabel, _
            Me._twentiethButton, Me.GetCheckEdit6, Me.GetCheckEdit8, Me._eleventhCheckBox, Me._twentyFirstButton, Me._twelfthCheckBox, _
            Me._twentySecondButton, Me._twentyThirdButton, Me._seventeenthGroup, Me._twentyFourthButton, Me.GetStartDateEdit, Me._twelfthLabel, _
            Me.GetLookUpEdit5, Me._thirteenthLabel, Me._eighteenthGroup, Me._twentyFifthButton, Me._twentySixthButton, Me._nineteenthGroup, _
            Me._twentySeventhButton, Me._twentyEighthButton, Me.GetLookUpEdit4, Me._fourteenthLabel, Me._fifteenthLabel, Me.GetValueLookUpEdit, _
            Me._twentiethGroup, Me._sixteenthLabel, Me.GetLookUpEdit1, Me._twentyNinthButton, Me._thirtiethButton, Me._twentyFirstGroup, _
            Me._seventeenthLabel, Me.GetModeLookUpEdit, Me._thirtyFirstButton, Me._thirtySecondButton, Me._twentySecondGroup, Me._thirtyThirdButton, _
            Me._eighteenthLabel, Me.GetFilesGrid, Me._mainTabs})
        Me.Controls.Add(layout)
        Me.Name = "BatchActionForm"
        Me.ResumeLayout(False)
    End Sub
End Class
