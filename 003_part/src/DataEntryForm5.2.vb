Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Private PendingIds As New List(Of Integer)
    Private _isEditMode As Boolean
    Private RecordKey As String = CallerVerifier.GetString2(-1144025244)
    Private BoundControls As New List(Of Control)
    Private _currentId As Integer = 0
    Private _columnNames As New List(Of String)()
    Private KeyFields As New List(Of String)()
    Private _extraFields As New List(Of String)()
    Private _isEmbedded As Boolean
    Private LoadFailed As Boolean = False
    Private _filterValue As String
    Private MasterKey As String = CallerVerifier.GetString2(-1144025227)
    Private _keyColumn As String = CallerVerifier.GetString2(-1144101327)
    Private MasterFieldNames As New List(Of String)()
    Private MasterKeyNames As New List(Of String)()
    Private MasterExtraFields As New List(Of String)()
    Private MasterColumnNames As New List(Of String)()
    Private _errorMessages As New List(Of String)()
    Private MasterFieldList As New List(Of String)()
    Private MasterExtraList As New List(Of String)()
    Private _lookUpRepository As New RepositoryItemLookUpEdit()
    Private DetailKey As String = CallerVerifier.GetString2(-1144025254)
    ''' <summary>
    ''' This uses the same argument as _keyColumn, so the master and detail key columns start out
    ''' with the same name.
    ''' </summary>
    Private _detailKeyColumn As String = CallerVerifier.GetString2(-1144101327)
    Private DetailFieldNames As New List(Of String)()
    Private DetailKeyNames As New List(Of String)()
    Private DetailRowLabels As New List(Of String)()
    Private DetailColumnNames As New List(Of String)()
    Private DetailFieldList As New List(Of String)()
    Private RecordCountValues As New List(Of String)()
    Private _searchRepository As New RepositoryItemSearchLookUpEdit()
    Private _canSelect As Boolean = True
    Private IsInitializing As Boolean = False
    Private IsPendingReload As Boolean = False
    Private _hasChanges As Boolean = False
    Private _dataLoaded As Boolean = False
    Private _isBusy As Boolean = False

    ''' <summary>
    ''' This only stores the caller's references. Omitted arguments stay Nothing, except
    ''' filterValue, which becomes an empty string, and currentId, which becomes 0.
    ''' </summary>
    Public Sub New(editMode As Boolean, Optional currentId As Integer = 0, Optional embedded As Boolean = False, Optional ownerForm As Form = Nothing, Optional grid As GridControl = Nothing, Optional filterValue As String = "", Optional statusLabel As ToolStripLabel = Nothing, Optional gridView As GridView = Nothing, Optional searchItemRepository As RepositoryItemSearchLookUpEdit = Nothing, Optional searchEditor As SearchLookUpEdit = Nothing)
        InitializeComponent()
        _isEditMode = editMode
        _currentId = currentId

        _searchEditor = searchEditor
        _searchItemRepository = searchItemRepository

        _isEmbedded = embedded
        _ownerForm = ownerForm
        MainGrid = grid
        _filterValue = filterValue
        _statusLabel = statusLabel
        _gridView = gridView

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from the finalizer path. The
        ' base call below must still run in both cases.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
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
        Me._components = New System.ComponentModel.Container()
        Me.GetActionButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetBarButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetCaptionLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCaptionLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetMemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.GetBarSubMenu1 = New DevExpress.XtraBars.BarSubItem()
        Me.GetBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetContextMenu1 = New System.Windows.Forms.ContextMenuStrip()
        Me.GetMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetActionButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.GetBarButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarSubMenu2 = New DevExpress.XtraBars.BarSubItem()
        Me.GetBarButton6 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton7 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLookUpField1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetActionButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCaptionLabel3 = New DevExpress.XtraEditors.LabelControl()
        Me.GetBarButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLookUpField2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetActionButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCaptionLabel4 = New DevExpress.XtraEditors.LabelControl()
        Me.GetBarSubMenu3 = New DevExpress.XtraBars.BarSubItem()
        Me.GetBarButton9 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarSubMenu4 = New DevExpress.XtraBars.BarSubItem()
        Me.GetCaptionLabel5 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpField3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextField1 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCaptionLabel6 = New DevExpress.XtraEditors.LabelControl()
        Me.GetBarButton10 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PreviewPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.GetActionButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetCaptionLabel7 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpField4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetActionButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCaptionLabel8 = New DevExpress.XtraEditors.LabelControl()
        Me.GetActionButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCheckField1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckField2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetTextField3 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCaptionLabel9 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextField4 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCaptionLabel10 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextField5 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCaptionLabel11 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextField6 = New DevExpress.XtraEditors.TextEdit()
        Me.label35 = New DevExpress.XtraEditors.LabelControl()
        Me.group3 = New DevExpress.XtraEditors.GroupControl()
        Me.label36 = New DevExpress.XtraEditors.LabelControl()
        Me.label37 = New DevExpress.XtraEditors.LabelControl()
        Me.KeepMarginCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetTextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.label38 = New DevExpress.XtraEditors.LabelControl()
        Me.label39 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.barSub5 = New DevExpress.XtraBars.BarSubItem()
        Me.barButton24 = New DevExpress.XtraBars.BarButtonItem()
        Me.label40 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.barSub6 = New DevExpress.XtraBars.BarSubItem()
        Me.barButton25 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.button23 = New DevExpress.XtraEditors.SimpleButton()
        Me.label41 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.textEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.label42 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.label43 = New DevExpress.XtraEditors.LabelControl()
        Me.button24 = New DevExpress.XtraEditors.SimpleButton()
        Me.checkEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.label44 = New DevExpress.XtraEditors.LabelControl()
        Me.ExportSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.button25 = New DevExpress.XtraEditors.SimpleButton()
        Me.barButton26 = New DevExpress.XtraBars.BarButtonItem()
        Me.barCheck1 = New DevExpress.XtraBars.BarCheckItem()
        Me.barSub7 = New DevExpress.XtraBars.BarSubItem()
        Me.barButton27 = New DevExpress.XtraBars.BarButtonItem()
        Me.checkEdit8 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit9 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.RecordEditorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.button26 = New DevExpress.XtraEditors.SimpleButton()
        Me.label45 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.button27 = New DevExpress.XtraEditors.SimpleButton()
        Me.label46 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUp16 = New DevExpress.XtraEditors.LookUpEdit()
        Me.button28 = New DevExpress.XtraEditors.SimpleButton()
        Me.label47 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.label48 = New DevExpress.XtraEditors.LabelControl()
        Me.label49 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUp17 = New DevExpress.XtraEditors.LookUpEdit()
        Me.button29 = New DevExpress.XtraEditors.SimpleButton()
        Me.label50 = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New BarManager()
        Me.MainBar = New Bar()
        Me.FirstBarButton = New BarButtonItem()
        Me.SecondBarButton = New BarButtonItem()
        Me.ThirdBarButton = New BarButtonItem()
        Me.FourthBarButton = New BarButtonItem()
        Me.SecondaryBar = New Bar()
        Me.FifthBarButton = New BarButtonItem()
        Me.SixthBarButton = New BarButtonItem()
        Me.CheckEditItem = New RepositoryItemCheckEdit()
        Me.TopDock = New BarDockControl()
        Me.BottomDock = New BarDockControl()
        Me.LeftDock = New BarDockControl()
        Me.RightDock = New BarDockControl()
        Me.MainStaticItem = New BarStaticItem()
        Me.CheckEditOption = New RepositoryItemCheckEdit()
        Me.FirstStaticItem = New BarStaticItem()
        Me.SecondStaticItem = New BarStaticItem()
        Me.ThirdStaticItem = New BarStaticItem()
        Me.SeventhBarButton = New BarButtonItem()
        Me.EighthBarButton = New BarButtonItem()
        Me.NinthBarButton = New BarButtonItem()
        Me.MainTextEdit = New TextEdit()
        Me.FirstLabel = New LabelControl()
        Me.SecondTextEdit = New TextEdit()
        Me.SecondLabel = New LabelControl()
        Me.ThirdTextEdit = New TextEdit()
        Me.ThirdLabel = New LabelControl()
        Me.MainLookUp = New LookUpEdit()
        Me.FourthLabel = New LabelControl()
        Me.FirstButton = New SimpleButton()
        Me.FourthTextEdit = New TextEdit()
        Me.FifthLabel = New LabelControl()
        Me.SecondButton = New SimpleButton()
        Me.SixthLabel = New LabelControl()
        Me.ThirdButton = New SimpleButton()
        Me.SecondLookUp = New LookUpEdit()
        Me.FifthTextEdit = New TextEdit()
        Me.SeventhLabel = New LabelControl()
        Me.SixthTextEdit = New TextEdit()
        Me.EighthLabel = New LabelControl()
        Me.SeventhTextEdit = New TextEdit()
        Me.NinthLabel = New LabelControl()
        Me.EighthTextEdit = New TextEdit()
        Me.TenthLabel = New LabelControl()
        Me.FourthButton = New SimpleButton()
        Me.ThirdLookUp = New LookUpEdit()
        Me.MainDateEdit = New DateEdit()
        Me.EleventhLabel = New LabelControl()
        Me.FourthLookUp = New LookUpEdit()
        Me.EighthBarButtonItem = New BarButtonItem()
        Me.TwelfthLabel = New LabelControl()
        Me.FifthButton = New SimpleButton()
        Me.FifthLookUp = New LookUpEdit()
        Me.lookUp18 = New DevExpress.XtraEditors.LookUpEdit()
        Me.button30 = New DevExpress.XtraEditors.SimpleButton()
        Me.label51 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit12 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit13 = New DevExpress.XtraEditors.CheckEdit()
        Me.label52 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.label53 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.label54 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.label55 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.label56 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit33 = New DevExpress.XtraEditors.TextEdit()
        Me.label57 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.label58 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit35 = New DevExpress.XtraEditors.TextEdit()
        Me.label59 = New DevExpress.XtraEditors.LabelControl()
        Me.picture3 = New DevExpress.XtraEditors.PictureEdit()
        Me.button31 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit36 = New DevExpress.XtraEditors.TextEdit()
        Me.label60 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.label61 = New DevExpress.XtraEditors.LabelControl()
        Me.label62 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit38 = New DevExpress.XtraEditors.TextEdit()
        Me.label63 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit39 = New DevExpress.XtraEditors.TextEdit()
        Me.label64 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit40 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit41 = New DevExpress.XtraEditors.TextEdit()
        Me.label65 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit14 = New DevExpress.XtraEditors.CheckEdit()
        Me.dateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.label66 = New DevExpress.XtraEditors.LabelControl()
        Me.barSub8 = New DevExpress.XtraBars.BarSubItem()
        Me.barButton28 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton29 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton30 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton31 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton32 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton33 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton34 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton35 = New DevExpress.XtraBars.BarButtonItem()
        Me.textEdit42 = New DevExpress.XtraEditors.TextEdit()
        Me.label67 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUp19 = New DevExpress.XtraEditors.LookUpEdit()
        Me.label68 = New DevExpress.XtraEditors.LabelControl()
        Me.TextInput1 = New TextEdit()
        Me.CaptionLabel1 = New LabelControl()
        Me.ActionItem1 = New BarButtonItem()
        Me.CaptionLabel2 = New LabelControl()
        Me.TextInput2 = New TextEdit()
        Me.ChoiceEdit1 = New LookUpEdit()
        Me.CommandButton1 = New SimpleButton()
        Me.CaptionLabel3 = New LabelControl()
        Me.ChoiceEdit2 = New LookUpEdit()
        Me.CommandButton2 = New SimpleButton()
        Me.CaptionLabel4 = New LabelControl()
        Me.ChoiceEdit3 = New LookUpEdit()
        Me.CommandButton3 = New SimpleButton()
        Me.CaptionLabel5 = New LabelControl()
        Me.DateInput1 = New DateEdit()
        Me.CaptionLabel6 = New LabelControl()
        Me.DateInput2 = New DateEdit()
        Me.CaptionLabel7 = New LabelControl()
        Me.CommandButton4 = New SimpleButton()
        Me.CommandButton5 = New SimpleButton()
        Me.CommandButton6 = New SimpleButton()
        Me.ActionItem2 = New BarButtonItem()
        Me.OptionCheck1 = New CheckEdit()
        Me.CaptionLabel8 = New LabelControl()
        Me.ChoiceEdit4 = New LookUpEdit()
        Me.OptionCheck2 = New CheckEdit()
        Me.TextInput3 = New TextEdit()
        Me.OptionCheck3 = New CheckEdit()
        Me.TextInput4 = New TextEdit()
        Me.CaptionLabel10 = New LabelControl()
        Me.CommandButton7 = New SimpleButton()
        Me.CommandButton8 = New SimpleButton()
        Me.CaptionLabel11 = New LabelControl()
        Me.TextInput5 = New TextEdit()
        Me.ActionItem3 = New BarButtonItem()
        Me.CaptionLabel12 = New LabelControl()
        Me.CaptionLabel13 = New LabelControl()
        Me.TextInput6 = New TextEdit()
        Me._label682 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp20 = New DevExpress.XtraEditors.LookUpEdit()
        Me._label69 = New DevExpress.XtraEditors.LabelControl()
        Me._button32 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl22 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTim22 = New DevExpress.XtraEditors.TextEdit()
        Me.btnOnSrCt22 = New DevExpress.XtraEditors.SimpleButton()
        Me.CbThangSrCt22 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl23 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDgGiac54 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVoucher = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl24 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTimNcc = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTimKhach = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFindNcc22 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNoiDung11 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit14 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit13 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit49 = New DevExpress.XtraEditors.TextEdit()
        Me._button35 = New DevExpress.XtraEditors.SimpleButton()
        Me._barButton38 = New DevExpress.XtraBars.BarButtonItem()
        Me.LookCOAKhac1 = New DevExpress.XtraEditors.LookUpEdit()
        Me._button36 = New DevExpress.XtraEditors.SimpleButton()
        Me._label80 = New DevExpress.XtraEditors.LabelControl()
        Me._button37 = New DevExpress.XtraEditors.SimpleButton()
        Me._label81 = New DevExpress.XtraEditors.LabelControl()
        Me._button38 = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._gridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._button39 = New DevExpress.XtraEditors.SimpleButton()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me._lookUp23 = New DevExpress.XtraEditors.LookUpEdit()
        Me._button40 = New DevExpress.XtraEditors.SimpleButton()
        Me._label82 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp24 = New DevExpress.XtraEditors.LookUpEdit()
        Me._button41 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me._barButton40 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton41 = New DevExpress.XtraBars.BarButtonItem()
        Me._button42 = New DevExpress.XtraEditors.SimpleButton()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.SourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.NameBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeBox = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AmountBox = New DevExpress.XtraEditors.TextEdit()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateBox = New DevExpress.XtraEditors.TextEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteBox = New DevExpress.XtraEditors.TextEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemarkBox = New DevExpress.XtraEditors.TextEdit()
        Me.RemarkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TotalBox = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Picture1 = New DevExpress.XtraEditors.PictureEdit()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileDialog = New OpenFileDialog()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SummaryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FooterPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._barManager = New DevExpress.XtraBars.BarManager()
        Me._bar1 = New DevExpress.XtraBars.Bar()
        Me._barButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me._bar2 = New DevExpress.XtraBars.Bar()
        Me._barButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton6 = New DevExpress.XtraBars.BarButtonItem()
        Me._repositoryCheck1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._barDock1 = New DevExpress.XtraBars.BarDockControl()
        Me._barDock2 = New DevExpress.XtraBars.BarDockControl()
        Me._barDock3 = New DevExpress.XtraBars.BarDockControl()
        Me._barDock4 = New DevExpress.XtraBars.BarDockControl()
        Me._barStatic1 = New DevExpress.XtraBars.BarStaticItem()
        Me._repositoryCheck2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._barStatic2 = New DevExpress.XtraBars.BarStaticItem()
        Me._barStatic3 = New DevExpress.XtraBars.BarStaticItem()
        Me._barStatic4 = New DevExpress.XtraBars.BarStaticItem()
        Me._barButton7 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton9 = New DevExpress.XtraBars.BarButtonItem()
        Me._textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me._label1 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me._label2 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me._label3 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me._label4 = New DevExpress.XtraEditors.LabelControl()
        Me._button1 = New DevExpress.XtraEditors.SimpleButton()
        Me._textEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me._label5 = New DevExpress.XtraEditors.LabelControl()
        Me._button2 = New DevExpress.XtraEditors.SimpleButton()
        Me._label6 = New DevExpress.XtraEditors.LabelControl()
        Me._button3 = New DevExpress.XtraEditors.SimpleButton()
        Me._lookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me._label7 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me._label8 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me._label9 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me._label10 = New DevExpress.XtraEditors.LabelControl()
        Me._button4 = New DevExpress.XtraEditors.SimpleButton()
        Me._lookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me._dateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me._label11 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp4 = New DevExpress.XtraEditors.LookUpEdit()
        Me._barButton10 = New DevExpress.XtraBars.BarButtonItem()
        Me._label12 = New DevExpress.XtraEditors.LabelControl()
        Me._button5 = New DevExpress.XtraEditors.SimpleButton()
        Me._button16 = New DevExpress.XtraEditors.SimpleButton()
        Me._barButton14 = New DevExpress.XtraBars.BarButtonItem()
        Me._label24 = New DevExpress.XtraEditors.LabelControl()
        Me._label25 = New DevExpress.XtraEditors.LabelControl()
        Me._tabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me._memo1 = New DevExpress.XtraEditors.MemoEdit()
        Me._barSub1 = New DevExpress.XtraBars.BarSubItem()
        Me._barButton15 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton16 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton17 = New DevExpress.XtraBars.BarButtonItem()
        Me._contextMenu = New ContextMenuStrip()
        Me._toolStripMenuItem1 = New ToolStripMenuItem()
        Me._button17 = New DevExpress.XtraEditors.SimpleButton()
        Me._errorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me._barButton18 = New DevExpress.XtraBars.BarButtonItem()
        Me._barSub2 = New DevExpress.XtraBars.BarSubItem()
        Me._barButton19 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton20 = New DevExpress.XtraBars.BarButtonItem()
        Me._lookUp9 = New DevExpress.XtraEditors.LookUpEdit()
        Me._button18 = New DevExpress.XtraEditors.SimpleButton()
        Me._label26 = New DevExpress.XtraEditors.LabelControl()
        Me._barButton21 = New DevExpress.XtraBars.BarButtonItem()
        Me._lookUp10 = New DevExpress.XtraEditors.LookUpEdit()
        Me._button19 = New DevExpress.XtraEditors.SimpleButton()
        Me._label27 = New DevExpress.XtraEditors.LabelControl()
        Me._barSub3 = New DevExpress.XtraBars.BarSubItem()
        Me._barButton22 = New DevExpress.XtraBars.BarButtonItem()
        Me._barSub4 = New DevExpress.XtraBars.BarSubItem()
        Me._label28 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp11 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me._label29 = New DevExpress.XtraEditors.LabelControl()
        Me._barButton23 = New DevExpress.XtraBars.BarButtonItem()
        Me._tabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me._picture2 = New DevExpress.XtraEditors.PictureEdit()
        Me._button20 = New DevExpress.XtraEditors.SimpleButton()
        Me._textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me._label30 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp12 = New DevExpress.XtraEditors.LookUpEdit()
        Me._button21 = New DevExpress.XtraEditors.SimpleButton()
        Me._label31 = New DevExpress.XtraEditors.LabelControl()
        Me._button22 = New DevExpress.XtraEditors.SimpleButton()
        Me._checkEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me._textEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me._label32 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me._label33 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me._label34 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me._group4 = New DevExpress.XtraEditors.GroupControl()
        Me._textEdit43 = New DevExpress.XtraEditors.TextEdit()
        Me._group5 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit15 = New DevExpress.XtraEditors.CheckEdit()
        Me._label73 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit45 = New DevExpress.XtraEditors.TextEdit()
        Me._label74 = New DevExpress.XtraEditors.LabelControl()
        Me._group6 = New DevExpress.XtraEditors.GroupControl()
        Me._textEdit46 = New DevExpress.XtraEditors.TextEdit()
        Me._label75 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit47 = New DevExpress.XtraEditors.TextEdit()
        Me._label76 = New DevExpress.XtraEditors.LabelControl()
        Me._barButton37 = New DevExpress.XtraBars.BarButtonItem()
        Me._label78 = New DevExpress.XtraEditors.LabelControl()
        Me._picture4 = New DevExpress.XtraEditors.PictureEdit()
        Me._picture5 = New DevExpress.XtraEditors.PictureEdit()
        Me._label79 = New DevExpress.XtraEditors.LabelControl()
        Me._checkEdit16 = New DevExpress.XtraEditors.CheckEdit()
        Me._barButton39 = New DevExpress.XtraBars.BarButtonItem()
        Me._label83 = New DevExpress.XtraEditors.LabelControl()
        Me._barButton42 = New DevExpress.XtraBars.BarButtonItem()
        Me._button44 = New DevExpress.XtraEditors.SimpleButton()
        Me._tabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me._textEdit50 = New DevExpress.XtraEditors.TextEdit()
        Me._label84 = New DevExpress.XtraEditors.LabelControl()
        Me._label85 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit51 = New DevExpress.XtraEditors.TextEdit()
        Me._label86 = New DevExpress.XtraEditors.LabelControl()
        Me._memo2 = New DevExpress.XtraEditors.MemoEdit()
        Me._lookUp25 = New DevExpress.XtraEditors.LookUpEdit()
        Me._label87 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp26 = New DevExpress.XtraEditors.LookUpEdit()
        Me._button46 = New DevExpress.XtraEditors.SimpleButton()
        Me._dateEdit3 = New DevExpress.XtraEditors.DateEdit()
        Me._dateEdit4 = New DevExpress.XtraEditors.DateEdit()
        Me._textEdit59 = New DevExpress.XtraEditors.TextEdit()
        Me._label98 = New DevExpress.XtraEditors.LabelControl()
        Me._group7 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit17 = New DevExpress.XtraEditors.CheckEdit()
        Me._label101 = New DevExpress.XtraEditors.LabelControl()
        Me._memo3 = New DevExpress.XtraEditors.MemoEdit()
        Me._checkEdit18 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit19 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit20 = New DevExpress.XtraEditors.CheckEdit()
        Me._barSub9 = New DevExpress.XtraBars.BarSubItem()
        Me._barButton43 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton44 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton45 = New DevExpress.XtraBars.BarButtonItem()
        Me._checkEdit21 = New DevExpress.XtraEditors.CheckEdit()
        Me._picture6 = New DevExpress.XtraEditors.PictureEdit()
        Me._label110 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondaryBar, Me._bar1, Me._bar2})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.DockControls.Add(Me._barDock1)
        Me.BarManager1.DockControls.Add(Me._barDock2)
        Me.BarManager1.DockControls.Add(Me._barDock3)
        Me.BarManager1.DockControls.Add(Me._barDock4)
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GetBarButton1, Me.GetBarSubMenu1, Me.GetBarButton2, Me.GetBarButton3, Me.GetBarButton4, Me.GetBarButton5, _
            Me.GetBarSubMenu2, Me.GetBarButton6, Me.GetBarButton7, Me.GetBarButton8, Me.GetBarSubMenu3, Me.GetBarButton9, _
            Me.GetBarSubMenu4, Me.GetBarButton10, Me.barSub5, Me.barButton24, Me.barSub6, Me.barButton25, _
            Me.barButton26, Me.barCheck1, Me.barSub7, Me.barButton27, Me.FirstBarButton, Me.SecondBarButton, _
            Me.ThirdBarButton, Me.FourthBarButton, Me.FifthBarButton, Me.SixthBarButton, Me.MainStaticItem, Me.FirstStaticItem, _
            Me.SecondStaticItem, Me.ThirdStaticItem, Me.SeventhBarButton, Me.EighthBarButton, Me.NinthBarButton, Me.EighthBarButtonItem, _
            Me.barSub8, Me.barButton28, Me.barButton29, Me.barButton30, Me.barButton31, Me.barButton32, _
            Me.barButton33, Me.barButton34, Me.barButton35, Me.ActionItem1, Me.ActionItem2, Me.ActionItem3, _
            Me.BarButtonItem23, Me.BarButtonItem24, Me._barButton38, Me.BarButtonItem27, Me._barButton40, Me._barButton41, _
            Me.BarButtonItem30, Me.SaveButton, Me.PrintButton, Me.ExportButton, Me._barButton1, Me._barButton2, _
            Me._barButton3, Me._barButton4, Me._barButton5, Me._barButton6, Me._barStatic1, Me._barStatic2, _
            Me._barStatic3, Me._barStatic4, Me._barButton7, Me._barButton8, Me._barButton9, Me._barButton10, _
            Me._barButton14, Me._barSub1, Me._barButton15, Me._barButton16, Me._barButton17, Me._barButton18, _
            Me._barSub2, Me._barButton19, Me._barButton20, Me._barButton21, Me._barSub3, Me._barButton22, _
            Me._barSub4, Me._barButton23, Me._barButton37, Me._barButton39, Me._barButton42, Me._barSub9, _
            Me._barButton43, Me._barButton44, Me._barButton45})
        Me.BarManager1.Form = Me
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton1), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarSubMenu1), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton2), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton3), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton4), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton5), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarSubMenu2), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton6), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton7), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton8), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarSubMenu3), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton9), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarSubMenu4), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton10), New DevExpress.XtraBars.LinkPersistInfo(Me.barSub5), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton24), New DevExpress.XtraBars.LinkPersistInfo(Me.barSub6), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton25), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barButton26), New DevExpress.XtraBars.LinkPersistInfo(Me.barCheck1), New DevExpress.XtraBars.LinkPersistInfo(Me.barSub7), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton27), New DevExpress.XtraBars.LinkPersistInfo(Me.FirstBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondBarButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FifthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SixthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.MainStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FirstStaticItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.SecondStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SeventhBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.EighthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.NinthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.EighthBarButtonItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barSub8), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton28), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton29), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton30), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton31), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton32), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barButton33), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton34), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton35), New DevExpress.XtraBars.LinkPersistInfo(Me.ActionItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ActionItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.ActionItem3), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem23), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem24), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton38), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem27), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton40), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton41), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem30), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton1), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barButton3), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton4), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton5), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton6), New DevExpress.XtraBars.LinkPersistInfo(Me._barStatic1), New DevExpress.XtraBars.LinkPersistInfo(Me._barStatic2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barStatic3), New DevExpress.XtraBars.LinkPersistInfo(Me._barStatic4), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton7), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton8), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton9), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton10), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barButton14), New DevExpress.XtraBars.LinkPersistInfo(Me._barSub1), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton15), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton16), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton17), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton18), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barSub2), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton19), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton20), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton21), New DevExpress.XtraBars.LinkPersistInfo(Me._barSub3), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton22), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barSub4), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton23), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton37), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton39), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton42), New DevExpress.XtraBars.LinkPersistInfo(Me._barSub9), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barButton43), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton44), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton45)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.BarManager1
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.BarManager1
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.BarManager1
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.BarManager1
        Me._barDock1.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock1.Manager = Me.BarManager1
        Me._barDock2.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock2.Manager = Me.BarManager1
        Me._barDock3.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock3.Manager = Me.BarManager1
        Me._barDock4.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock4.Manager = Me.BarManager1
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GetTabPage1, Me.GetTabPage2, Me.tabPage6, Me.DetailsTab, Me.HistoryTab, Me.SummaryTab, Me._tabPage4, Me._tabPage5, Me._tabPage7})
        Me.SummaryGrid.MainView = Me.gridView3
        Me.gridView3.GridControl = Me.SummaryGrid
        Me.SummaryGrid.MainView = Me._gridView4
        Me._gridView4.GridControl = Me.SummaryGrid
        Me.ItemsGrid.MainView = Me.ItemsView
        Me.ItemsView.GridControl = Me.ItemsGrid
        Me.SummaryGrid.MainView = Me.SummaryView
        Me.SummaryView.GridControl = Me.SummaryGrid
        Me.GetContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetMenuItem1})
        Me._contextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._toolStripMenuItem1})
        Me.GetActionButton1.Name = "GetActionButton1"
        Me.GetCaptionLabel1.Name = "GetCaptionLabel1"
        Me.GetCaptionLabel2.Name = "GetCaptionLabel2"
        Me.GetMemoEdit1.Name = "GetMemoEdit1"
        Me.GetActionButton2.Name = "GetActionButton2"
        Me.GetLookUpField1.Name = "GetLookUpField1"
        Me.GetActionButton3.Name = "GetActionButton3"
        Me.GetCaptionLabel3.Name = "GetCaptionLabel3"
        Me.GetLookUpField2.Name = "GetLookUpField2"
        Me.GetActionButton4.Name = "GetActionButton4"
        Me.GetCaptionLabel4.Name = "GetCaptionLabel4"
        Me.GetCaptionLabel5.Name = "GetCaptionLabel5"
        Me.GetLookUpField3.Name = "GetLookUpField3"
        Me.GetTextField1.Name = "GetTextField1"
        Me.GetCaptionLabel6.Name = "GetCaptionLabel6"
        Me.PreviewPicture.Name = "GetImageBox1"
        Me.GetActionButton5.Name = "GetActionButton5"
        Me.TitleTextEdit.Name = "GetTextField2"
        Me.GetCaptionLabel7.Name = "GetCaptionLabel7"
        Me.GetLookUpField4.Name = "GetLookUpField4"
        Me.GetActionButton6.Name = "GetActionButton6"
        Me.GetCaptionLabel8.Name = "GetCaptionLabel8"
        Me.GetActionButton7.Name = "GetActionButton7"
        Me.GetCheckField1.Name = "GetCheckField1"
        Me.GetCheckField2.Name = "GetCheckField2"
        Me.GetTextField3.Name = "GetTextField3"
        Me.GetCaptionLabel9.Name = "GetCaptionLabel9"
        Me.GetTextField4.Name = "GetTextField4"
        Me.GetCaptionLabel10.Name = "GetCaptionLabel10"
        Me.GetTextField5.Name = "GetTextField5"
        Me.GetCaptionLabel11.Name = "GetCaptionLabel11"
        Me.GetTextField6.Name = "GetTextField6"
        Me.label35.Name = "label35"
        Me.group3.Name = "group3"
        Me.label36.Name = "label36"
        Me.label37.Name = "label37"
        Me.KeepMarginCheck.Name = "checkEdit3"
        Me.GetTextEdit9.Name = "textEdit22"
        Me.label38.Name = "label38"
        Me.label39.Name = "label39"
        Me.GetCheckEdit1.Name = "checkEdit4"
        Me.label40.Name = "label40"
        Me.TextEdit52.Name = "textEdit23"
        Me.checkEdit5.Name = "checkEdit5"
        Me.GetLookUpEdit1.Name = "lookUp13"
        Me.button23.Name = "button23"
        Me.label41.Name = "label41"
        Me.checkEdit6.Name = "checkEdit6"
        Me.textEdit24.Name = "textEdit24"
        Me.label42.Name = "label42"
        Me.textEdit25.Name = "textEdit25"
        Me.label43.Name = "label43"
        Me.button24.Name = "button24"
        Me.checkEdit7.Name = "checkEdit7"
        Me.label44.Name = "label44"
        Me.ExportSearchLookUp.Name = "searchLookUp1"
        Me.button25.Name = "button25"
        Me.checkEdit8.Name = "checkEdit8"
        Me.checkEdit9.Name = "checkEdit9"
        Me.checkEdit10.Name = "checkEdit10"
        Me.RecordEditorLookUp.Name = "lookUp14"
        Me.button26.Name = "button26"
        Me.label45.Name = "label45"
        Me.GetLookUpEdit2.Name = "lookUp15"
        Me.button27.Name = "button27"
        Me.label46.Name = "label46"
        Me.lookUp16.Name = "lookUp16"
        Me.button28.Name = "button28"
        Me.label47.Name = "label47"
        Me.textEdit26.Name = "textEdit26"
        Me.label48.Name = "label48"
        Me.label49.Name = "label49"
        Me.textEdit27.Name = "textEdit27"
        Me.lookUp17.Name = "lookUp17"
        Me.button29.Name = "button29"
        Me.label50.Name = "label50"
        Me.MainTextEdit.Name = "MainTextEdit"
        Me.FirstLabel.Name = "FirstLabel"
        Me.SecondTextEdit.Name = "SecondTextEdit"
        Me.SecondLabel.Name = "SecondLabel"
        Me.ThirdTextEdit.Name = "ThirdTextEdit"
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.MainLookUp.Name = "MainLookUp"
        Me.FourthLabel.Name = "FourthLabel"
        Me.FirstButton.Name = "FirstButton"
        Me.FourthTextEdit.Name = "FourthTextEdit"
        Me.FifthLabel.Name = "FifthLabel"
        Me.SecondButton.Name = "SecondButton"
        Me.SixthLabel.Name = "SixthLabel"
        Me.ThirdButton.Name = "ThirdButton"
        Me.SecondLookUp.Name = "SecondLookUp"
        Me.FifthTextEdit.Name = "FifthTextEdit"
        Me.SeventhLabel.Name = "SeventhLabel"
        Me.SixthTextEdit.Name = "SixthTextEdit"
        Me.EighthLabel.Name = "EighthLabel"
        Me.SeventhTextEdit.Name = "SeventhTextEdit"
        Me.NinthLabel.Name = "NinthLabel"
        Me.EighthTextEdit.Name = "EighthTextEdit"
        Me.TenthLabel.Name = "TenthLabel"
        Me.FourthButton.Name = "FourthButton"
        Me.ThirdLookUp.Name = "ThirdLookUp"
        Me.MainDateEdit.Name = "MainDateEdit"
        Me.EleventhLabel.Name = "EleventhLabel"
        Me.FourthLookUp.Name = "FourthLookUp"
        Me.TwelfthLabel.Name = "TwelfthLabel"
        Me.FifthButton.Name = "FifthButton"
        Me.FifthLookUp.Name = "FifthLookUp"
        Me.lookUp18.Name = "lookUp18"
        Me.button30.Name = "button30"
        Me.label51.Name = "label51"
        Me.checkEdit11.Name = "checkEdit11"
        Me.checkEdit12.Name = "checkEdit12"
        Me.checkEdit13.Name = "checkEdit13"
        Me.label52.Name = "label52"
        Me.textEdit28.Name = "textEdit28"
        Me.label53.Name = "label53"
        Me.textEdit29.Name = "textEdit29"
        Me.textEdit30.Name = "textEdit30"
        Me.label54.Name = "label54"
        Me.textEdit31.Name = "textEdit31"
        Me.label55.Name = "label55"
        Me.textEdit32.Name = "textEdit32"
        Me.label56.Name = "label56"
        Me.textEdit33.Name = "textEdit33"
        Me.label57.Name = "label57"
        Me.textEdit34.Name = "textEdit34"
        Me.label58.Name = "label58"
        Me.textEdit35.Name = "textEdit35"
        Me.label59.Name = "label59"
        Me.picture3.Name = "picture3"
        Me.button31.Name = "button31"
        Me.textEdit36.Name = "textEdit36"
        Me.label60.Name = "label60"
        Me.textEdit37.Name = "textEdit37"
        Me.label61.Name = "label61"
        Me.label62.Name = "label62"
        Me.textEdit38.Name = "textEdit38"
        Me.label63.Name = "label63"
        Me.textEdit39.Name = "textEdit39"
        Me.label64.Name = "label64"
        Me.textEdit40.Name = "textEdit40"
        Me.textEdit41.Name = "textEdit41"
        Me.label65.Name = "label65"
        Me.checkEdit14.Name = "checkEdit14"
        Me.dateEdit2.Name = "dateEdit2"
        Me.label66.Name = "label66"
        Me.textEdit42.Name = "textEdit42"
        Me.label67.Name = "label67"
        Me.lookUp19.Name = "lookUp19"
        Me.label68.Name = "label68"
        Me.TextInput1.Name = "TextInput1"
        Me.CaptionLabel1.Name = "CaptionLabel1"
        Me.CaptionLabel2.Name = "CaptionLabel2"
        Me.TextInput2.Name = "TextInput2"
        Me.ChoiceEdit1.Name = "ChoiceEdit1"
        Me.CommandButton1.Name = "CommandButton1"
        Me.CaptionLabel3.Name = "CaptionLabel3"
        Me.ChoiceEdit2.Name = "ChoiceEdit2"
        Me.CommandButton2.Name = "CommandButton2"
        Me.CaptionLabel4.Name = "CaptionLabel4"
        Me.ChoiceEdit3.Name = "ChoiceEdit3"
        Me.CommandButton3.Name = "CommandButton3"
        Me.CaptionLabel5.Name = "CaptionLabel5"
        Me.DateInput1.Name = "DateInput1"
        Me.CaptionLabel6.Name = "CaptionLabel6"
        Me.DateInput2.Name = "DateInput2"
        Me.CaptionLabel7.Name = "CaptionLabel7"
        Me.CommandButton4.Name = "CommandButton4"
        Me.CommandButton5.Name = "CommandButton5"
        Me.CommandButton6.Name = "CommandButton6"
        Me.OptionCheck1.Name = "OptionCheck1"
        Me.CaptionLabel8.Name = "CaptionLabel8"
        Me.ChoiceEdit4.Name = "ChoiceEdit4"
        Me.OptionCheck2.Name = "OptionCheck2"
        Me.TextInput3.Name = "TextInput3"
        Me.OptionCheck3.Name = "OptionCheck3"
        Me.TextInput4.Name = "TextInput4"
        Me.CaptionLabel10.Name = "CaptionLabel10"
        Me.CommandButton7.Name = "CommandButton7"
        Me.CommandButton8.Name = "CommandButton8"
        Me.CaptionLabel11.Name = "CaptionLabel11"
        Me.TextInput5.Name = "TextInput5"
        Me.CaptionLabel12.Name = "CaptionLabel12"
        Me.CaptionLabel13.Name = "CaptionLabel13"
        Me.TextInput6.Name = "TextInput6"
        Me._label682.Name = "_label682"
        Me._lookUp20.Name = "_lookUp20"
        Me._label69.Name = "_label69"
        Me._button32.Name = "_button32"
        Me.GroupControl22.Name = "GroupControl22"
        Me.LabelControl46.Name = "LabelControl46"
        Me.txtTim22.Name = "txtTim22"
        Me.btnOnSrCt22.Name = "btnOnSrCt22"
        Me.CbThangSrCt22.Name = "CbThangSrCt22"
        Me.LabelControl48.Name = "LabelControl48"
        Me.GroupControl23.Name = "GroupControl23"
        Me.txtDgGiac54.Name = "txtDgGiac54"
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl52.Name = "LabelControl52"
        Me.txtVoucher.Name = "txtVoucher"
        Me.LabelControl51.Name = "LabelControl51"
        Me.GroupControl24.Name = "GroupControl24"
        Me.txtTimNcc.Name = "txtTimNcc"
        Me.LabelControl55.Name = "LabelControl55"
        Me.txtTimKhach.Name = "txtTimKhach"
        Me.LabelControl53.Name = "LabelControl53"
        Me.btnFindNcc22.Name = "btnFindNcc22"
        Me.txtNoiDung11.Name = "txtNoiDung11"
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl63.Name = "LabelControl63"
        Me.PictureEdit14.Name = "PictureEdit14"
        Me.PictureEdit13.Name = "PictureEdit13"
        Me.LabelControl66.Name = "LabelControl66"
        Me._textEdit49.Name = "_textEdit49"
        Me._button35.Name = "_button35"
        Me.LookCOAKhac1.Name = "LookCOAKhac1"
        Me._button36.Name = "_button36"
        Me._label80.Name = "_label80"
        Me._button37.Name = "_button37"
        Me._label81.Name = "_label81"
        Me._button38.Name = "_button38"
        Me.FolderSearchLookUp.Name = "_searchLookUp2"
        Me._button39.Name = "_button39"
        Me._lookUp23.Name = "_lookUp23"
        Me._button40.Name = "_button40"
        Me._label82.Name = "_label82"
        Me._lookUp24.Name = "_lookUp24"
        Me._button41.Name = "_button41"
        Me.LabelControl70.Name = "LabelControl70"
        Me._button42.Name = "_button42"
        Me.SourceLookUp.Name = "SourceLookUp"
        Me.TitleLabel.Name = "TitleLabel"
        Me.NameBox.Name = "NameBox"
        Me.NameLabel.Name = "NameLabel"
        Me.CodeBox.Name = "CodeBox"
        Me.CodeLabel.Name = "CodeLabel"
        Me.AmountBox.Name = "AmountBox"
        Me.AmountLabel.Name = "AmountLabel"
        Me.DateBox.Name = "DateBox"
        Me.DateLabel.Name = "DateLabel"
        Me.NoteBox.Name = "NoteBox"
        Me.NoteLabel.Name = "NoteLabel"
        Me.RemarkBox.Name = "RemarkBox"
        Me.RemarkLabel.Name = "RemarkLabel"
        Me.CancelButton.Name = "CancelButton"
        Me.FilterLabel.Name = "FilterLabel"
        Me.FilterLookUp.Name = "FilterLookUp"
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmLabel.Name = "ConfirmLabel"
        Me.OwnerLookUp.Name = "OwnerLookUp"
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseLabel.Name = "BrowseLabel"
        Me.RegionLookUp.Name = "RegionLookUp"
        Me.TotalBox.Name = "TotalBox"
        Me.TotalLabel.Name = "TotalLabel"
        Me.Picture1.Name = "Picture1"
        Me.AddButton.Name = "AddButton"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.DeleteButton.Name = "DeleteButton"
        Me.EditButton.Name = "EditButton"
        Me.RefreshButton.Name = "RefreshButton"
        Me.SummaryGroup.Name = "SummaryGroup"
        Me.FooterPanel.Name = "FooterPanel"
        Me.ExitButton.Name = "ExitButton"
        Me.HelpButton.Name = "HelpButton"
        Me.ResetButton.Name = "ResetButton"
        Me._textEdit1.Name = "_textEdit1"
        Me._label1.Name = "_label1"
        Me._textEdit2.Name = "_textEdit2"
        Me._label2.Name = "_label2"
        Me._textEdit3.Name = "_textEdit3"
        Me._label3.Name = "_label3"
        Me._lookUp1.Name = "_lookUp1"
        Me._label4.Name = "_label4"
        Me._button1.Name = "_button1"
        Me._textEdit4.Name = "_textEdit4"
        Me._label5.Name = "_label5"
        Me._button2.Name = "_button2"
        Me._label6.Name = "_label6"
        Me._button3.Name = "_button3"
        Me._lookUp2.Name = "_lookUp2"
        Me._textEdit5.Name = "_textEdit5"
        Me._label7.Name = "_label7"
        Me._textEdit6.Name = "_textEdit6"
        Me._label8.Name = "_label8"
        Me._textEdit7.Name = "_textEdit7"
        Me._label9.Name = "_label9"
        Me._textEdit8.Name = "_textEdit8"
        Me._label10.Name = "_label10"
        Me._button4.Name = "_button4"
        Me._lookUp3.Name = "_lookUp3"
        Me._dateEdit1.Name = "_dateEdit1"
        Me._label11.Name = "_label11"
        Me._lookUp4.Name = "_lookUp4"
        Me._label12.Name = "_label12"
        Me._button5.Name = "_button5"
        Me._button16.Name = "_button16"
        Me._label24.Name = "_label24"
        Me._label25.Name = "_label25"
        Me._memo1.Name = "_memo1"
        Me._button17.Name = "_button17"
        Me._lookUp9.Name = "_lookUp9"
        Me._button18.Name = "_button18"
        Me._label26.Name = "_label26"
        Me._lookUp10.Name = "_lookUp10"
        Me._button19.Name = "_button19"
        Me._label27.Name = "_label27"
        Me._label28.Name = "_label28"
        Me._lookUp11.Name = "_lookUp11"
        Me._textEdit16.Name = "_textEdit16"
        Me._label29.Name = "_label29"
        Me._picture2.Name = "_picture2"
        Me._button20.Name = "_button20"
        Me._textEdit17.Name = "_textEdit17"
        Me._label30.Name = "_label30"
        Me._lookUp12.Name = "_lookUp12"
        Me._button21.Name = "_button21"
        Me._label31.Name = "_label31"
        Me._button22.Name = "_button22"
        Me._checkEdit1.Name = "_checkEdit1"
        Me._checkEdit2.Name = "_checkEdit2"
        Me._textEdit18.Name = "_textEdit18"
        Me._label32.Name = "_label32"
        Me._textEdit19.Name = "_textEdit19"
        Me._label33.Name = "_label33"
        Me._textEdit20.Name = "_textEdit20"
        Me._label34.Name = "_label34"
        Me._textEdit21.Name = "_textEdit21"
        Me._group4.Name = "_group4"
        Me._textEdit43.Name = "_textEdit43"
        Me._group5.Name = "_group5"
        Me._checkEdit15.Name = "_checkEdit15"
        Me._label73.Name = "_label73"
        Me._textEdit45.Name = "_textEdit45"
        Me._label74.Name = "_label74"
        Me._group6.Name = "_group6"
        Me._textEdit46.Name = "_textEdit46"
        Me._label75.Name = "_label75"
        Me._textEdit47.Name = "_textEdit47"
        Me._label76.Name = "_label76"
        Me._label78.Name = "_label78"
        Me._picture4.Name = "_picture4"
        Me._picture5.Name = "_picture5"
        Me._label79.Name = "_label79"
        Me._checkEdit16.Name = "_checkEdit16"
        Me._label83.Name = "_label83"
        Me._button44.Name = "_button44"
        Me._textEdit50.Name = "_textEdit50"
        Me._label84.Name = "_label84"
        Me._label85.Name = "_label85"
        Me._textEdit51.Name = "_textEdit51"
        Me._label86.Name = "_label86"
        Me._memo2.Name = "_memo2"
        Me._lookUp25.Name = "_lookUp25"
        Me._label87.Name = "_label87"
        Me._lookUp26.Name = "_lookUp26"
        Me._button46.Name = "_button46"
        Me._dateEdit3.Name = "_dateEdit3"
        Me._dateEdit4.Name = "_dateEdit4"
        Me._textEdit59.Name = "_textEdit59"
        Me._label98.Name = "_label98"
        Me._group7.Name = "_group7"
        Me._checkEdit17.Name = "_checkEdit17"
        Me._label101.Name = "_label101"
        Me._memo3.Name = "_memo3"
        Me._checkEdit18.Name = "_checkEdit18"
        Me._checkEdit19.Name = "_checkEdit19"
        Me._checkEdit20.Name = "_checkEdit20"
        Me._checkEdit21.Name = "_checkEdit21"
        Me._picture6.Name = "_picture6"
        Me._label110.Name = "_label110"
        Me.ItemsGrid.Name = "ItemsGrid"
        Me.SummaryGrid.Name = "SummaryGrid"
        Me.MainTabs.Name = "MainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetActionButton1, Me.GetCaptionLabel1, Me.GetCaptionLabel2, Me.GetMemoEdit1, Me.GetActionButton2, Me.GetLookUpField1, _
            Me.GetActionButton3, Me.GetCaptionLabel3, Me.GetLookUpField2, Me.GetActionButton4, Me.GetCaptionLabel4, Me.GetCaptionLabel5, _
            Me.GetLookUpField3, Me.GetTextField1, Me.GetCaptionLabel6, Me.PreviewPicture, Me.GetActionButton5, Me.TitleTextEdit, _
            Me.GetCaptionLabel7, Me.GetLookUpField4, Me.GetActionButton6, Me.GetCaptionLabel8, Me.GetActionButton7, Me.GetCheckField1, _
            Me.GetCheckField2, Me.GetTextField3, Me.GetCaptionLabel9, Me.GetTextField4, Me.GetCaptionLabel10, Me.GetTextField5, _
            Me.GetCaptionLabel11, Me.GetTextField6, Me.label35, Me.group3, Me.label36, Me.label37, _
            Me.KeepMarginCheck, Me.GetTextEdit9, Me.label38, Me.label39, Me.GetCheckEdit1, Me.label40, _
            Me.TextEdit52, Me.checkEdit5, Me.GetLookUpEdit1, Me.button23, Me.label41, Me.checkEdit6, _
            Me.textEdit24, Me.label42, Me.textEdit25, Me.label43, Me.button24, Me.checkEdit7, _
            Me.label44, Me.ExportSearchLookUp, Me.button25, Me.checkEdit8, Me.checkEdit9, Me.checkEdit10, _
            Me.RecordEditorLookUp, Me.button26, Me.label45, Me.GetLookUpEdit2, Me.button27, Me.label46, _
            Me.lookUp16, Me.button28, Me.label47, Me.textEdit26, Me.label48, Me.label49, _
            Me.textEdit27, Me.lookUp17, Me.button29, Me.label50, Me.MainTextEdit, Me.FirstLabel, _
            Me.SecondTextEdit, Me.SecondLabel, Me.ThirdTextEdit, Me.ThirdLabel, Me.MainLookUp, Me.FourthLabel, _
            Me.FirstButton, Me.FourthTextEdit, Me.FifthLabel, Me.SecondButton, Me.SixthLabel, Me.ThirdButton, _
            Me.SecondLookUp, Me.FifthTextEdit, Me.SeventhLabel, Me.SixthTextEdit, Me.EighthLabel, Me.SeventhTextEdit, _
            Me.NinthLabel, Me.EighthTextEdit, Me.TenthLabel, Me.FourthButton, Me.ThirdLookUp, Me.MainDateEdit, _
            Me.EleventhLabel, Me.FourthLookUp, Me.TwelfthLabel, Me.FifthButton, Me.FifthLookUp, Me.lookUp18, _
            Me.button30, Me.label51, Me.checkEdit11, Me.checkEdit12, Me.checkEdit13, Me.label52, _
            Me.textEdit28, Me.label53, Me.textEdit29, Me.textEdit30, Me.label54, Me.textEdit31, _
            Me.label55, Me.textEdit32, Me.label56, Me.textEdit33, Me.label57, Me.textEdit34, _
            Me.label58, Me.textEdit35, Me.label59, Me.picture3, Me.button31, Me.textEdit36, _
            Me.label60, Me.textEdit37, Me.label61, Me.label62, Me.textEdit38, Me.label63, _
            Me.textEdit39, Me.label64, Me.textEdit40, Me.textEdit41, Me.label65, Me.checkEdit14, _
            Me.dateEdit2, Me.label66, Me.textEdit42, Me.label67, Me.lookUp19, Me.label68, _
            Me.TextInput1, Me.CaptionLabel1, Me.CaptionLabel2, Me.TextInput2, Me.ChoiceEdit1, Me.CommandButton1, _
            Me.CaptionLabel3, Me.ChoiceEdit2, Me.CommandButton2, Me.CaptionLabel4, Me.ChoiceEdit3, Me.CommandButton3, _
            Me.CaptionLabel5, Me.DateInput1, Me.CaptionLabel6, Me.DateInput2, Me.CaptionLabel7, Me.CommandButton4, _
            Me.CommandButton5, Me.CommandButton6, Me.OptionCheck1, Me.CaptionLabel8, Me.ChoiceEdit4, Me.OptionCheck2, _
            Me.TextInput3, Me.OptionCheck3, Me.TextInput4, Me.CaptionLabel10, Me.CommandButton7, Me.CommandButton8, _
            Me.CaptionLabel11, Me.TextInput5, Me.CaptionLabel12, Me.CaptionLabel13, Me.TextInput6, Me._label682, _
            Me._lookUp20, Me._label69, Me._button32, Me.GroupControl22, Me.LabelControl46, Me.txtTim22, _
            Me.btnOnSrCt22, Me.CbThangSrCt22, Me.LabelControl48, Me.GroupControl23, Me.txtDgGiac54, Me.LabelControl50, _
            Me.LabelControl52, Me.txtVoucher, Me.LabelControl51, Me.GroupControl24, Me.txtTimNcc, Me.LabelControl55, _
            Me.txtTimKhach, Me.LabelControl53, Me.btnFindNcc22, Me.txtNoiDung11, Me.LabelControl62, Me.LabelControl63, _
            Me.PictureEdit14, Me.PictureEdit13, Me.LabelControl66, Me._textEdit49, Me._button35, Me.LookCOAKhac1, _
            Me._button36, Me._label80, Me._button37, Me._label81, Me._button38, Me.FolderSearchLookUp, _
            Me._button39, Me._lookUp23, Me._button40, Me._label82, Me._lookUp24, Me._button41, _
            Me.LabelControl70, Me._button42, Me.SourceLookUp, Me.TitleLabel, Me.NameBox, Me.NameLabel, _
            Me.CodeBox, Me.CodeLabel, Me.AmountBox, Me.AmountLabel, Me.DateBox, Me.DateLabel, _
            Me.NoteBox, Me.NoteLabel, Me.RemarkBox, Me.RemarkLabel, Me.CancelButton, Me.FilterLabel, _
            Me.FilterLookUp, Me.ConfirmButton, Me.ConfirmLabel, Me.OwnerLookUp, Me.BrowseButton, Me.BrowseLabel, _
            Me.RegionLookUp, Me.TotalBox, Me.TotalLabel, Me.Picture1, Me.AddButton, Me.DetailsGroup, _
            Me.ButtonPanel, Me.DeleteButton, Me.EditButton, Me.RefreshButton, Me.SummaryGroup, Me.FooterPanel, _
            Me.ExitButton, Me.HelpButton, Me.ResetButton, Me._textEdit1, Me._label1, Me._textEdit2, _
            Me._label2, Me._textEdit3, Me._label3, Me._lookUp1, Me._label4, Me._button1, _
            Me._textEdit4, Me._label5, Me._button2, Me._label6, Me._button3, Me._lookUp2, _
            Me._textEdit5, Me._label7, Me._textEdit6, Me._label8, Me._textEdit7, Me._label9, _
            Me._textEdit8, Me._label10, Me._button4, Me._lookUp3, Me._dateEdit1, Me._label11, _
            Me._lookUp4, Me._label12, Me._button5, Me._button16, Me._label24, Me._label25, _
            Me._memo1, Me._button17, Me._lookUp9, Me._button18, Me._label26, Me._lookUp10, _
            Me._button19, Me._label27, Me._label28, Me._lookUp11, Me._textEdit16, Me._label29, _
            Me._picture2, Me._button20, Me._textEdit17, Me._label30, Me._lookUp12, Me._button21, _
            Me._label31, Me._button22, Me._checkEdit1, Me._checkEdit2, Me._textEdit18, Me._label32, _
            Me._textEdit19, Me._label33, Me._textEdit20, Me._label34, Me._textEdit21, Me._group4, _
            Me._textEdit43, Me._group5, Me._checkEdit15, Me._label73, Me._textEdit45, Me._label74, _
            Me._group6, Me._textEdit46, Me._label75, Me._textEdit47, Me._label76, Me._label78, _
            Me._picture4, Me._picture5, Me._label79, Me._checkEdit16, Me._label83, Me._button44, _
            Me._textEdit50, Me._label84, Me._label85, Me._textEdit51, Me._label86, Me._memo2, _
            Me._lookUp25, Me._label87, Me._lookUp26, Me._button46, Me._dateEdit3, Me._dateEdit4, _
            Me._textEdit59, Me._label98, Me._group7, Me._checkEdit17, Me._label101, Me._memo3, _
            Me._checkEdit18, Me._checkEdit19, Me._checkEdit20, Me._checkEdit21, Me._picture6, Me._label110, _
            Me.ItemsGrid, Me.SummaryGrid, Me.MainTabs})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me._barDock1)
        Me.Controls.Add(Me._barDock2)
        Me.Controls.Add(Me._barDock3)
        Me.Controls.Add(Me._barDock4)
        Me.Name = "DataEntryForm5"
        Me.ResumeLayout(False)
    End Sub
End Class
