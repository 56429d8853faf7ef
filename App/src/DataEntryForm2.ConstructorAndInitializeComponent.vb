' Declares the form's remaining fields, a constructor that only stores its arguments, disposal of
' the component container, and an InitializeComponent that creates every control in code. The
' constructor calls InitializeComponent before anything else, so the controls exist before any
' handler in the other partial file can use them. The layout is one scrolling flow panel plus four
' bar dock controls registered with _barManager.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm2
    Inherits XtraForm

    ''' <summary>
    ''' _formKey, TableName and ChildTableName get their values from GetString2 when the form is
    ''' created.
    ''' </summary>
    Private _formKey As String = CallerVerifier.GetString2(-1144242247)
    Private _controls As New List(Of Control)
    Private _keyList As New List(Of String)
    Private KeyFieldNames As New List(Of String)
    Private KeyFieldValues As New List(Of String)
    Private SaveCompleted As Boolean = False
    Private _gridControl As GridControl
    Private _autoClose As Boolean = True
    Private TableName As String = CallerVerifier.GetString2(-1144405830)
    Private MainColumnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' The main and child key field names come from the same GetString2 argument.
    ''' </summary>
    Private MainKeyFieldName As String = CallerVerifier.GetString2(-1144101327)
    ''' <summary>
    ''' The main and child tables each get their own lists of values, update keys, deleted keys,
    ''' fields, parameter names and type names, all starting empty.
    ''' </summary>
    Private MainValueBuffer As New List(Of String)
    Private MainUpdateKeys As New List(Of String)
    Private MainDeletedKeys As New List(Of String)
    Private MainFieldList As New List(Of String)
    Private SaveParameters As New List(Of String)
    Private MainParameterNames As New List(Of String)
    Private MainTypeNames As New List(Of String)
    Public LookupEdit1 As New RepositoryItemLookUpEdit
    Public LookupEdit2 As New RepositoryItemLookUpEdit
    Public LookupEdit3 As New RepositoryItemLookUpEdit
    Public rilookupStoreName As New RepositoryItemLookUpEdit
    Private ChildTableName As String = CallerVerifier.GetString2(-1142040745)
    Private ChildKeyFieldName As String = CallerVerifier.GetString2(-1144101327)
    Private ChildValueBuffer As New List(Of String)
    Private ChildUpdateKeys As New List(Of String)
    Private DeletedKeys As New List(Of String)
    Private ChildFieldList As New List(Of String)
    Private _changedFields As New List(Of String)
    Private ChildParameterNames As New List(Of String)
    Private ChildTypeNames As New List(Of String)
    ''' <summary>
    ''' OpenLookupPicker binds its lookup child form to this repository item.
    ''' </summary>
    Private _footerLookup As New RepositoryItemLookUpEdit
    Private ClearOnSave As Boolean = False
    Private _isAdmin As Boolean = False
    Private _closeConfirmed As Boolean = False

    ''' <summary>
    ''' Arguments are only stored here and nothing is loaded. Every parent-form argument may be
    ''' Nothing, and recordId defaults to 0, so code that uses these fields must check them first.
    ''' </summary>
    Public Sub New(ByVal forceSynchronization As Boolean,
                    Optional ByVal recordId As Integer = 0,
                    Optional ByVal hasParentOffset As Boolean = False,
                    Optional ByVal ownerForm As Form = Nothing,
                    Optional ByVal gridControl As GridControl = Nothing,
                    Optional ByVal filterText As String = "",
                    Optional ByVal statusLabel As ToolStripLabel = Nothing,
                    Optional ByVal gridView As GridView = Nothing,
                    Optional ByVal lookupSelector As SearchLookUpEdit = Nothing,
                    Optional ByVal searchValue As String = "Id")
        ' This call is required by the designer.
        InitializeComponent()
        ' InitializeComponent runs before these assignments, so designer code cannot see any of
        ' these values yet.
        ForceSync = forceSynchronization
        ' A _recordId of 0 means no record yet. The handlers in the other file check for _recordId
        ' > 0 before opening related forms or loading the menu.
        _recordId = recordId
        ' The column to search on is "Id" unless the caller passes another name.
        SearchText = searchValue
        _lookupSelector = lookupSelector
        _hasParentOffset = hasParentOffset
        _ownerForm = ownerForm
        _gridControl = gridControl
        _filterText2 = filterText
        _statusLabel2 = statusLabel
        _gridView = gridView
    End Sub

    ''' <summary>
    ''' The attribute marks Dispose as non-user code, so the debugger's Just My Code setting steps
    ''' over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True, not during finalization, and only
        ' if it was created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base call always runs so the form's own resources are released even without a
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in one
    ' scrolling panel, with the grid views in their grids and the pages in their tab controls.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._optionCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me._sourceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._secondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._ninthButton = New DevExpress.XtraEditors.SimpleButton()
        Me._barManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me._mainBar = New DevExpress.XtraBars.Bar()
        Me._topDock = New DevExpress.XtraBars.BarDockControl()
        Me._bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me._leftDock = New DevExpress.XtraBars.BarDockControl()
        Me._rightDock = New DevExpress.XtraBars.BarDockControl()
        Me._codeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpBox = New DevExpress.XtraEditors.LookUpEdit()
        Me._descriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._mainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.TextBox6 = New DevExpress.XtraEditors.TextEdit()
        Me._mainGrid = New DevExpress.XtraGrid.GridControl()
        Me._mainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._historyGrid = New DevExpress.XtraGrid.GridControl()
        Me._historyGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._validationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me._components)
        Me._logoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit3 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.ButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.LookUpEdit01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit02 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit03 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.MenuContainer = New DevExpress.XtraBars.BarSubItem()
        Me.ab_ctl_quantity = New DevExpress.XtraEditors.TextEdit()
        Me.ec_ctl_created_by = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.PrimaryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.txStoreCode2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.BusinnesNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpField6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpField7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.ThirdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpField1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpField2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpField3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpField4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpField5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.DataNavigator8 = New DevExpress.XtraEditors.TextEdit()
        Me.pb_ctl_photo = New DevExpress.XtraEditors.TextEdit()
        Me.db_ctl_manf_doc = New DevExpress.XtraEditors.TextEdit()
        Me.sb_ctl_spec_sheet = New DevExpress.XtraEditors.TextEdit()
        Me.ce_ctl_showhistory = New DevExpress.XtraEditors.CheckEdit()
        Me.bjl_ctl_format = New DevExpress.XtraBars.BarSubItem()
        Me.sc_ctl_lastedit_by = New DevExpress.XtraEditors.TextEdit()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.PrimaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.bv_ctl_smartview = New DevExpress.XtraBars.BarButtonItem()
        Me.hm_ctl_homesource = New DevExpress.XtraBars.BarButtonItem()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.EntryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.TextField3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox9 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox11 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.DifferenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SeventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FifthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FourthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.RepositoryItemLookUpEdit11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OpenEditorButton = New DevExpress.XtraEditors.SimpleButton()
        Me.pn_ctl_photo = New DevExpress.XtraEditors.PanelControl()
        Me.pn_ctl_manf_doc = New DevExpress.XtraEditors.PanelControl()
        Me.pn_ctl_spec_sheet = New DevExpress.XtraEditors.PanelControl()
        Me.dte_ctl_doc_date = New DevExpress.XtraEditors.DateEdit()
        Me.ButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.ab_ctl_docvalid = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.FindButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox4 = New DevExpress.XtraEditors.TextEdit()
        Me.UserNameText = New DevExpress.XtraEditors.TextEdit()
        Me.TextField1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.MemoBox = New DevExpress.XtraEditors.MemoEdit()
        Me.TextField6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField7 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField8 = New DevExpress.XtraEditors.TextEdit()
        Me.PrimaryCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.TextField9 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.TextField10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField11 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField12 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField13 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField14 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField15 = New DevExpress.XtraEditors.TextEdit()
        Me.TextField16 = New DevExpress.XtraEditors.TextEdit()
        Me.OpeningDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.AccountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ResetValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.LastDateTextEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TenthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.DirectorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CompanyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CountryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.RepositoryItemLookUpEdit42 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RepositoryItemLookUpEdit53 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RepositoryItemLookUpEdit43 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RepositoryItemLookUpEdit51 = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SnippetTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathTextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneTextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneTextBox3 = New DevExpress.XtraEditors.TextEdit()
        Me._mainGrid.MainView = Me._mainGridView
        Me._mainGrid.ViewCollection.Add(Me._mainGridView)
        Me._historyGrid.MainView = Me._historyGridView
        Me._historyGrid.ViewCollection.Add(Me._historyGridView)
        Me._mainTabs.TabPages.Add(Me.XtraTabPage2)
        Me._mainTabs.TabPages.Add(Me.XtraTabPage4)
        Me._barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._mainBar, Me.SecondBar})
        Me._barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me._optionCheckItem, Me.ButtonItem5, Me.MenuContainer, Me.StatusItem3, Me.StatusItem2, Me.bjl_ctl_format, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem8, Me.PrimaryBarButton, Me.bv_ctl_smartview, Me.hm_ctl_homesource, Me.ButtonItem7, Me.ButtonItem8, Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4})
        Me._mainBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me._optionCheckItem, Me.ButtonItem5, Me.MenuContainer, Me.StatusItem3, Me.StatusItem2, Me.bjl_ctl_format, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem8, Me.PrimaryBarButton, Me.bv_ctl_smartview, Me.hm_ctl_homesource, Me.ButtonItem7, Me.ButtonItem8, Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4})
        Me._barManager.Form = Me
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._sourceTextEdit, Me._secondLookUp, Me._ninthButton, Me._codeTextEdit, Me._nameTextEdit, Me.LookUpBox,
            Me._descriptionTextEdit, Me._mainTabs, Me.TextBox6, Me._mainGrid, Me._historyGrid, Me._logoPicture,
            Me.TextEdit4, Me.DateEdit3, Me.DateEdit2, Me.LookUpEdit01, Me.LookUpEdit02, Me.LookUpEdit03, Me.LookUpEdit6, Me.ab_ctl_quantity, Me.ec_ctl_created_by,
            Me.TextEdit1, Me.TextEdit5, Me.PrimaryTextEdit, Me.LookUpEdit7, Me.LookUpField6, Me.LookUpField7,
            Me.LookUpEdit4, Me.LookUpEdit5, Me.ThirdTextEdit, Me.SecondTextEdit, Me.LookUpField1, Me.LookUpField2,
            Me.LookUpField3, Me.LookUpField4, Me.LookUpField5, Me.DataNavigator8, Me.pb_ctl_photo, Me.db_ctl_manf_doc,
            Me.sb_ctl_spec_sheet, Me.ce_ctl_showhistory, Me.sc_ctl_lastedit_by, Me.EntryDateEdit, Me.TextField3, Me.TextBox9,
            Me.TextBox7, Me.TextBox10, Me.TextBox11, Me.TextEdit3, Me.TextEdit9, Me.DifferenceTextEdit,
            Me.SeventhTextEdit, Me.FifthTextEdit, Me.FourthTextEdit, Me.SixthTextEdit, Me.CodeLookUpEdit, Me.RepositoryItemLookUpEdit11,
            Me.RepositoryItemLookUpEdit4, Me.OpenEditorButton, Me.pn_ctl_photo, Me.pn_ctl_manf_doc, Me.pn_ctl_spec_sheet, Me.dte_ctl_doc_date,
            Me.ab_ctl_docvalid, Me.FindButton, Me.Button1, Me.Button2, Me.SimpleButton4, Me.ActionButton1,
            Me.ActionButton2, Me.SimpleButton2, Me.SimpleButton3, Me.ActionButton3, Me.TextBox4, Me.UserNameText,
            Me.TextField1, Me.TextField2, Me.TextField4, Me.TextField5, Me.TextEdit2, Me.MemoBox,
            Me.TextField6, Me.TextField7, Me.ValueEdit1, Me.TextEdit6, Me.TextField8, Me.PrimaryCheckBox,
            Me.SecondCheckBox, Me.TextField9, Me.ValueEdit2, Me.ThirdCheckBox, Me.TextField10, Me.TextField11,
            Me.TextField12, Me.TextField13, Me.TextField14, Me.TextField15, Me.TextField16, Me.OpeningDateEdit,
            Me.AccountTextEdit, Me.StatusLookUpEdit, Me.ResetValueEdit, Me.TextEdit8, Me.LastDateTextEdit, Me.EighthTextEdit,
            Me.TenthTextEdit, Me.GroupControl2, Me.DirectorLookUp, Me.CompanyLookUp, Me.CountryEdit, Me.RepositoryItemTextEdit1,
            Me.RepositoryItemLookUpEdit42, Me.RepositoryItemLookUpEdit53, Me.RepositoryItemLookUpEdit43, Me.RepositoryItemLookUpEdit51, Me.StatusCheckEdit, Me.SnippetTextEdit,
            Me.FilePathTextEdit1, Me.FilePathTextEdit2, Me.FilePathTextEdit3, Me.PhoneTextBox1, Me.PhoneTextBox2, Me.PhoneTextBox3, Me.txStoreCode2, Me.BusinnesNameLookUpEdit})
        Me.Controls.Add(layout)
        Me._topDock.Dock = System.Windows.Forms.DockStyle.Top
        Me._barManager.DockControls.Add(Me._topDock)
        Me.Controls.Add(Me._topDock)
        Me._bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._barManager.DockControls.Add(Me._bottomDock)
        Me.Controls.Add(Me._bottomDock)
        Me._leftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me._barManager.DockControls.Add(Me._leftDock)
        Me.Controls.Add(Me._leftDock)
        Me._rightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me._barManager.DockControls.Add(Me._rightDock)
        Me.Controls.Add(Me._rightDock)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub
End Class
