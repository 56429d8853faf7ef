<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class MainForm14
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Every WithEvents field stays
    ''' Nothing until it is assigned there, and Handles clauses only bind when the field is
    ''' assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container exists only when designer code placed a non-control component, so it can
        ' be Nothing. It is released only when disposing is True, because on the finalizer path
        ' other managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base call runs whether or not disposing is True, so the window handle and child
        ' controls are always released after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field unhooks handlers from the old instance and
    ''' hooks them to the new one. Replacing a control through its field therefore keeps its Handles
    ''' clauses working, while adding a control by other means does not.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _barMain As DevExpress.XtraBars.Bar
    Friend WithEvents _barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents _barStatus As DevExpress.XtraBars.Bar
    Friend WithEvents _barItemPrimary As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabItems As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _barItemSecond As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barItemThird As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barItemFourth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lblCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _categoryCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _lblHeader As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These labels are plain WinForms Label controls, not LabelControl, so DevExpress skins and
    ''' look-and-feel settings do not style them.
    ''' </summary>
    Friend WithEvents _lblNumber As Label
    Friend WithEvents _numberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblName As Label
    Friend WithEvents _nameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblDescription As Label
    Friend WithEvents _descriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblHeight As Label
    Friend WithEvents _heightEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblWidth As Label
    Friend WithEvents _widthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblDepth As Label
    Friend WithEvents _depthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblWeight As Label
    Friend WithEvents _weightEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _okButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _codeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _quantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _unitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblQuantity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _valueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _priceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _discountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _taxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblDiscount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _totalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _currencyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupContact As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _companyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _referenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _contactEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _streetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblStreet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _cityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblCity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _stateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblState As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _emailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _activeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _prioritySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _lblPriority As Label
    Friend WithEvents _websiteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblWebsite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _phoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupLinks As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _linkButtonOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _linkButtonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupSearch As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _linkOne As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents _openButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _linkTwo As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents _searchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lblSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblRegion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblZip As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _zipEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _countryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblDistrict As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _districtEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _postalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblPostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _faxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _mobileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupNotes As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _remarksEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblTags As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tagsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblCreated As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _createdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblModified As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _modifiedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _versionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblRevision As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _revisionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblAuthor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _authorEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblApproved As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _approvedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _itemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _itemsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lblItems As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblFooter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _footerLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents _lblCopyright As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Field initializers run before the constructor body, so this call runs before
    ''' InitializeComponent and must not depend on any control of this form.
    ''' </summary>
    Private _resourceText As String = CallerVerifier.GetString2(-1144329556)
    ''' <summary>
    ''' This stays Nothing until something assigns it, so every reader must handle Nothing.
    ''' </summary>
    Private _currentState As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' The list starts empty rather than Nothing, so it can be enumerated or added to right away.
    ''' </summary>
    Private _controlList As List(Of Control) = New List(Of Control)

    ''' <summary>
    ''' These fields start as Nothing for strings and 0 for the integer until code sets them. A
    ''' report type of 0 is indistinguishable from one that was never set.
    ''' </summary>
    Private _sourcePath As String
    Private _reportCode As String
    Private _filterText As String
    Private _reportType As Integer
    ''' <summary>
    ''' The list starts empty rather than Nothing, so adding a name needs no prior check.
    ''' </summary>
    Private _recentNames As List(Of String) = New List(Of String)

    ''' <summary>
    ''' This starts False, so a newly built form begins with no pending changes.
    ''' </summary>
    Private _isDirty As Boolean
    ''' <summary>
    ''' Each form instance gets its own repository item, created during field initialization before
    ''' InitializeComponent runs.
    ''' </summary>
    Private _comboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    ''' <summary>
    ''' This starts at 0, the first tab page, until code stores another index.
    ''' </summary>
    Private _activeTabIndex As Integer
End Class
