' Builds a tabbed batch-job window: a notes memo docked at the top, a progress bar at the bottom,
' and a tab control filling the rest with seven pages. The constructor calls InitializeComponent
' first and only then stores its path argument. InitializeComponent creates every control it uses,
' then attaches check-box, date and grid handlers with AddHandler. It also builds the log grid
' with its two-item context menu. Each job button is passed to JobButton together with the address
' of its job method, and the result goes to ControlGroup or PlaceControls, which fill the group
' boxes and tab pages.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class BatchActionForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and other managed objects may
        ' already be finalized, so the container is released only on an explicit Dispose.
        If disposing AndAlso _components IsNot Nothing Then
            ' The container also holds _gridContextMenu, because InitializeComponent constructs
            ' that menu with _components, so this call is what releases the menu; the other
            ' controls are released through the form's Controls collection by the base call.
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
    ''' <summary>
    ''' The form's Controls receive _mainTabs first, then _notesMemo and _progressBar. WinForms
    ''' docks controls from the end of that collection backwards, so the memo takes the top 60
    ''' pixels and the progress bar the bottom before this Fill control gets the space left. Putting
    ''' _mainTabs later in that AddRange would let it cover the other two.
    ''' </summary>
    Friend WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _firstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _secondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _firstGroup As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' The CheckedChanged handler of this box, like those of the second, fourth and ninth boxes and
    ''' both date pickers, is attached with AddHandler to the instance created in
    ''' InitializeComponent. Unlike a Handles clause, it stays with that instance if the field is
    ''' later given a new control.
    ''' </summary>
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
    ''' <summary>
    ''' CheckedChanged goes to UpdateOptionCaption. The box shares the third group with
    ''' _thirdLookUp, _thirdCheckBox, _firstTextBox, _firstSpinner and the ProcessAndCalculate
    ''' button.
    ''' </summary>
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
    ''' <summary>
    ''' OnFromDateChanged and OnToDateChanged are attached to the first two pickers before any group
    ''' or page is filled. These pickers sit in the sixth group together with _ninthLabel, the only
    ''' LabelControl that InitializeComponent creates.
    ''' </summary>
    Friend WithEvents _firstDatePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _eighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondDatePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _ninthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdPlainLabel As System.Windows.Forms.Label
    Friend WithEvents _fourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _tenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdSpinner As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' This button and _ninthButton are passed straight to PlaceControls for the seventh page
    ''' instead of going into a group. They run RenameFilesByName and RenameFilesWithIndex and come
    ''' after the five groups and before the grid.
    ''' </summary>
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
    ''' <summary>
    ''' The grid is given a fixed 860 by 260 size and no Dock. It is the last control handed to
    ''' PlaceControls for the seventh page, and its MainView is set to _dataGridView.
    ''' </summary>
    Friend WithEvents _dataGrid As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' CustomDrawRowIndicator is routed to DrawRowNumber, so whatever the row indicator shows comes
    ''' from that handler rather than the view's default drawing.
    ''' </summary>
    Friend WithEvents _dataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Assigned as the grid's ContextMenuStrip, so it opens on a right-click over the grid. Its
    ''' items appear in the order of the AddRange call, _firstMenuItem above _secondMenuItem.
    ''' </summary>
    Friend WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The captions are the literal strings "ShowNotice" and "ShowHelpMessage", matching the Click
    ''' handlers' names. Renaming a handler does not change what the menu shows.
    ''' </summary>
    Friend WithEvents _firstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _secondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _twelfthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fifteenthButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Sits in the twelfth group with the CheckMissingFiles button, and its CheckedChanged goes to
    ''' UpdateCheckBoxText.
    ''' </summary>
    Friend WithEvents _fourthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _thirteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fifthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sixthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sixteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fourteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _seventeenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifteenthGroup As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' The fifteenth group receives its boxes in the order seventh, tenth, eighth, followed by the
    ''' CompareFileNames button, so field numbers do not follow position.
    ''' </summary>
    Friend WithEvents _seventhCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _eighthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _eighteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sixteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _nineteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _eleventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _twentiethButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Despite its number, this box is placed in the sixth group beside the date pickers and
    ''' spinner. Its CheckedChanged is handled by UpdateOptionText.
    ''' </summary>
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
    ''' <summary>
    ''' Shares the seventeenth group with _thirdDatePicker and the button bound to
    ''' OnRunWithFilterClick.
    ''' </summary>
    Friend WithEvents _fourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _thirteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _eighteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentyFifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentySixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nineteenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _twentySeventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _twentyEighthButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Placement crosses the numbering: this lookup goes to the nineteenth group with
    ''' OnRunFromTargetClick and OnRunWithPrefixTargetClick, while _sixthLookUp goes to the
    ''' eighteenth group with OnRunFromSourceClick and OnRunWithPrefixClick.
    ''' </summary>
    Friend WithEvents _fifthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _fourteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sixthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _twentiethGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sixteenthLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The seventh lookup serves the twentieth group, with OnRunFromOtherClick and
    ''' OnRunWithAltPrefixClick. The eighth lookup serves the twenty-first group, with
    ''' OnRunFromAltClick and OnRunWithSuffixClick.
    ''' </summary>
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

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in
    ' group boxes on its tab pages, the log grid with its menu on the last page, and each button
    ' captioned with the name of the job it starts.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._notesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me._progressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me._mainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me._firstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._secondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._thirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._fourthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._fifthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._sixthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._seventhTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._firstGroup = New DevExpress.XtraEditors.GroupControl()
        Me._secondGroup = New DevExpress.XtraEditors.GroupControl()
        Me._thirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fourthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fifthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._sixthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventhGroup = New DevExpress.XtraEditors.GroupControl()
        Me._eighthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._ninthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._tenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._eleventhGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twelfthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._thirteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fourteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._fifteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._sixteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._seventeenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._eighteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._nineteenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentiethGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentyFirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me._twentySecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me._firstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._secondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._thirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._fourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._fifthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._sixthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._seventhLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._eighthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._firstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._secondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._thirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._fourthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._fifthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._sixthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._seventhCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._eighthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._ninthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._tenthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._firstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._secondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._thirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._fourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._fifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._firstSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._secondSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._thirdSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me._firstDatePicker = New DevExpress.XtraEditors.DateEdit()
        Me._secondDatePicker = New DevExpress.XtraEditors.DateEdit()
        Me._thirdDatePicker = New DevExpress.XtraEditors.DateEdit()
        Me._ninthLabel = New DevExpress.XtraEditors.LabelControl()
        Me._firstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._secondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._sixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._seventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me._eighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._ninthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._tenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._eleventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twelfthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fourteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._fifteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._sixteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._seventeenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._eighteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._nineteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentiethButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyFourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyFifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentySixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentySeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyEighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._twentyNinthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtiethButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtyFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me._thirtyThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me._dataGrid = New DevExpress.XtraGrid.GridControl()
        Me._dataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._firstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._secondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        AddHandler Me._firstCheckBox.CheckedChanged, AddressOf UpdateCheckCaption
        AddHandler Me._secondCheckBox.CheckedChanged, AddressOf UpdateOptionCaption
        AddHandler Me._fourthCheckBox.CheckedChanged, AddressOf UpdateCheckBoxText
        AddHandler Me._ninthCheckBox.CheckedChanged, AddressOf UpdateOptionText
        AddHandler Me._firstDatePicker.EditValueChanged, AddressOf OnFromDateChanged
        AddHandler Me._secondDatePicker.EditValueChanged, AddressOf OnToDateChanged
        AddHandler Me._dataGridView.CustomDrawRowIndicator, AddressOf DrawRowNumber
        Me._firstMenuItem.Text = "ShowNotice"
        AddHandler Me._firstMenuItem.Click, AddressOf ShowNotice
        Me._secondMenuItem.Text = "ShowHelpMessage"
        AddHandler Me._secondMenuItem.Click, AddressOf ShowHelpMessage
        Me._gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._firstMenuItem, Me._secondMenuItem})
        Me._dataGrid.MainView = Me._dataGridView
        Me._dataGrid.ContextMenuStrip = Me._gridContextMenu
        Me._dataGrid.Size = New System.Drawing.Size(860, 260)
        ControlGroup(Me._firstGroup, Me._firstLookUp, Me._firstCheckBox, JobButton(AddressOf RunBatchWithMode, Me._firstButton))
        ControlGroup(Me._secondGroup, Me._secondLookUp, JobButton(AddressOf ProcessWithLog, Me._secondButton), JobButton(AddressOf ProcessWithValue, Me._thirdButton))
        ControlGroup(Me._thirdGroup, Me._thirdLookUp, Me._secondCheckBox, Me._thirdCheckBox, Me._firstTextBox, Me._firstSpinner, JobButton(AddressOf ProcessAndCalculate, Me._fourthButton))
        ControlGroup(Me._fourthGroup, Me._secondTextBox, JobButton(AddressOf ExportWithPrefixText, Me._fifthButton))
        ControlGroup(Me._fifthGroup, Me._thirdTextBox, Me._secondSpinner, JobButton(AddressOf ExportWithAmountText, Me._sixthButton))
        ControlGroup(Me._sixthGroup, Me._firstDatePicker, Me._secondDatePicker, Me._ninthLabel, Me._thirdSpinner, Me._fourthTextBox, Me._ninthCheckBox, JobButton(AddressOf ProcessSelectedBatch, Me._seventhButton))
        ControlGroup(Me._seventhGroup, JobButton(AddressOf ExportSelectedFiles, Me._tenthButton))
        ControlGroup(Me._eighthGroup, JobButton(AddressOf PrependCodeToItems, Me._eleventhButton))
        ControlGroup(Me._ninthGroup, JobButton(AddressOf PrependTagToItems, Me._twelfthButton))
        ControlGroup(Me._tenthGroup, JobButton(AddressOf PrependLabelToItems, Me._thirteenthButton))
        ControlGroup(Me._eleventhGroup, JobButton(AddressOf OpenPreviewWindow, Me._fourteenthButton))
        ControlGroup(Me._twelfthGroup, Me._fourthCheckBox, JobButton(AddressOf CheckMissingFiles, Me._fifteenthButton))
        ControlGroup(Me._thirteenthGroup, Me._fifthCheckBox, Me._sixthCheckBox, JobButton(AddressOf QueueSelectedFiles, Me._sixteenthButton), JobButton(AddressOf QueueSelectedFilesCopy, Me._seventeenthButton))
        ControlGroup(Me._fourteenthGroup, JobButton(AddressOf QueueAllFiles, Me._twentySecondButton), JobButton(AddressOf QueueAllFilesCopy, Me._twentyThirdButton))
        ControlGroup(Me._fifteenthGroup, Me._seventhCheckBox, Me._tenthCheckBox, Me._eighthCheckBox, JobButton(AddressOf CompareFileNames, Me._eighteenthButton))
        ControlGroup(Me._sixteenthGroup, Me._fifthTextBox, JobButton(AddressOf FormatPathText, Me._nineteenthButton), JobButton(AddressOf MatchFolderFiles, Me._twentiethButton), JobButton(AddressOf OpenFolderInExplorer, Me._twentyFirstButton))
        ControlGroup(Me._seventeenthGroup, Me._thirdDatePicker, Me._fourthLookUp, JobButton(AddressOf OnRunWithFilterClick, Me._twentyFourthButton))
        ControlGroup(Me._eighteenthGroup, Me._sixthLookUp, JobButton(AddressOf OnRunFromSourceClick, Me._twentyFifthButton), JobButton(AddressOf OnRunWithPrefixClick, Me._twentySixthButton))
        ControlGroup(Me._nineteenthGroup, Me._fifthLookUp, JobButton(AddressOf OnRunFromTargetClick, Me._twentySeventhButton), JobButton(AddressOf OnRunWithPrefixTargetClick, Me._twentyEighthButton))
        ControlGroup(Me._twentiethGroup, Me._seventhLookUp, JobButton(AddressOf OnRunFromOtherClick, Me._twentyNinthButton), JobButton(AddressOf OnRunWithAltPrefixClick, Me._thirtiethButton))
        ControlGroup(Me._twentyFirstGroup, Me._eighthLookUp, JobButton(AddressOf OnRunFromAltClick, Me._thirtyFirstButton), JobButton(AddressOf OnRunWithSuffixClick, Me._thirtySecondButton))
        ControlGroup(Me._twentySecondGroup, JobButton(AddressOf OnRunPlainClick, Me._thirtyThirdButton))
        PlaceControls(Me._firstTabPage, Me._firstGroup, Me._secondGroup)
        PlaceControls(Me._secondTabPage, Me._thirdGroup, Me._fourthGroup, Me._fifthGroup)
        PlaceControls(Me._thirdTabPage, Me._sixthGroup)
        PlaceControls(Me._fourthTabPage, Me._seventeenthGroup, Me._eighteenthGroup, Me._nineteenthGroup, Me._twentiethGroup, Me._twentyFirstGroup, Me._twentySecondGroup)
        PlaceControls(Me._fifthTabPage, Me._seventhGroup)
        PlaceControls(Me._sixthTabPage, Me._eighthGroup, Me._ninthGroup, Me._tenthGroup, Me._eleventhGroup)
        PlaceControls(Me._seventhTabPage, Me._twelfthGroup, Me._thirteenthGroup, Me._fourteenthGroup, Me._fifteenthGroup, Me._sixteenthGroup,
            JobButton(AddressOf RenameFilesByName, Me._eighthButton), JobButton(AddressOf RenameFilesWithIndex, Me._ninthButton), Me._dataGrid)
        Me._mainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._firstTabPage, Me._secondTabPage, Me._thirdTabPage, Me._fourthTabPage,
            Me._fifthTabPage, Me._sixthTabPage, Me._seventhTabPage})
        Me._mainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me._notesMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me._notesMemo.Height = 60
        Me._progressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me._mainTabs, Me._notesMemo, Me._progressBar})
        Me.ClientSize = New System.Drawing.Size(900, 640)
    End Sub
End Class
