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
        Me._firstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._firstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._firstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._firstLabel = New DevExpress.XtraEditors.LabelControl()
        Me._secondGroup = New DevExpress.XtraEditors.GroupControl()
        Me._secondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._secondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._secondLabel = New DevExpress.XtraEditors.LabelControl()
        Me._thirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._fourthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._progressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me._thirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me._thirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._secondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._thirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me._fourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._firstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._fourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._thirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._fourthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._secondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._fifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._fifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._thirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._sixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._sixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._firstPlainLabel = New System.Windows.Forms.Label()
        Me._firstSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._secondPlainLabel = New System.Windows.Forms.Label()
        Me._secondSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._sixthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me._seventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me._firstDatePicker = New DevExpress.XtraEditors.DateEdit()
        Me._eighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._secondDatePicker = New DevExpress.XtraEditors.DateEdit()
        Me._ninthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._thirdPlainLabel = New System.Windows.Forms.Label()
        Me._fourthTextBox = New DevExpress.XtraEditors.TextEdit()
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
        Me._dataGrid = New DevExpress.XtraGrid.GridControl()
        Me._dataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridContextMenu = New System.Windows.Forms.ContextMenuStrip()
        Me._firstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._secondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._twelfthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fifteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fourthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._thirteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fifthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._sixthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._sixteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fourteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventeenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventhCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._eighthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._eighteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._sixteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._nineteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._eleventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me._twentiethButton = New DevExpress.XtraEditors.SimpleButton()
        Me._ninthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._tenthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._eleventhCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._twentyFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twelfthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._twentySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._seventeenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentyFourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirdDatePicker = New DevExpress.XtraEditors.DateEdit()
        Me._twelfthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._fourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._thirteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._eighteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentyFifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentySixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._nineteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentySeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyEighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._fourteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._fifteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._sixthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._twentiethGroup = New DevExpress.XtraEditors.GroupControl()
        Me._sixteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._seventhLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._twentyNinthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtiethButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyFirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventeenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._eighthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._thirtyFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentySecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me._thirtyThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._eighteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me._mainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._firstTabPage, Me._secondTabPage, Me._thirdTabPage, Me._fourthTabPage, Me._fifthTabPage, Me._sixthTabPage, Me._seventhTabPage})
        Me._dataGrid.MainView = Me._dataGridView
        Me._dataGridView.GridControl = Me._dataGrid
        Me._gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._firstMenuItem, Me._secondMenuItem})
        Me._notesMemo.Name = "_notesMemo"
        Me._firstGroup.Name = "_firstGroup"
        Me._firstCheckBox.Name = "_firstCheckBox"
        Me._firstButton.Name = "_firstButton"
        Me._firstLookUp.Name = "_firstLookUp"
        Me._firstLabel.Name = "_firstLabel"
        Me._secondGroup.Name = "_secondGroup"
        Me._secondButton.Name = "_secondButton"
        Me._secondLookUp.Name = "_secondLookUp"
        Me._secondLabel.Name = "_secondLabel"
        Me._thirdButton.Name = "_thirdButton"
        Me._progressBar.Name = "_progressBar"
        Me._thirdGroup.Name = "_thirdGroup"
        Me._thirdLookUp.Name = "_thirdLookUp"
        Me._secondCheckBox.Name = "_secondCheckBox"
        Me._thirdLabel.Name = "_thirdLabel"
        Me._fourthButton.Name = "_fourthButton"
        Me._firstTextBox.Name = "_firstTextBox"
        Me._fourthLabel.Name = "_fourthLabel"
        Me._thirdCheckBox.Name = "_thirdCheckBox"
        Me._fourthGroup.Name = "_fourthGroup"
        Me._secondTextBox.Name = "_secondTextBox"
        Me._fifthLabel.Name = "_fifthLabel"
        Me._fifthButton.Name = "_fifthButton"
        Me._fifthGroup.Name = "_fifthGroup"
        Me._thirdTextBox.Name = "_thirdTextBox"
        Me._sixthLabel.Name = "_sixthLabel"
        Me._sixthButton.Name = "_sixthButton"
        Me._firstPlainLabel.Name = "_firstPlainLabel"
        Me._firstSpinner.Name = "_firstSpinner"
        Me._secondPlainLabel.Name = "_secondPlainLabel"
        Me._secondSpinner.Name = "_secondSpinner"
        Me._sixthGroup.Name = "_sixthGroup"
        Me._seventhLabel.Name = "_seventhLabel"
        Me._seventhButton.Name = "_seventhButton"
        Me._firstDatePicker.Name = "_firstDatePicker"
        Me._eighthLabel.Name = "_eighthLabel"
        Me._secondDatePicker.Name = "_secondDatePicker"
        Me._ninthLabel.Name = "_ninthLabel"
        Me._thirdPlainLabel.Name = "_thirdPlainLabel"
        Me._fourthTextBox.Name = "_fourthTextBox"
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
        Me._fourthCheckBox.Name = "_fourthCheckBox"
        Me._thirteenthGroup.Name = "_thirteenthGroup"
        Me._fifthCheckBox.Name = "_fifthCheckBox"
        Me._sixthCheckBox.Name = "_sixthCheckBox"
        Me._sixteenthButton.Name = "_sixteenthButton"
        Me._fourteenthGroup.Name = "_fourteenthGroup"
        Me._seventeenthButton.Name = "_seventeenthButton"
        Me._fifteenthGroup.Name = "_fifteenthGroup"
        Me._seventhCheckBox.Name = "_seventhCheckBox"
        Me._eighthCheckBox.Name = "_eighthCheckBox"
        Me._eighteenthButton.Name = "_eighteenthButton"
        Me._sixteenthGroup.Name = "_sixteenthGroup"
        Me._nineteenthButton.Name = "_nineteenthButton"
        Me._fifthTextBox.Name = "_fifthTextBox"
        Me._eleventhLabel.Name = "_eleventhLabel"
        Me._twentiethButton.Name = "_twentiethButton"
        Me._ninthCheckBox.Name = "_ninthCheckBox"
        Me._tenthCheckBox.Name = "_tenthCheckBox"
        Me._eleventhCheckBox.Name = "_eleventhCheckBox"
        Me._twentyFirstButton.Name = "_twentyFirstButton"
        Me._twelfthCheckBox.Name = "_twelfthCheckBox"
        Me._twentySecondButton.Name = "_twentySecondButton"
        Me._twentyThirdButton.Name = "_twentyThirdButton"
        Me._seventeenthGroup.Name = "_seventeenthGroup"
        Me._twentyFourthButton.Name = "_twentyFourthButton"
        Me._thirdDatePicker.Name = "_thirdDatePicker"
        Me._twelfthLabel.Name = "_twelfthLabel"
        Me._fourthLookUp.Name = "_fourthLookUp"
        Me._thirteenthLabel.Name = "_thirteenthLabel"
        Me._eighteenthGroup.Name = "_eighteenthGroup"
        Me._twentyFifthButton.Name = "_twentyFifthButton"
        Me._twentySixthButton.Name = "_twentySixthButton"
        Me._nineteenthGroup.Name = "_nineteenthGroup"
        Me._twentySeventhButton.Name = "_twentySeventhButton"
        Me._twentyEighthButton.Name = "_twentyEighthButton"
        Me._fifthLookUp.Name = "_fifthLookUp"
        Me._fourteenthLabel.Name = "_fourteenthLabel"
        Me._fifteenthLabel.Name = "_fifteenthLabel"
        Me._sixthLookUp.Name = "_sixthLookUp"
        Me._twentiethGroup.Name = "_twentiethGroup"
        Me._sixteenthLabel.Name = "_sixteenthLabel"
        Me._seventhLookUp.Name = "_seventhLookUp"
        Me._twentyNinthButton.Name = "_twentyNinthButton"
        Me._thirtiethButton.Name = "_thirtiethButton"
        Me._twentyFirstGroup.Name = "_twentyFirstGroup"
        Me._seventeenthLabel.Name = "_seventeenthLabel"
        Me._eighthLookUp.Name = "_eighthLookUp"
        Me._thirtyFirstButton.Name = "_thirtyFirstButton"
        Me._thirtySecondButton.Name = "_thirtySecondButton"
        Me._twentySecondGroup.Name = "_twentySecondGroup"
        Me._thirtyThirdButton.Name = "_thirtyThirdButton"
        Me._eighteenthLabel.Name = "_eighteenthLabel"
        Me._dataGrid.Name = "_dataGrid"
        Me._mainTabs.Name = "_mainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._notesMemo, Me._firstGroup, Me._firstCheckBox, Me._firstButton, Me._firstLookUp, Me._firstLabel, _
            Me._secondGroup, Me._secondButton, Me._secondLookUp, Me._secondLabel, Me._thirdButton, Me._progressBar, _
            Me._thirdGroup, Me._thirdLookUp, Me._secondCheckBox, Me._thirdLabel, Me._fourthButton, Me._firstTextBox, _
            Me._fourthLabel, Me._thirdCheckBox, Me._fourthGroup, Me._secondTextBox, Me._fifthLabel, Me._fifthButton, _
            Me._fifthGroup, Me._thirdTextBox, Me._sixthLabel, Me._sixthButton, Me._firstPlainLabel, Me._firstSpinner, _
            Me._secondPlainLabel, Me._secondSpinner, Me._sixthGroup, Me._seventhLabel, Me._seventhButton, Me._firstDatePicker, _
            Me._eighthLabel, Me._secondDatePicker, Me._ninthLabel, Me._thirdPlainLabel, Me._fourthTextBox, Me._tenthLabel, _
            Me._thirdSpinner, Me._eighthButton, Me._ninthButton, Me._seventhGroup, Me._tenthButton, Me._eighthGroup, _
            Me._eleventhButton, Me._ninthGroup, Me._twelfthButton, Me._tenthGroup, Me._thirteenthButton, Me._eleventhGroup, _
            Me._fourteenthButton, Me._twelfthGroup, Me._fifteenthButton, Me._fourthCheckBox, Me._thirteenthGroup, Me._fifthCheckBox, _
            Me._sixthCheckBox, Me._sixteenthButton, Me._fourteenthGroup, Me._seventeenthButton, Me._fifteenthGroup, Me._seventhCheckBox, _
            Me._eighthCheckBox, Me._eighteenthButton, Me._sixteenthGroup, Me._nineteenthButton, Me._fifthTextBox, Me._eleventhLabel, _
            Me._twentiethButton, Me._ninthCheckBox, Me._tenthCheckBox, Me._eleventhCheckBox, Me._twentyFirstButton, Me._twelfthCheckBox, _
            Me._twentySecondButton, Me._twentyThirdButton, Me._seventeenthGroup, Me._twentyFourthButton, Me._thirdDatePicker, Me._twelfthLabel, _
            Me._fourthLookUp, Me._thirteenthLabel, Me._eighteenthGroup, Me._twentyFifthButton, Me._twentySixthButton, Me._nineteenthGroup, _
            Me._twentySeventhButton, Me._twentyEighthButton, Me._fifthLookUp, Me._fourteenthLabel, Me._fifteenthLabel, Me._sixthLookUp, _
            Me._twentiethGroup, Me._sixteenthLabel, Me._seventhLookUp, Me._twentyNinthButton, Me._thirtiethButton, Me._twentyFirstGroup, _
            Me._seventeenthLabel, Me._eighthLookUp, Me._thirtyFirstButton, Me._thirtySecondButton, Me._twentySecondGroup, Me._thirtyThirdButton, _
            Me._eighteenthLabel, Me._dataGrid, Me._mainTabs})
        Me.Controls.Add(layout)
        Me.Name = "BatchActionForm"
        Me.ResumeLayout(False)
    End Sub
End Class
