' Declares the designer half of the edit form: control fields bound with WithEvents, the mode
' flags the save logic reads, a constructor that stores those flags after InitializeComponent, and
' a Dispose that releases the component container. The constructor arguments decide, in SaveClick,
' whether an insert or an update runs and how the form closes afterwards.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ConfigurationEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning another control to one of
    ''' these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents LblTxt24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Button3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtLicenseNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button2 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls
    ''' directly but blocks the form while it runs.
    ''' </summary>
    Friend WithEvents _refreshTimer As System.Windows.Forms.Timer
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SvRemoteDBKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTxt18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SirketKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTxt9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LictypeCb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTxt8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDbSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTxt7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCrmCompanyId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTxt6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SvLicKeyBuy As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblTxt5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lyil As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblTxt4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VsonLic As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblTxt3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents sbyeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtDbPass As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KolonAdı9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtCrmId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFirma As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KolonAdı8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTxt1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SmtpPrt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblCrmFirmId As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnCompanyCodeList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblTxt13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSqlServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTxt12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDbSrv As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SvLicExt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblTxt11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTxt10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CrmFirmId As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblSqlServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbApplicationLayer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TxtSqlPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSqlPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCrmNotification As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbDatabaseLayer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblCrmNotification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KolonAdı2 As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Chooses insert or update in SaveClick and decides whether newId or _recordId is passed on
    ''' after the save.
    ''' </summary>
    Dim _isNewRecord As Boolean
    ''' <summary>
    ''' Used only for updates, both in the statement's condition and as the id passed to the closing
    ''' helpers.
    ''' </summary>
    Dim _recordId As Integer
    ''' <summary>
    ''' Applies only to new records. When True, SaveClick refreshes lookups instead of closing,
    ''' unless _itemLookUp is set.
    ''' </summary>
    Dim _closeAfterSave As Boolean
    ''' <summary>
    ''' Routes the result through CloseWithResult and ProcessingState.PrimaryLayout instead of
    ''' CloseWithResultAndCount.
    ''' </summary>
    Dim _allowMultiple As Boolean
    ''' <summary>
    ''' When set, receives the new id as its EditValue after an insert, and the form then closes.
    ''' </summary>
    Dim _itemLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Dim _closeOnSelect As Boolean

    ''' <summary>
    ''' Default values of Optional parameters are compiled into each call site, so changing one here
    ''' needs the callers rebuilt; callers that pass arguments by position also depend on this
    ''' parameter order.
    ''' </summary>
    Public Sub New(ByVal isNewRecord As Boolean, Optional ByVal recordId As Integer = 0, Optional ByVal closeAfterSave As Boolean = False, Optional ByVal itemLookUp As DevExpress.XtraEditors.SearchLookUpEdit = Nothing, Optional ByVal allowMultiple As Boolean = False, Optional ByVal closeOnSelect As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _isNewRecord = isNewRecord
        ' recordId defaults to 0, so a caller opening an existing record must pass it.
        _recordId = recordId
        _closeAfterSave = closeAfterSave
        _allowMultiple = allowMultiple
        _closeOnSelect = closeOnSelect
        ' This is Nothing when the caller passes no editor, so every use of it needs a check.
        _itemLookUp = itemLookUp
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The finalizer path passes disposing False, when managed objects may already be
        ' finalized, so the container is disposed only on an explicit Dispose call; the Nothing
        ' check covers a form whose container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths so the base form always releases its own window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Filled by ResetDefaultValue and written together with the name on both insert and update.
    ''' </summary>
    Friend WithEvents CodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OvertimeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ScheduleLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ShiftLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmployeeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The Sixth and Seventh lookups are the only ones saved to both the main row and the detail
    ''' row, and the only ones written on every update.
    ''' </summary>
    Friend WithEvents SixthLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SeventhLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TaxNumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Its text is also copied to ProcessingState.PrimaryLayout.SelectedName by CloseWithResult.
    ''' </summary>
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ParentLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The First to Fifth lookups go to the main row only, and on update only when
    ''' ValidateLookUpEdit accepts them.
    ''' </summary>
    Friend WithEvents FirstLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FifthLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TaxNumberStatusIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Overwritten by SyncEditText from DescriptionTextEdit.
    ''' </summary>
    Friend WithEvents PrintDescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncentiveLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Detail1 to Detail4 are written on both insert and update.
    ''' </summary>
    Friend WithEvents Detail1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Detail2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Detail3TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Detail4TextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Supplies a value for the detail row on insert and is passed to the editor that
    ''' OpenDetailForm opens.
    ''' </summary>
    Friend WithEvents DetailLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TaxOfficeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InfoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents RemarksMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ValueTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActiveCheckEdit As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Saved on insert only; neither update statement includes it.
    ''' </summary>
    Friend WithEvents Detail5TextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The four Sub edits feed only the detail row inserted with a new record; the sub description
    ''' is cut to 50 by TruncateWithWarning.
    ''' </summary>
    Friend WithEvents SubNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubDescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubCodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubNotesTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OpeningDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OpeningNoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DefaultTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumberTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumberTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActionButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tePrefix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teStoreCode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents leOwner As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DeliveryContact As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DeliveryContactCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CompanyCode1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DeliveryAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents deliveryCompanyName As DevExpress.XtraEditors.LookUpEdit
End Class
