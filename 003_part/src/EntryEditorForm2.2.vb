Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim Text1 As String = CallerVerifier.GetString2(-1144214960)
    Dim ControlList1 As New List(Of Control)
    Dim StringList1 As New List(Of String)
    Dim StringList2 As New List(Of String)
    Dim StringList3 As New List(Of String)
    Dim Text5 As String = CallerVerifier.GetString2(-1142096547)
    Dim Flag3 As Boolean = False
    Dim Number3 As Integer = 3
    Dim Text7 As String = CallerVerifier.GetString2(-1144389747)
    Dim Text12 As String = CallerVerifier.GetString2(-1144101327)
    Dim StringList4 As New List(Of String)
    Dim StringList5 As New List(Of String)
    Dim StringList6 As New List(Of String)
    Dim StringList7 As New List(Of String)
    Dim StringList8 As New List(Of String)
    Dim StringList9 As New List(Of String)
    Dim StringList10 As New List(Of String)

    ''' <summary>
    ''' These lookups are created with the form and are public so other code can fill or attach
    ''' them. RepositoryLookUp4 is kept private.
    ''' </summary>
    Public CategoryLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public RepositoryLookUp2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public RepositoryLookUp3 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Dim Text13 As String = CallerVerifier.GetString2(-1143949811)
    Dim Text18 As String = CallerVerifier.GetString2(-1144101327)
    Dim StringList11 As New List(Of String)
    Dim StringList12 As New List(Of String)
    Dim StringList13 As New List(Of String)
    Dim StringList14 As New List(Of String)
    Dim StringList15 As New List(Of String)
    Dim StringList16 As New List(Of String)

    Dim RepositoryLookUp4 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Dim Flag5 As Boolean = False
    Dim Flag6 As Boolean = False, Flag7 As Boolean
    Dim Flag8 As Boolean = False
    Dim Flag9 As Boolean = False
    Dim Flag10 As Boolean = False
    Public Sub New(isNewRecord As Boolean,
                   Optional currentId As Integer = 0,
                   Optional flag2Value As Boolean = False,
                   Optional ownerForm As Form = Nothing,
                   Optional grid As DevExpress.XtraGrid.GridControl = Nothing,
                   Optional text6Value As String = "",
                   Optional toolStripLabel As ToolStripLabel = Nothing,
                   Optional gridView As GridView = Nothing,
                   Optional searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit = Nothing,
                   Optional keyFieldName As String = "Id",
                   Optional flag7Value As Boolean = False,
                   Optional repositorySearchLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing,
                   Optional number3Value As Integer = 3)

        ' This call is required by the designer.
        InitializeComponent()

        ' Everything InitializeComponent does runs before these assignments, so it sees only the
        ' field initializers: Number3 is 3 and the references below are Nothing.
        _isNewRecord = isNewRecord
        _currentId = currentId
        ' The key field name defaults to "Id" when the caller gives none.
        Text19 = keyFieldName
        ' Also Nothing unless the caller passes one. Unlike the lookups above, this form does not
        ' create these.
        SearchLookUp1 = searchLookUp
        RepositorySearchLookUp1 = repositorySearchLookUp
        Flag7 = flag7Value
        Flag2 = flag2Value
        ParentForm = ownerForm
        ' This overwrites the initializer, so Number3 stays 3 only when the caller leaves
        ' number3Value at its default.
        Number3 = number3Value


        ' These are the caller's grid, view and status label, used to show changes there. Each
        ' defaults to Nothing when omitted, so any use must allow for a missing target.
        Grid3 = grid
        Text6 = text6Value
        ToolStripLabel1 = toolStripLabel
        _gridView = gridView
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not when the finalizer
        ' calls with disposing False.
        If disposing AndAlso ComponentContainer IsNot Nothing Then
            ComponentContainer.Dispose()
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GetLookUp12 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetDate02 = New DevExpress.XtraEditors.DateEdit()
        Me.GetSortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUpEdit29 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetCommandButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTextEdit45 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel8 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label18 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp22 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Button6 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label19 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetSimpleButton31 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label20 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit51 = New DevExpress.XtraEditors.TextEdit()
        Me.GetBarButton01 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTextEdit54 = New DevExpress.XtraEditors.TextEdit()
        Me.Label21 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label22 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox6 = New DevExpress.XtraEditors.TextEdit()
        Me.Label23 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSimpleButton34 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label24 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.Label25 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox9 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.Label27 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox10 = New DevExpress.XtraEditors.TextEdit()
        Me.GetBarButton05 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolbarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.GetCommandButton20 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSubMenu1 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton15 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton16 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLookUp6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label28 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolbarButton17 = New DevExpress.XtraBars.BarButtonItem()
        Me.TabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetGroup1 = New DevExpress.XtraEditors.GroupControl()
        Me.GetTotalsPanel = New DevExpress.XtraEditors.PanelControl()
        Me.GetButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetButton32 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetActionButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.Grid1 = New DevExpress.XtraGrid.GridControl()
        Me.GetMainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetFeatureGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.GetButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetButton42 = New DevExpress.XtraEditors.SimpleButton()
        Me.Grid2 = New DevExpress.XtraGrid.GridControl()
        Me.GetEntryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetStatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label29 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox4 = New DevExpress.XtraEditors.GroupControl()
        Me.Label30 = New DevExpress.XtraEditors.LabelControl()
        Me.Label31 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox8 = New DevExpress.XtraEditors.TextEdit()
        Me.GetActionButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label32 = New DevExpress.XtraEditors.LabelControl()
        Me.GetExtraButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.GetLogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.GetTextBox7 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.Label33 = New DevExpress.XtraEditors.LabelControl()
        Me.Label34 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFieldEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.GetFieldEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.Label35 = New DevExpress.XtraEditors.LabelControl()
        Me.Label36 = New DevExpress.XtraEditors.LabelControl()
        Me.GetPhoneEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.Label37 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFieldEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label38 = New DevExpress.XtraEditors.LabelControl()
        Me.ExportItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RowMenu = New System.Windows.Forms.ContextMenuStrip()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetExtraButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button18 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label39 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFieldEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.ActionsMenu = New DevExpress.XtraBars.BarSubItem()
        Me.PrintItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.GetViewLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFieldEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.Label41 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSortLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetFieldEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.GetPageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFieldEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.HelpButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.headerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.infoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.saveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.newItem = New DevExpress.XtraBars.BarButtonItem()
        Me.refreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.totalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.menuItem = New DevExpress.XtraBars.BarSubItem()
        Me.printItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetEnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.noteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetRegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.okButton = New DevExpress.XtraEditors.SimpleButton()
        Me.cancelButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.exportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.importItem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAgregaBindignMetodo = New DevExpress.XtraEditors.SimpleButton()
        Me.Label43 = New DevExpress.XtraEditors.LabelControl()
        Me.gpxValoresBindignMetodo = New DevExpress.XtraEditors.GroupControl()
        Me.Button20 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditaBindignMetodo = New DevExpress.XtraEditors.SimpleButton()
        Me.GetDate01 = New DevExpress.XtraEditors.DateEdit()
        Me.GetDate1 = New DevExpress.XtraEditors.DateEdit()
        Me.GetFieldEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.Label44 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFieldEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.Label45 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.GetCheckBox2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarButton20 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button22 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton21 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton22 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.ToolbarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.Label46 = New DevExpress.XtraEditors.LabelControl()
        Me.Button23 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton23 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button24 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.Label47 = New DevExpress.XtraEditors.LabelControl()
        Me.GetEmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label48 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox5 = New DevExpress.XtraEditors.TextEdit()
        Me.Label49 = New DevExpress.XtraEditors.LabelControl()
        Me.GetActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarButton24 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton25 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton26 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button25 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button26 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button27 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button28 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button29 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton27 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button30 = New DevExpress.XtraEditors.SimpleButton()
        Me.ContextMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button31 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label50 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox32 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton28 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton29 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button32 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label51 = New DevExpress.XtraEditors.LabelControl()
        Me.GetComboBox6 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GetCheckBox1 = New CheckEdit()
        Me.GetText4 = New TextEdit()
        Me.GetTextEdit23 = New TextEdit()
        Me.GetViewMenu = New BarSubItem()
        Me.GetStaticItem17 = New BarStaticItem()
        Me.GetStaticItem18 = New BarStaticItem()
        Me.GetMainGrid = New GridControl()
        Me.GetDetailGrid = New GridControl()
        Me.MainGridView = New GridView()
        Me.GetDetailGridView = New GridView()
        Me.GetCategoryLookup = New LookUpEdit()
        Me.NameEdit = New TextEdit()
        Me.DepartmentEdit = New TextEdit()
        Me.GetSearchBox = New TextEdit()
        Me.GetText5 = New TextEdit()
        Me.GetTextBox1 = New TextEdit()
        Me.GetText07 = New TextEdit()
        Me.GetFilterComboBox = New ComboBoxEdit()
        Me.GetComboBox01 = New ComboBoxEdit()
        Me.GetBarButton15 = New BarButtonItem()
        Me.GetImportItem = New BarButtonItem()
        Me.PassiveCountItem = New BarButtonItem()
        Me.GetBarButton22 = New BarButtonItem()
        Me.GetBarButton82 = New BarButtonItem()
        Me.GetExportItem2 = New BarButtonItem()
        Me.GetBarButton04 = New BarButtonItem()
        Me.GetBarButton1 = New BarButtonItem()
        Me.GetTotalBox = New TextEdit()
        Me.GetBarCheck01 = New BarCheckItem()
        Me.GetTabControl39 = New XtraTabControl()
        Me.GetTabPage2 = New XtraTabPage()
        Me.GetCommandButton21 = New BarButtonItem()
        Me.GetToolBar7 = New Bar()
        Me.GetCommandButton3 = New BarButtonItem()
        Me.GetCommandButton4 = New BarButtonItem()
        Me.CommandButton5 = New BarButtonItem()
        Me.GetCommandButton6 = New BarButtonItem()
        Me.GetComboBox2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Button33 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label52 = New DevExpress.XtraEditors.LabelControl()
        Me.GetPhoneEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.GetPhoneEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label53 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolbarButton30 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton31 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button34 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.Button35 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label54 = New DevExpress.XtraEditors.LabelControl()
        Me.Label55 = New DevExpress.XtraEditors.LabelControl()
        Me.GetPhoneEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.Label56 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label57 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheck01 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheck02 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton32 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton33 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton34 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton35 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton36 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton37 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton38 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarSubItem9 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton39 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton40 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton41 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton42 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton43 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton44 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarSubItem10 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton45 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton46 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton47 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton48 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton49 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton50 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton51 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton52 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton53 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button36 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton54 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button37 = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label58 = New DevExpress.XtraEditors.LabelControl()
        Me.Label59 = New DevExpress.XtraEditors.LabelControl()
        Me.Label60 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit43 = New DevExpress.XtraEditors.TextEdit()
        Me.Button38 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton55 = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupBox7 = New DevExpress.XtraEditors.GroupControl()
        Me.Label61 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit44 = New DevExpress.XtraEditors.TextEdit()
        Me.Button39 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label62 = New DevExpress.XtraEditors.LabelControl()
        Me.GetVatLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label63 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit45 = New DevExpress.XtraEditors.TextEdit()
        Me.Button40 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label64 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit15 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label65 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit46 = New DevExpress.XtraEditors.TextEdit()
        Me.Button41 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label66 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit16 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label67 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit47 = New DevExpress.XtraEditors.TextEdit()
        Me.Button42 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label68 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit17 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupBox8 = New DevExpress.XtraEditors.GroupControl()
        Me.Button43 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label69 = New DevExpress.XtraEditors.LabelControl()
        Me.GetDeliveryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Button44 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label70 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit19 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label71 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit48 = New DevExpress.XtraEditors.TextEdit()
        Me.Button45 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button46 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button47 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button48 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label72 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit49 = New DevExpress.XtraEditors.TextEdit()
        Me.Label73 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit50 = New DevExpress.XtraEditors.TextEdit()
        Me.Label74 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit51 = New DevExpress.XtraEditors.TextEdit()
        Me.Button49 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton56 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button50 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button51 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager()
        Me.ToolbarBar1 = New DevExpress.XtraBars.Bar()
        Me.ToolbarButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarBar2 = New DevExpress.XtraBars.Bar()
        Me.ToolbarButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton6 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ToolbarDockTop = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarDockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarDockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarDockRight = New DevExpress.XtraBars.BarDockControl()
        Me.StatusStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.StatusStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.ToolbarButton7 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton9 = New DevExpress.XtraBars.BarButtonItem()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.Button1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.Button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.TabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.Label13 = New DevExpress.XtraEditors.LabelControl()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.Label15 = New DevExpress.XtraEditors.LabelControl()
        Me.Button3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button4 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton18 = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenuStrip()
        Me.ContextMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton19 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.Label40 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.Label42 = New DevExpress.XtraEditors.LabelControl()
        Me.Button19 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox5 = New DevExpress.XtraEditors.GroupControl()
        Me.Button21 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox6 = New DevExpress.XtraEditors.GroupControl()
        Me.Label75 = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.Label76 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit20 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarButton57 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton58 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton59 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label77 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit21 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ToolbarSubItem11 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton60 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label78 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit22 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Button52 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button53 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton61 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton62 = New DevExpress.XtraBars.BarButtonItem()
        Me.SuspendLayout()
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.GetToolBar7, Me.ToolbarBar1, Me.ToolbarBar2})
        Me.ToolbarManager.DockControls.Add(Me.ToolbarDockTop)
        Me.ToolbarManager.DockControls.Add(Me.ToolbarDockBottom)
        Me.ToolbarManager.DockControls.Add(Me.ToolbarDockLeft)
        Me.ToolbarManager.DockControls.Add(Me.ToolbarDockRight)
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GetCommandButton8, Me.GetBarButton01, Me.GetBarButton05, Me.ToolbarSubItem1, Me.GetCommandButton20, Me.GetSubMenu1, _
            Me.ToolbarButton15, Me.ToolbarButton16, Me.ToolbarButton17, Me.ExportItem2, Me.ActionsMenu, Me.PrintItem2, _
            Me.ViewMenu, Me.saveItem, Me.newItem, Me.refreshItem, Me.menuItem, Me.printItem, _
            Me.exportItem, Me.importItem, Me.ToolbarButton20, Me.ToolbarSubItem4, Me.ToolbarButton21, Me.ToolbarButton22, _
            Me.ToolbarCheckItem1, Me.ToolbarSubItem5, Me.ToolbarButton23, Me.ToolbarButton24, Me.ToolbarButton25, Me.ToolbarButton26, _
            Me.ToolbarButton27, Me.ToolbarSubItem6, Me.ToolbarButton28, Me.ToolbarButton29, Me.GetViewMenu, Me.GetStaticItem17, _
            Me.GetStaticItem18, Me.GetBarButton15, Me.GetImportItem, Me.PassiveCountItem, Me.GetBarButton22, Me.GetBarButton82, _
            Me.GetExportItem2, Me.GetBarButton04, Me.GetBarButton1, Me.GetBarCheck01, Me.GetCommandButton21, Me.GetCommandButton3, _
            Me.GetCommandButton4, Me.CommandButton5, Me.GetCommandButton6, Me.ToolbarButton30, Me.ToolbarButton31, Me.ToolbarSubItem7, _
            Me.ToolbarButton32, Me.ToolbarButton33, Me.ToolbarButton34, Me.ToolbarButton35, Me.ToolbarButton36, Me.ToolbarButton37, _
            Me.ToolbarButton38, Me.ToolbarSubItem8, Me.ToolbarSubItem9, Me.ToolbarButton39, Me.ToolbarButton40, Me.ToolbarButton41, _
            Me.ToolbarButton42, Me.ToolbarButton43, Me.ToolbarButton44, Me.ToolbarSubItem10, Me.ToolbarButton45, Me.ToolbarButton46, _
            Me.ToolbarButton47, Me.ToolbarButton48, Me.ToolbarButton49, Me.ToolbarButton50, Me.ToolbarButton51, Me.ToolbarButton52, _
            Me.ToolbarButton53, Me.ToolbarButton54, Me.ToolbarButton55, Me.ToolbarButton56, Me.ToolbarButton1, Me.ToolbarButton2, _
            Me.ToolbarButton3, Me.ToolbarButton4, Me.ToolbarButton5, Me.ToolbarButton6, Me.StatusStaticItem1, Me.StatusStaticItem2, _
            Me.StatusStaticItem3, Me.StatusStaticItem4, Me.ToolbarButton7, Me.ToolbarButton8, Me.ToolbarButton9, Me.ToolbarButton18, _
            Me.ToolbarSubItem2, Me.ToolbarButton19, Me.ToolbarSubItem3, Me.ToolbarButton57, Me.ToolbarButton58, Me.ToolbarButton59, _
            Me.ToolbarSubItem11, Me.ToolbarButton60, Me.ToolbarButton61, Me.ToolbarButton62})
        Me.ToolbarManager.Form = Me
        Me.GetToolBar7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetCommandButton8), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton01), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton05), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.GetCommandButton20), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSubMenu1), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton15), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton16), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton17), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.ActionsMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.saveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.newItem), New DevExpress.XtraBars.LinkPersistInfo(Me.refreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.menuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.exportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.importItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton20), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton21), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton22), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton23), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton24), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton25), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton26), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton27), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton28), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton29), New DevExpress.XtraBars.LinkPersistInfo(Me.GetViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.GetStaticItem17), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.GetStaticItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton15), New DevExpress.XtraBars.LinkPersistInfo(Me.GetImportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PassiveCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton22), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton82), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.GetExportItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton04), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton1), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarCheck01), New DevExpress.XtraBars.LinkPersistInfo(Me.GetCommandButton21), New DevExpress.XtraBars.LinkPersistInfo(Me.GetCommandButton3), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.GetCommandButton4), New DevExpress.XtraBars.LinkPersistInfo(Me.CommandButton5), New DevExpress.XtraBars.LinkPersistInfo(Me.GetCommandButton6), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton30), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton31), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem7), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton32), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton33), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton34), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton35), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton36), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton37), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton38), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton39), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton40), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton41), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton42), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton43), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton44), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton45), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton46), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton47), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton48), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton49), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton50), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton51), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton52), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton53), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton54), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton55), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton56), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton3), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton4), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton5), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton6), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton7), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton8), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton9), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton18), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton19), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton57), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton58), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton59), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSubItem11), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton60), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton61), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton62)})
        Me.ToolbarDockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolbarDockTop.Manager = Me.ToolbarManager
        Me.ToolbarDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolbarDockBottom.Manager = Me.ToolbarManager
        Me.ToolbarDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolbarDockLeft.Manager = Me.ToolbarManager
        Me.ToolbarDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolbarDockRight.Manager = Me.ToolbarManager
        Me.GetTabControl39.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GetTabPage4, Me.TabPage4, Me.TabPage5, Me.TabPage6, Me.TabPage7, Me.GetTabPage2})
        Me.TabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage1, Me.TabPage2})
        Me.Grid1.MainView = Me.GetMainGridView
        Me.GetMainGridView.GridControl = Me.Grid1
        Me.Grid2.MainView = Me.GetEntryView
        Me.GetEntryView.GridControl = Me.Grid2
        Me.GetDetailGrid.MainView = Me.MainGridView
        Me.MainGridView.GridControl = Me.GetDetailGrid
        Me.GetDetailGrid.MainView = Me.GetDetailGridView
        Me.GetDetailGridView.GridControl = Me.GetDetailGrid
        Me.RowMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.EditMenuItem, Me.DeleteMenuItem, Me.MenuSeparator, Me.PrintMenuItem, Me.ContextMenuItem5})
        Me.ContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuItem1, Me.ContextMenuItem2, Me.ContextMenuItem3, Me.ContextMenuSeparator1, Me.ContextMenuItem4})
        Me.GetLookUp12.Name = "LookUpEdit2"
        Me.GetDate02.Name = "DateEdit1"
        Me.GetSortLabel.Name = "Label16"
        Me.TextEdit12.Name = "TextEdit12"
        Me.GetLookUpEdit29.Name = "LookUpEdit3"
        Me.GetTextEdit45.Name = "TextEdit13"
        Me.GetLabel8.Name = "Label17"
        Me.GetButton4.Name = "Button5"
        Me.Label18.Name = "Label18"
        Me.GetLookUp22.Name = "LookUpEdit4"
        Me.Button6.Name = "Button6"
        Me.Label19.Name = "Label19"
        Me.GetLookUp1.Name = "LookUpEdit5"
        Me.GetSimpleButton31.Name = "Button7"
        Me.Label20.Name = "Label20"
        Me.GetLookUp4.Name = "LookUpEdit6"
        Me.GetTextEdit51.Name = "TextEdit14"
        Me.GetTextEdit54.Name = "TextEdit15"
        Me.Label21.Name = "Label21"
        Me.GetTotalEdit.Name = "TextEdit16"
        Me.Label22.Name = "Label22"
        Me.GetTextBox6.Name = "TextEdit17"
        Me.Label23.Name = "Label23"
        Me.GetSimpleButton34.Name = "Button8"
        Me.Label24.Name = "Label24"
        Me.GetLookUp5.Name = "LookUpEdit7"
        Me.Label25.Name = "Label25"
        Me.GetTextBox9.Name = "TextEdit18"
        Me.GetTextBox2.Name = "TextEdit19"
        Me.Label26.Name = "Label26"
        Me.Label27.Name = "Label27"
        Me.GetTextBox10.Name = "TextEdit20"
        Me.GetGroup2.Name = "GroupBox1"
        Me.GetLookUp6.Name = "LookUpEdit8"
        Me.Label28.Name = "Label28"
        Me.GetGroup1.Name = "GroupBox2"
        Me.GetTotalsPanel.Name = "Panel1"
        Me.GetButton5.Name = "Button9"
        Me.GetButton32.Name = "Button10"
        Me.GetActionButton5.Name = "Button11"
        Me.GetFeatureGroup.Name = "GroupBox3"
        Me.Panel2.Name = "Panel2"
        Me.GetButton2.Name = "Button12"
        Me.GetButton3.Name = "Button13"
        Me.GetButton42.Name = "Button14"
        Me.GetStatusLookup.Name = "LookUpEdit9"
        Me.Label29.Name = "Label29"
        Me.GroupBox4.Name = "GroupBox4"
        Me.Label30.Name = "Label30"
        Me.Label31.Name = "Label31"
        Me.GetTextBox8.Name = "TextEdit21"
        Me.GetActionButton4.Name = "Button15"
        Me.GetLookUp3.Name = "LookUpEdit10"
        Me.Label32.Name = "Label32"
        Me.GetExtraButton1.Name = "Button16"
        Me.GetLogoPicture.Name = "PictureEdit1"
        Me.GetTextBox7.Name = "TextEdit22"
        Me.GetTextEdit27.Name = "TextEdit23"
        Me.Label33.Name = "Label33"
        Me.Label34.Name = "Label34"
        Me.GetFieldEdit2.Name = "TextEdit24"
        Me.GetFieldEdit5.Name = "TextEdit25"
        Me.Label35.Name = "Label35"
        Me.Label36.Name = "Label36"
        Me.GetPhoneEdit5.Name = "TextEdit26"
        Me.TextEdit27.Name = "TextEdit27"
        Me.Label37.Name = "Label37"
        Me.GetFieldEdit1.Name = "TextEdit28"
        Me.Label38.Name = "Label38"
        Me.GetExtraButton2.Name = "Button17"
        Me.Button18.Name = "Button18"
        Me.Label39.Name = "Label39"
        Me.GetFieldEdit3.Name = "FilterBox"
        Me.GetViewLabel.Name = "ViewLabel"
        Me.GetFieldEdit4.Name = "SortBox"
        Me.Label41.Name = "Label41"
        Me.GetSortLookup.Name = "SortLookup"
        Me.GetFieldEdit6.Name = "PageBox"
        Me.GetPageLabel.Name = "PageLabel"
        Me.GetFieldEdit7.Name = "TextEdit32"
        Me.HelpButton1.Name = "HelpButton1"
        Me.headerLabel.Name = "headerLabel"
        Me.infoLabel.Name = "infoLabel"
        Me.GetLookUp7.Name = "customerLookUp"
        Me.GetOptionCheck.Name = "activeCheck"
        Me.totalLabel.Name = "totalLabel"
        Me.GetLookUp2.Name = "categoryLookUp2"
        Me.GetEnabledCheck.Name = "enabledCheck"
        Me.noteLabel.Name = "noteLabel"
        Me.GetRegionLookUp.Name = "regionLookUp"
        Me.okButton.Name = "okButton"
        Me.cancelButton2.Name = "cancelButton2"
        Me.btnAgregaBindignMetodo.Name = "btnAgregaBindignMetodo"
        Me.Label43.Name = "Label43"
        Me.gpxValoresBindignMetodo.Name = "gpxValoresBindignMetodo"
        Me.Button20.Name = "Button20"
        Me.btnEditaBindignMetodo.Name = "btnEditaBindignMetodo"
        Me.GetDate01.Name = "DateEdit2"
        Me.GetDate1.Name = "DateEdit3"
        Me.GetFieldEdit8.Name = "TextEdit33"
        Me.Label44.Name = "Label44"
        Me.GetFieldEdit9.Name = "TextEdit34"
        Me.Label45.Name = "Label45"
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.GetCheckBox2.Name = "CheckEdit1"
        Me.Button22.Name = "Button22"
        Me.Label46.Name = "Label46"
        Me.Button23.Name = "Button23"
        Me.Button24.Name = "Button24"
        Me.GetTextEdit32.Name = "TextEdit35"
        Me.Label47.Name = "Label47"
        Me.GetEmailEdit.Name = "TextEdit36"
        Me.Label48.Name = "Label48"
        Me.GetTextBox5.Name = "TextEdit37"
        Me.Label49.Name = "Label49"
        Me.GetActiveCheck.Name = "CheckEdit2"
        Me.Button25.Name = "Button25"
        Me.Button26.Name = "Button26"
        Me.Button27.Name = "Button27"
        Me.Button28.Name = "Button28"
        Me.Button29.Name = "Button29"
        Me.Button30.Name = "Button30"
        Me.Button31.Name = "Button31"
        Me.Label50.Name = "Label50"
        Me.GetTextBox32.Name = "TextEdit38"
        Me.Button32.Name = "Button32"
        Me.GetNoteEdit.Name = "TextEdit39"
        Me.Label51.Name = "Label51"
        Me.GetComboBox6.Name = "ComboBox1"
        Me.GetCheckBox1.Name = "GetCheckBox1"
        Me.GetText4.Name = "GetText4"
        Me.GetTextEdit23.Name = "GetTextEdit23"
        Me.GetCategoryLookup.Name = "GetCategoryLookup"
        Me.NameEdit.Name = "NameEdit"
        Me.DepartmentEdit.Name = "DepartmentEdit"
        Me.GetSearchBox.Name = "GetSearchBox"
        Me.GetText5.Name = "GetText5"
        Me.GetTextBox1.Name = "GetTextBox1"
        Me.GetText07.Name = "GetText07"
        Me.GetFilterComboBox.Name = "GetFilterComboBox"
        Me.GetComboBox01.Name = "GetComboBox01"
        Me.GetTotalBox.Name = "GetTotalBox"
        Me.GetComboBox2.Name = "ComboBox2"
        Me.Button33.Name = "Button33"
        Me.Label52.Name = "Label52"
        Me.GetPhoneEdit1.Name = "TextEdit40"
        Me.GetPhoneEdit2.Name = "TextEdit41"
        Me.Label53.Name = "Label53"
        Me.Button34.Name = "Button34"
        Me.GroupControl4.Name = "GroupControl4"
        Me.Button35.Name = "Button35"
        Me.GetTypeLookUp.Name = "LookUpEdit12"
        Me.Label54.Name = "Label54"
        Me.Label55.Name = "Label55"
        Me.GetPhoneEdit3.Name = "TextEdit42"
        Me.Label56.Name = "Label56"
        Me.GetCustomerLookUp.Name = "LookUpEdit13"
        Me.Label57.Name = "Label57"
        Me.GetCheck01.Name = "CheckEdit3"
        Me.GetCheck02.Name = "CheckEdit4"
        Me.Button36.Name = "Button36"
        Me.Button37.Name = "Button37"
        Me.CheckEdit5.Name = "CheckEdit5"
        Me.Label58.Name = "Label58"
        Me.Label59.Name = "Label59"
        Me.Label60.Name = "Label60"
        Me.TextEdit43.Name = "TextEdit43"
        Me.Button38.Name = "Button38"
        Me.GroupBox7.Name = "GroupBox7"
        Me.Label61.Name = "Label61"
        Me.TextEdit44.Name = "TextEdit44"
        Me.Button39.Name = "Button39"
        Me.Label62.Name = "Label62"
        Me.GetVatLookUp.Name = "LookUpEdit14"
        Me.Label63.Name = "Label63"
        Me.TextEdit45.Name = "TextEdit45"
        Me.Button40.Name = "Button40"
        Me.Label64.Name = "Label64"
        Me.LookUpEdit15.Name = "LookUpEdit15"
        Me.Label65.Name = "Label65"
        Me.TextEdit46.Name = "TextEdit46"
        Me.Button41.Name = "Button41"
        Me.Label66.Name = "Label66"
        Me.LookUpEdit16.Name = "LookUpEdit16"
        Me.Label67.Name = "Label67"
        Me.TextEdit47.Name = "TextEdit47"
        Me.Button42.Name = "Button42"
        Me.Label68.Name = "Label68"
        Me.LookUpEdit17.Name = "LookUpEdit17"
        Me.GroupBox8.Name = "GroupBox8"
        Me.Button43.Name = "Button43"
        Me.Label69.Name = "Label69"
        Me.GetDeliveryLookUp.Name = "LookUpEdit18"
        Me.Button44.Name = "Button44"
        Me.Label70.Name = "Label70"
        Me.LookUpEdit19.Name = "LookUpEdit19"
        Me.Label71.Name = "Label71"
        Me.TextEdit48.Name = "TextEdit48"
        Me.Button45.Name = "Button45"
        Me.Button46.Name = "Button46"
        Me.Button47.Name = "Button47"
        Me.Button48.Name = "Button48"
        Me.Label72.Name = "Label72"
        Me.TextEdit49.Name = "TextEdit49"
        Me.Label73.Name = "Label73"
        Me.TextEdit50.Name = "TextEdit50"
        Me.Label74.Name = "Label74"
        Me.TextEdit51.Name = "TextEdit51"
        Me.Button49.Name = "Button49"
        Me.Button50.Name = "Button50"
        Me.Button51.Name = "Button51"
        Me.TextEdit52.Name = "TextEdit52"
        Me.TextEdit1.Name = "TextEdit1"
        Me.Label1.Name = "Label1"
        Me.TextEdit2.Name = "TextEdit2"
        Me.Label2.Name = "Label2"
        Me.TextEdit3.Name = "TextEdit3"
        Me.Label3.Name = "Label3"
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.Label4.Name = "Label4"
        Me.Button1.Name = "Button1"
        Me.TextEdit4.Name = "TextEdit4"
        Me.Label5.Name = "Label5"
        Me.Button2.Name = "Button2"
        Me.Label6.Name = "Label6"
        Me.TextEdit5.Name = "TextEdit5"
        Me.Label7.Name = "Label7"
        Me.Label8.Name = "Label8"
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.TextEdit6.Name = "TextEdit6"
        Me.Label9.Name = "Label9"
        Me.TextEdit7.Name = "TextEdit7"
        Me.Label10.Name = "Label10"
        Me.TextEdit8.Name = "TextEdit8"
        Me.Label11.Name = "Label11"
        Me.TextEdit9.Name = "TextEdit9"
        Me.Label12.Name = "Label12"
        Me.TextEdit10.Name = "TextEdit10"
        Me.Label13.Name = "Label13"
        Me.Label14.Name = "Label14"
        Me.TextEdit11.Name = "TextEdit11"
        Me.Label15.Name = "Label15"
        Me.Button3.Name = "Button3"
        Me.Button4.Name = "Button4"
        Me.TextEdit29.Name = "TextEdit29"
        Me.Label40.Name = "Label40"
        Me.TextEdit30.Name = "TextEdit30"
        Me.LookUpEdit11.Name = "LookUpEdit11"
        Me.TextEdit31.Name = "TextEdit31"
        Me.Label42.Name = "Label42"
        Me.Button19.Name = "Button19"
        Me.GroupBox5.Name = "GroupBox5"
        Me.Button21.Name = "Button21"
        Me.GroupBox6.Name = "GroupBox6"
        Me.Label75.Name = "Label75"
        Me.StatusLabel.Name = "StatusLabel"
        Me.Label76.Name = "Label76"
        Me.LookUpEdit20.Name = "LookUpEdit20"
        Me.CheckEdit6.Name = "CheckEdit6"
        Me.Label77.Name = "Label77"
        Me.LookUpEdit21.Name = "LookUpEdit21"
        Me.CheckEdit7.Name = "CheckEdit7"
        Me.Label78.Name = "Label78"
        Me.LookUpEdit22.Name = "LookUpEdit22"
        Me.Button52.Name = "Button52"
        Me.Button53.Name = "Button53"
        Me.Grid1.Name = "Grid1"
        Me.Grid2.Name = "Grid2"
        Me.GetMainGrid.Name = "GetMainGrid"
        Me.GetDetailGrid.Name = "GetDetailGrid"
        Me.GetTabControl39.Name = "GetTabControl39"
        Me.TabControl1.Name = "TabControl1"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetLookUp12, Me.GetDate02, Me.GetSortLabel, Me.TextEdit12, Me.GetLookUpEdit29, Me.GetTextEdit45, _
            Me.GetLabel8, Me.GetButton4, Me.Label18, Me.GetLookUp22, Me.Button6, Me.Label19, _
            Me.GetLookUp1, Me.GetSimpleButton31, Me.Label20, Me.GetLookUp4, Me.GetTextEdit51, Me.GetTextEdit54, _
            Me.Label21, Me.GetTotalEdit, Me.Label22, Me.GetTextBox6, Me.Label23, Me.GetSimpleButton34, _
            Me.Label24, Me.GetLookUp5, Me.Label25, Me.GetTextBox9, Me.GetTextBox2, Me.Label26, _
            Me.Label27, Me.GetTextBox10, Me.GetGroup2, Me.GetLookUp6, Me.Label28, Me.GetGroup1, _
            Me.GetTotalsPanel, Me.GetButton5, Me.GetButton32, Me.GetActionButton5, Me.GetFeatureGroup, Me.Panel2, _
            Me.GetButton2, Me.GetButton3, Me.GetButton42, Me.GetStatusLookup, Me.Label29, Me.GroupBox4, _
            Me.Label30, Me.Label31, Me.GetTextBox8, Me.GetActionButton4, Me.GetLookUp3, Me.Label32, _
            Me.GetExtraButton1, Me.GetLogoPicture, Me.GetTextBox7, Me.GetTextEdit27, Me.Label33, Me.Label34, _
            Me.GetFieldEdit2, Me.GetFieldEdit5, Me.Label35, Me.Label36, Me.GetPhoneEdit5, Me.TextEdit27, _
            Me.Label37, Me.GetFieldEdit1, Me.Label38, Me.GetExtraButton2, Me.Button18, Me.Label39, _
            Me.GetFieldEdit3, Me.GetViewLabel, Me.GetFieldEdit4, Me.Label41, Me.GetSortLookup, Me.GetFieldEdit6, _
            Me.GetPageLabel, Me.GetFieldEdit7, Me.HelpButton1, Me.headerLabel, Me.infoLabel, Me.GetLookUp7, _
            Me.GetOptionCheck, Me.totalLabel, Me.GetLookUp2, Me.GetEnabledCheck, Me.noteLabel, Me.GetRegionLookUp, _
            Me.okButton, Me.cancelButton2, Me.btnAgregaBindignMetodo, Me.Label43, Me.gpxValoresBindignMetodo, Me.Button20, _
            Me.btnEditaBindignMetodo, Me.GetDate01, Me.GetDate1, Me.GetFieldEdit8, Me.Label44, Me.GetFieldEdit9, _
            Me.Label45, Me.PictureEdit2, Me.GetCheckBox2, Me.Button22, Me.Label46, Me.Button23, _
            Me.Button24, Me.GetTextEdit32, Me.Label47, Me.GetEmailEdit, Me.Label48, Me.GetTextBox5, _
            Me.Label49, Me.GetActiveCheck, Me.Button25, Me.Button26, Me.Button27, Me.Button28, _
            Me.Button29, Me.Button30, Me.Button31, Me.Label50, Me.GetTextBox32, Me.Button32, _
            Me.GetNoteEdit, Me.Label51, Me.GetComboBox6, Me.GetCheckBox1, Me.GetText4, Me.GetTextEdit23, _
            Me.GetCategoryLookup, Me.NameEdit, Me.DepartmentEdit, Me.GetSearchBox, Me.GetText5, Me.GetTextBox1, _
            Me.GetText07, Me.GetFilterComboBox, Me.GetComboBox01, Me.GetTotalBox, Me.GetComboBox2, Me.Button33, _
            Me.Label52, Me.GetPhoneEdit1, Me.GetPhoneEdit2, Me.Label53, Me.Button34, Me.GroupControl4, _
            Me.Button35, Me.GetTypeLookUp, Me.Label54, Me.Label55, Me.GetPhoneEdit3, Me.Label56, _
            Me.GetCustomerLookUp, Me.Label57, Me.GetCheck01, Me.GetCheck02, Me.Button36, Me.Button37, _
            Me.CheckEdit5, Me.Label58, Me.Label59, Me.Label60, Me.TextEdit43, Me.Button38, _
            Me.GroupBox7, Me.Label61, Me.TextEdit44, Me.Button39, Me.Label62, Me.GetVatLookUp, _
            Me.Label63, Me.TextEdit45, Me.Button40, Me.Label64, Me.LookUpEdit15, Me.Label65, _
            Me.TextEdit46, Me.Button41, Me.Label66, Me.LookUpEdit16, Me.Label67, Me.TextEdit47, _
            Me.Button42, Me.Label68, Me.LookUpEdit17, Me.GroupBox8, Me.Button43, Me.Label69, _
            Me.GetDeliveryLookUp, Me.Button44, Me.Label70, Me.LookUpEdit19, Me.Label71, Me.TextEdit48, _
            Me.Button45, Me.Button46, Me.Button47, Me.Button48, Me.Label72, Me.TextEdit49, _
            Me.Label73, Me.TextEdit50, Me.Label74, Me.TextEdit51, Me.Button49, Me.Button50, _
            Me.Button51, Me.TextEdit52, Me.TextEdit1, Me.Label1, Me.TextEdit2, Me.Label2, _
            Me.TextEdit3, Me.Label3, Me.LookUpEdit1, Me.Label4, Me.Button1, Me.TextEdit4, _
            Me.Label5, Me.Button2, Me.Label6, Me.TextEdit5, Me.Label7, Me.Label8, _
            Me.MemoEdit1, Me.TextEdit6, Me.Label9, Me.TextEdit7, Me.Label10, Me.TextEdit8, _
            Me.Label11, Me.TextEdit9, Me.Label12, Me.TextEdit10, Me.Label13, Me.Label14, _
            Me.TextEdit11, Me.Label15, Me.Button3, Me.Button4, Me.TextEdit29, Me.Label40, _
            Me.TextEdit30, Me.LookUpEdit11, Me.TextEdit31, Me.Label42, Me.Button19, Me.GroupBox5, _
            Me.Button21, Me.GroupBox6, Me.Label75, Me.StatusLabel, Me.Label76, Me.LookUpEdit20, _
            Me.CheckEdit6, Me.Label77, Me.LookUpEdit21, Me.CheckEdit7, Me.Label78, Me.LookUpEdit22, _
            Me.Button52, Me.Button53, Me.Grid1, Me.Grid2, Me.GetMainGrid, Me.GetDetailGrid, _
            Me.GetTabControl39, Me.TabControl1})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.ToolbarDockTop)
        Me.Controls.Add(Me.ToolbarDockBottom)
        Me.Controls.Add(Me.ToolbarDockLeft)
        Me.Controls.Add(Me.ToolbarDockRight)
        Me.Name = "EntryEditorForm2"
        Me.ResumeLayout(False)
    End Sub
End Class
