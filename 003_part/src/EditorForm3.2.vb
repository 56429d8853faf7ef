Partial Public NotInheritable Class EditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Dim PendingText As String = CallerVerifier.GetString2(-1144329556)
    Dim ManagedControls As New System.Collections.Generic.List(Of Control)
    Dim PendingItems As New System.Collections.Generic.List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, never during finalization, when
        ' they may already be collected.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        ' The base form is always disposed, even when Components is Nothing.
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
        Me.Components = New System.ComponentModel.Container()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager()
        Me.TopToolbar = New DevExpress.XtraBars.Bar()
        Me.SecondaryToolbar = New DevExpress.XtraBars.Bar()
        Me.TertiaryToolbar = New DevExpress.XtraBars.Bar()
        Me.PrimaryButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FileOpenDialog = New OpenFileDialog()
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GeneralGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GeneralGroupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox21 = New DevExpress.XtraEditors.TextEdit()
        Me.GeneralNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox19 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox17 = New DevExpress.XtraEditors.TextEdit()
        Me.GeneralTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox15 = New DevExpress.XtraEditors.TextEdit()
        Me.GeneralDescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox70 = New DevExpress.XtraEditors.TextEdit()
        Me.GeneralDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox58 = New DevExpress.XtraEditors.TextEdit()
        Me.GeneralOwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.TextBox68 = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox66 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox54 = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsFirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsSecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsFourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsThirdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsFourthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsFifthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsSixthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsFifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsSeventhEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsSixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsEighthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsSeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PhotoPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.PhotoBrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PhotoCaptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoCreditEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoCreditLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoSizeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoSizeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoFormatEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoFormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoTagEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoTagLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhotoLinkEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoLinkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinksGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LinksAddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinksRemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinksBehaviors = New DevExpress.Utils.Behaviors.BehaviorManager()
        Me.LinksFirstLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LinksSecondLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LinksOpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinksCopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinksUrlEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LinksUrlLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinksTitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LinksTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinksNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LinksNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesTab = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesSubjectEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesSubjectLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesBodyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesAuthorEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesAuthorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesTimeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesTimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesSourceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesSourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Memo12 = New DevExpress.XtraEditors.MemoEdit()
        Me.NotesRefEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesRefLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesVersionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesVersionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesStatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesPriorityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesPriorityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesCategoryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesCategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesCancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsEnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsEnabledLabel = New System.Windows.Forms.Label()
        Me.OptionsModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionsModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsAdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsFirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsSecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsLimitsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsLimitLabel = New System.Windows.Forms.Label()
        Me.OptionsLimitSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.OptionsNotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OptionsPrefixEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsPrefixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsSuffixEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsSuffixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsFormatEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsFormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsPathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryAverageEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryAverageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryMaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryMaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryRefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryPrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryCloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryTitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryTagEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryTagLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryRegionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryRegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummarySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryCommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SummaryCommentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryWebLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ContactTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ContactWebLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactEmailLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ContactEmailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactPhoneLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ContactPhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactFaxLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ContactFaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactSiteLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ContactNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactCityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactCityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ContactFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContactSecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContactThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContactFourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContactStreetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactStreetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactZipEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactZipLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactCountryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactCountryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactStateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactStateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactRegionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactRegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactPostEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactMobileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactHomeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactWorkEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactMobileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactHomeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactWorkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactAltEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactAltLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactLookUpLabel = New System.Windows.Forms.Label()
        Me.ContactLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ContactSearchLabel = New System.Windows.Forms.Label()
        Me.ContactSearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactGridLabel = New System.Windows.Forms.Label()
        Me.ContactSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ContactGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ContactSpinLabel = New System.Windows.Forms.Label()
        Me.ContactSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ContactFindButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContactComboLabel = New DevExpress.XtraEditors.LabelControl()
        Me.VehicleNumberCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ContactLastEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactLastLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FooterAgreeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FooterAgreeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopToolbar, Me.SecondaryToolbar, Me.TertiaryToolbar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrimaryButtonItem, Me.SecondaryButtonItem})
        Me.ToolbarManager.Form = Me
        Me.TopToolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrimaryButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondaryButtonItem)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.ToolbarManager
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.ToolbarManager
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.ToolbarManager
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.ToolbarManager
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTab, Me.DetailsTab, Me.NotesTab, Me.OptionsTab, Me.ContactTab})
        Me.GeneralGroup.Name = "GeneralGroup"
        Me.GeneralGroupLabel.Name = "GeneralGroupLabel"
        Me.TextBox21.Name = "GeneralNameEdit"
        Me.GeneralNameLabel.Name = "GeneralNameLabel"
        Me.TextBox19.Name = "GeneralCodeEdit"
        Me.TextBox17.Name = "GeneralTitleEdit"
        Me.GeneralTitleLabel.Name = "GeneralTitleLabel"
        Me.TextBox15.Name = "GeneralDescriptionEdit"
        Me.GeneralDescriptionLabel.Name = "GeneralDescriptionLabel"
        Me.TextBox70.Name = "GeneralDateEdit"
        Me.GeneralDateLabel.Name = "GeneralDateLabel"
        Me.TextBox58.Name = "GeneralOwnerEdit"
        Me.GeneralOwnerLabel.Name = "GeneralOwnerLabel"
        Me.TextBox68.Name = "DetailsValueEdit"
        Me.DetailsValueLabel.Name = "DetailsValueLabel"
        Me.ItemLookUp.Name = "DetailsCategoryLookUp"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.TextBox66.Name = "DetailsFirstEdit"
        Me.TextBox54.Name = "DetailsSecondEdit"
        Me.DetailsFirstLabel.Name = "DetailsFirstLabel"
        Me.DetailsSecondLabel.Name = "DetailsSecondLabel"
        Me.DetailsThirdLabel.Name = "DetailsThirdLabel"
        Me.DetailsFourthLabel.Name = "DetailsFourthLabel"
        Me.DetailsThirdEdit.Name = "DetailsThirdEdit"
        Me.DetailsFourthEdit.Name = "DetailsFourthEdit"
        Me.DetailsFifthEdit.Name = "DetailsFifthEdit"
        Me.DetailsSixthEdit.Name = "DetailsSixthEdit"
        Me.DetailsFifthLabel.Name = "DetailsFifthLabel"
        Me.DetailsSeventhEdit.Name = "DetailsSeventhEdit"
        Me.DetailsSixthLabel.Name = "DetailsSixthLabel"
        Me.DetailsEighthEdit.Name = "DetailsEighthEdit"
        Me.DetailsSeventhLabel.Name = "DetailsSeventhLabel"
        Me.PhotoGroup.Name = "PhotoGroup"
        Me.PhotoPathEdit.Name = "PhotoPathEdit"
        Me.PhotoPicture.Name = "PhotoPicture"
        Me.PhotoBrowseButton.Name = "PhotoBrowseButton"
        Me.PhotoCaptionEdit.Name = "PhotoCaptionEdit"
        Me.PhotoCaptionLabel.Name = "PhotoCaptionLabel"
        Me.PhotoCreditEdit.Name = "PhotoCreditEdit"
        Me.PhotoCreditLabel.Name = "PhotoCreditLabel"
        Me.PhotoSizeEdit.Name = "PhotoSizeEdit"
        Me.PhotoSizeLabel.Name = "PhotoSizeLabel"
        Me.PhotoFormatEdit.Name = "PhotoFormatEdit"
        Me.PhotoFormatLabel.Name = "PhotoFormatLabel"
        Me.PhotoDateEdit.Name = "PhotoDateEdit"
        Me.PhotoDateLabel.Name = "PhotoDateLabel"
        Me.PhotoNoteEdit.Name = "PhotoNoteEdit"
        Me.PhotoNoteLabel.Name = "PhotoNoteLabel"
        Me.PhotoTagEdit.Name = "PhotoTagEdit"
        Me.PhotoTagLabel.Name = "PhotoTagLabel"
        Me.PhotoLinkEdit.Name = "PhotoLinkEdit"
        Me.PhotoLinkLabel.Name = "PhotoLinkLabel"
        Me.LinksGroup.Name = "LinksGroup"
        Me.LinksAddButton.Name = "LinksAddButton"
        Me.LinksRemoveButton.Name = "LinksRemoveButton"
        Me.LinksFirstLink.Name = "LinksFirstLink"
        Me.LinksSecondLink.Name = "LinksSecondLink"
        Me.LinksOpenButton.Name = "LinksOpenButton"
        Me.LinksCopyButton.Name = "LinksCopyButton"
        Me.LinksUrlEdit.Name = "LinksUrlEdit"
        Me.LinksUrlLabel.Name = "LinksUrlLabel"
        Me.LinksTitleEdit.Name = "LinksTitleEdit"
        Me.LinksTitleLabel.Name = "LinksTitleLabel"
        Me.LinksNoteEdit.Name = "LinksNoteEdit"
        Me.LinksNoteLabel.Name = "LinksNoteLabel"
        Me.NotesSubjectEdit.Name = "NotesSubjectEdit"
        Me.NotesSubjectLabel.Name = "NotesSubjectLabel"
        Me.NotesBodyLabel.Name = "NotesBodyLabel"
        Me.NotesAuthorEdit.Name = "NotesAuthorEdit"
        Me.NotesAuthorLabel.Name = "NotesAuthorLabel"
        Me.NotesDateEdit.Name = "NotesDateEdit"
        Me.NotesTimeEdit.Name = "NotesTimeEdit"
        Me.NotesTimeLabel.Name = "NotesTimeLabel"
        Me.NotesSourceEdit.Name = "NotesSourceEdit"
        Me.NotesSourceLabel.Name = "NotesSourceLabel"
        Me.NotesGroup.Name = "NotesGroup"
        Me.Memo12.Name = "NotesBodyMemo"
        Me.NotesRefEdit.Name = "NotesRefEdit"
        Me.NotesRefLabel.Name = "NotesRefLabel"
        Me.NotesVersionEdit.Name = "NotesVersionEdit"
        Me.NotesVersionLabel.Name = "NotesVersionLabel"
        Me.NotesStatusEdit.Name = "NotesStatusEdit"
        Me.NotesStatusLabel.Name = "NotesStatusLabel"
        Me.NotesPriorityEdit.Name = "NotesPriorityEdit"
        Me.NotesPriorityLabel.Name = "NotesPriorityLabel"
        Me.NotesCategoryEdit.Name = "NotesCategoryEdit"
        Me.NotesCategoryLabel.Name = "NotesCategoryLabel"
        Me.NotesSaveButton.Name = "NotesSaveButton"
        Me.NotesCancelButton.Name = "NotesCancelButton"
        Me.NotesResetButton.Name = "NotesResetButton"
        Me.NotesPreviewButton.Name = "NotesPreviewButton"
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsApplyButton.Name = "OptionsApplyButton"
        Me.OptionsEnabledCheck.Name = "OptionsEnabledCheck"
        Me.OptionsEnabledLabel.Name = "OptionsEnabledLabel"
        Me.OptionsModeLookUp.Name = "OptionsModeLookUp"
        Me.OptionsModeLabel.Name = "OptionsModeLabel"
        Me.OptionsResetButton.Name = "OptionsResetButton"
        Me.OptionsAdvancedGroup.Name = "OptionsAdvancedGroup"
        Me.OptionsFirstCheck.Name = "OptionsFirstCheck"
        Me.OptionsSecondCheck.Name = "OptionsSecondCheck"
        Me.OptionsThirdCheck.Name = "OptionsThirdCheck"
        Me.OptionsLimitsGroup.Name = "OptionsLimitsGroup"
        Me.OptionsLimitLabel.Name = "OptionsLimitLabel"
        Me.OptionsLimitSpin.Name = "OptionsLimitSpin"
        Me.OptionsNotesMemo.Name = "OptionsNotesMemo"
        Me.OptionsPrefixEdit.Name = "OptionsPrefixEdit"
        Me.OptionsPrefixLabel.Name = "OptionsPrefixLabel"
        Me.OptionsSuffixEdit.Name = "OptionsSuffixEdit"
        Me.OptionsSuffixLabel.Name = "OptionsSuffixLabel"
        Me.OptionsFormatEdit.Name = "OptionsFormatEdit"
        Me.OptionsFormatLabel.Name = "OptionsFormatLabel"
        Me.OptionsPathEdit.Name = "OptionsPathEdit"
        Me.OptionsPathLabel.Name = "OptionsPathLabel"
        Me.SummaryGroup.Name = "SummaryGroup"
        Me.SummaryTotalEdit.Name = "SummaryTotalEdit"
        Me.SummaryTotalLabel.Name = "SummaryTotalLabel"
        Me.SummaryCountEdit.Name = "SummaryCountEdit"
        Me.SummaryCountLabel.Name = "SummaryCountLabel"
        Me.SummaryAverageEdit.Name = "SummaryAverageEdit"
        Me.SummaryAverageLabel.Name = "SummaryAverageLabel"
        Me.SummaryMaxEdit.Name = "SummaryMaxEdit"
        Me.SummaryMaxLabel.Name = "SummaryMaxLabel"
        Me.SummaryRefreshButton.Name = "SummaryRefreshButton"
        Me.SummaryExportButton.Name = "SummaryExportButton"
        Me.SummaryPrintButton.Name = "SummaryPrintButton"
        Me.SummaryCloseButton.Name = "SummaryCloseButton"
        Me.SummaryTitleEdit.Name = "SummaryTitleEdit"
        Me.SummaryTitleLabel.Name = "SummaryTitleLabel"
        Me.SummaryNoteEdit.Name = "SummaryNoteEdit"
        Me.SummaryNoteLabel.Name = "SummaryNoteLabel"
        Me.SummaryTagEdit.Name = "SummaryTagEdit"
        Me.SummaryTagLabel.Name = "SummaryTagLabel"
        Me.SummaryCodeEdit.Name = "SummaryCodeEdit"
        Me.SummaryCodeLabel.Name = "SummaryCodeLabel"
        Me.SummaryRegionEdit.Name = "SummaryRegionEdit"
        Me.SummaryRegionLabel.Name = "SummaryRegionLabel"
        Me.SummaryFirstButton.Name = "SummaryFirstButton"
        Me.SummarySecondButton.Name = "SummarySecondButton"
        Me.SummaryCommentMemo.Name = "SummaryCommentMemo"
        Me.SummaryCommentLabel.Name = "SummaryCommentLabel"
        Me.SummaryWebLink.Name = "SummaryWebLink"
        Me.ContactWebLabel.Name = "ContactWebLabel"
        Me.ContactEmailLink.Name = "ContactEmailLink"
        Me.ContactEmailLabel.Name = "ContactEmailLabel"
        Me.ContactPhoneLink.Name = "ContactPhoneLink"
        Me.ContactPhoneLabel.Name = "ContactPhoneLabel"
        Me.ContactFaxLink.Name = "ContactFaxLink"
        Me.ContactFaxLabel.Name = "ContactFaxLabel"
        Me.ContactSiteLink.Name = "ContactSiteLink"
        Me.ContactNameEdit.Name = "ContactNameEdit"
        Me.ContactNameLabel.Name = "ContactNameLabel"
        Me.ContactCityEdit.Name = "ContactCityEdit"
        Me.ContactCityLabel.Name = "ContactCityLabel"
        Me.ContactGroup.Name = "ContactGroup"
        Me.ContactFirstButton.Name = "ContactFirstButton"
        Me.ContactSecondButton.Name = "ContactSecondButton"
        Me.ContactThirdButton.Name = "ContactThirdButton"
        Me.ContactFourthButton.Name = "ContactFourthButton"
        Me.ContactStreetEdit.Name = "ContactStreetEdit"
        Me.ContactStreetLabel.Name = "ContactStreetLabel"
        Me.ContactZipEdit.Name = "ContactZipEdit"
        Me.ContactZipLabel.Name = "ContactZipLabel"
        Me.ContactCountryEdit.Name = "ContactCountryEdit"
        Me.ContactCountryLabel.Name = "ContactCountryLabel"
        Me.ContactStateEdit.Name = "ContactStateEdit"
        Me.ContactStateLabel.Name = "ContactStateLabel"
        Me.ContactRegionEdit.Name = "ContactRegionEdit"
        Me.ContactRegionLabel.Name = "ContactRegionLabel"
        Me.ContactPostEdit.Name = "ContactPostEdit"
        Me.ContactMobileEdit.Name = "ContactMobileEdit"
        Me.ContactHomeEdit.Name = "ContactHomeEdit"
        Me.ContactWorkEdit.Name = "ContactWorkEdit"
        Me.ContactMobileLabel.Name = "ContactMobileLabel"
        Me.ContactHomeLabel.Name = "ContactHomeLabel"
        Me.ContactWorkLabel.Name = "ContactWorkLabel"
        Me.ContactAltEdit.Name = "ContactAltEdit"
        Me.ContactAltLabel.Name = "ContactAltLabel"
        Me.ContactLookUpLabel.Name = "ContactLookUpLabel"
        Me.ContactLookUp.Name = "ContactLookUp"
        Me.ContactSearchLabel.Name = "ContactSearchLabel"
        Me.ContactSearchEdit.Name = "ContactSearchEdit"
        Me.ContactGridLabel.Name = "ContactGridLabel"
        Me.ContactSearchLookUp.Name = "ContactSearchLookUp"
        Me.ContactSpinLabel.Name = "ContactSpinLabel"
        Me.ContactSpinEdit.Name = "ContactSpinEdit"
        Me.ContactFindButton.Name = "ContactFindButton"
        Me.ContactComboLabel.Name = "ContactComboLabel"
        Me.VehicleNumberCombo.Name = "ContactComboBox"
        Me.ContactLastEdit.Name = "ContactLastEdit"
        Me.ContactLastLabel.Name = "ContactLastLabel"
        Me.FooterGroup.Name = "FooterGroup"
        Me.FooterAgreeCheck.Name = "FooterAgreeCheck"
        Me.FooterAgreeLabel.Name = "FooterAgreeLabel"
        Me.FooterNoteEdit.Name = "FooterNoteEdit"
        Me.MainTabs.Name = "MainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GeneralGroup, Me.GeneralGroupLabel, Me.TextBox21, Me.GeneralNameLabel, Me.TextBox19, Me.TextBox17, _
            Me.GeneralTitleLabel, Me.TextBox15, Me.GeneralDescriptionLabel, Me.TextBox70, Me.GeneralDateLabel, Me.TextBox58, _
            Me.GeneralOwnerLabel, Me.TextBox68, Me.DetailsValueLabel, Me.ItemLookUp, Me.DetailsGroup, Me.TextBox66, _
            Me.TextBox54, Me.DetailsFirstLabel, Me.DetailsSecondLabel, Me.DetailsThirdLabel, Me.DetailsFourthLabel, Me.DetailsThirdEdit, _
            Me.DetailsFourthEdit, Me.DetailsFifthEdit, Me.DetailsSixthEdit, Me.DetailsFifthLabel, Me.DetailsSeventhEdit, Me.DetailsSixthLabel, _
            Me.DetailsEighthEdit, Me.DetailsSeventhLabel, Me.PhotoGroup, Me.PhotoPathEdit, Me.PhotoPicture, Me.PhotoBrowseButton, _
            Me.PhotoCaptionEdit, Me.PhotoCaptionLabel, Me.PhotoCreditEdit, Me.PhotoCreditLabel, Me.PhotoSizeEdit, Me.PhotoSizeLabel, _
            Me.PhotoFormatEdit, Me.PhotoFormatLabel, Me.PhotoDateEdit, Me.PhotoDateLabel, Me.PhotoNoteEdit, Me.PhotoNoteLabel, _
            Me.PhotoTagEdit, Me.PhotoTagLabel, Me.PhotoLinkEdit, Me.PhotoLinkLabel, Me.LinksGroup, Me.LinksAddButton, _
            Me.LinksRemoveButton, Me.LinksFirstLink, Me.LinksSecondLink, Me.LinksOpenButton, Me.LinksCopyButton, Me.LinksUrlEdit, _
            Me.LinksUrlLabel, Me.LinksTitleEdit, Me.LinksTitleLabel, Me.LinksNoteEdit, Me.LinksNoteLabel, Me.NotesSubjectEdit, _
            Me.NotesSubjectLabel, Me.NotesBodyLabel, Me.NotesAuthorEdit, Me.NotesAuthorLabel, Me.NotesDateEdit, Me.NotesTimeEdit, _
            Me.NotesTimeLabel, Me.NotesSourceEdit, Me.NotesSourceLabel, Me.NotesGroup, Me.Memo12, Me.NotesRefEdit, _
            Me.NotesRefLabel, Me.NotesVersionEdit, Me.NotesVersionLabel, Me.NotesStatusEdit, Me.NotesStatusLabel, Me.NotesPriorityEdit, _
            Me.NotesPriorityLabel, Me.NotesCategoryEdit, Me.NotesCategoryLabel, Me.NotesSaveButton, Me.NotesCancelButton, Me.NotesResetButton, _
            Me.NotesPreviewButton, Me.OptionsGroup, Me.OptionsApplyButton, Me.OptionsEnabledCheck, Me.OptionsEnabledLabel, Me.OptionsModeLookUp, _
            Me.OptionsModeLabel, Me.OptionsResetButton, Me.OptionsAdvancedGroup, Me.OptionsFirstCheck, Me.OptionsSecondCheck, Me.OptionsThirdCheck, _
            Me.OptionsLimitsGroup, Me.OptionsLimitLabel, Me.OptionsLimitSpin, Me.OptionsNotesMemo, Me.OptionsPrefixEdit, Me.OptionsPrefixLabel, _
            Me.OptionsSuffixEdit, Me.OptionsSuffixLabel, Me.OptionsFormatEdit, Me.OptionsFormatLabel, Me.OptionsPathEdit, Me.OptionsPathLabel, _
            Me.SummaryGroup, Me.SummaryTotalEdit, Me.SummaryTotalLabel, Me.SummaryCountEdit, Me.SummaryCountLabel, Me.SummaryAverageEdit, _
            Me.SummaryAverageLabel, Me.SummaryMaxEdit, Me.SummaryMaxLabel, Me.SummaryRefreshButton, Me.SummaryExportButton, Me.SummaryPrintButton, _
            Me.SummaryCloseButton, Me.SummaryTitleEdit, Me.SummaryTitleLabel, Me.SummaryNoteEdit, Me.SummaryNoteLabel, Me.SummaryTagEdit, _
            Me.SummaryTagLabel, Me.SummaryCodeEdit, Me.SummaryCodeLabel, Me.SummaryRegionEdit, Me.SummaryRegionLabel, Me.SummaryFirstButton, _
            Me.SummarySecondButton, Me.SummaryCommentMemo, Me.SummaryCommentLabel, Me.SummaryWebLink, Me.ContactWebLabel, Me.ContactEmailLink, _
            Me.ContactEmailLabel, Me.ContactPhoneLink, Me.ContactPhoneLabel, Me.ContactFaxLink, Me.ContactFaxLabel, Me.ContactSiteLink, _
            Me.ContactNameEdit, Me.ContactNameLabel, Me.ContactCityEdit, Me.ContactCityLabel, Me.ContactGroup, Me.ContactFirstButton, _
            Me.ContactSecondButton, Me.ContactThirdButton, Me.ContactFourthButton, Me.ContactStreetEdit, Me.ContactStreetLabel, Me.ContactZipEdit, _
            Me.ContactZipLabel, Me.ContactCountryEdit, Me.ContactCountryLabel, Me.ContactStateEdit, Me.ContactStateLabel, Me.ContactRegionEdit, _
            Me.ContactRegionLabel, Me.ContactPostEdit, Me.ContactMobileEdit, Me.ContactHomeEdit, Me.ContactWorkEdit, Me.ContactMobileLabel, _
            Me.ContactHomeLabel, Me.ContactWorkLabel, Me.ContactAltEdit, Me.ContactAltLabel, Me.ContactLookUpLabel, Me.ContactLookUp, _
            Me.ContactSearchLabel, Me.ContactSearchEdit, Me.ContactGridLabel, Me.ContactSearchLookUp, Me.ContactSpinLabel, Me.ContactSpinEdit, _
            Me.ContactFindButton, Me.ContactComboLabel, Me.VehicleNumberCombo, Me.ContactLastEdit, Me.ContactLastLabel, Me.FooterGroup, _
            Me.FooterAgreeCheck, Me.FooterAgreeLabel, Me.FooterNoteEdit, Me.MainTabs})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Name = "EditorForm3"
        Me.ResumeLayout(False)
    End Sub
End Class
