' Declares the controls and per-instance fields that the form's other partial reads and writes.
' Provider credential and endpoint boxes are copied to and from a ConnectionSettings object whose
' JSON is kept in Memo12. The option checks, lookups and spin editors map to a Settings2 object
' whose JSON is kept in Memo42. On submit, both JSON texts are rebuilt from the controls and
' handed to FormLauncher. The record is then written through one update script built from
' TableName, KeyColumn, TableColumns and RecordId. Declaring the controls WithEvents lets handlers
' in either partial attach to them with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class EditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private Components As System.ComponentModel.IContainer

    Friend WithEvents NotesSubjectLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesBodyLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Holds the ESKAP_FetchCustomerInfo endpoint. FillEskapEndpoints and FillEskapDefaultEndpoints
    ''' each overwrite it with a different preset string, so a save after either one drops any
    ''' hand-edited value.
    ''' </summary>
    Friend WithEvents TextBox68 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesAuthorLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Holds the ESKAP password. FocusEskapPassword toggles its mask through
    ''' AppHelper.TogglePasswordMask, and Alt+Shift+E replaces its text with a preset.
    ''' </summary>
    Friend WithEvents TextBox70 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Holds the ESKAP username. Alt+Shift+E replaces it together with the password, token and
    ''' customer id boxes, then calls FillEskapEndpoints to refill the endpoint boxes.
    ''' </summary>
    Friend WithEvents TextBox72 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesTimeLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Neither Save method reads it. Alt+Shift+D sets its text, and FocusOutputField toggles its
    ''' password mask.
    ''' </summary>
    Friend WithEvents TextEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesSourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesGroup As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Source and target of the ConnectionSettings JSON. LoadProviderSettings parses it,
    ''' SaveProviderSettings replaces it as a whole, and RunSubmission copies it to
    ''' FormLauncher.DocumentType again only after a successful database write.
    ''' </summary>
    Friend WithEvents Memo12 As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' One of the TextEdits that both FillDefaultLabels and FillPlaceholderTexts set, each from a
    ''' different string set. Whichever handler ran last decides the text.
    ''' </summary>
    Friend WithEvents TextEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesRefLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesVersionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesPriorityLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Alt+Shift+D is the only shown code that writes it, and neither settings JSON includes it.
    ''' </summary>
    Friend WithEvents TextEdit59 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesCategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotesCancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotesResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotesPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionsApplyButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Round-trips Settings2.AD_ExportXML through Memo42. Checked is a plain Boolean, so this step
    ''' can't fail during a save.
    ''' </summary>
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This is a standard Windows Forms Label, not a DevExpress LabelControl like its neighbours.
    ''' DevExpress skin and LookAndFeel settings do not style it.
    ''' </summary>
    Friend WithEvents OptionsEnabledLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Its EditValue is stored in DCL_TypeCompany only when GridHelper.ValidateLookUpEdit accepts
    ''' it. Otherwise the saved JSON gets the Settings2 constructor value, not the id that was
    ''' loaded.
    ''' </summary>
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionsModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsAdvancedGroup As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' CheckBox30, CheckBox36 and CheckBox38 map, in that order, to AD_AutoFilterLinks,
    ''' AD_ZeroNetValueNoSent and AD_GroupingDetails, both on load and on save.
    ''' </summary>
    Friend WithEvents CheckBox30 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckBox36 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckBox38 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsLimitsGroup As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' This is also a standard Windows Forms Label, so it is likewise left out of DevExpress
    ''' skinning.
    ''' </summary>
    Friend WithEvents OptionsLimitLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Saved as AD_DaysBefore through CInt, which rounds halves to even. A fractional value of 2.5
    ''' would be stored as 2 and 3.5 as 4.
    ''' </summary>
    Friend WithEvents DaysBeforeEdit As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Holds the Settings2 JSON. SaveDefaultSettings replaces it and copies it to
    ''' FormLauncher.PostingGroup, and RunSubmission then passes that copy to
    ''' InvoiceModels.LoadStatus.
    ''' </summary>
    Friend WithEvents Memo42 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TextEdit63 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsPrefixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit65 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsSuffixLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Also set by both label-filling handlers. Neither settings JSON includes it, so its text
    ''' reaches storage only if the update script built from FormControls picks it up.
    ''' </summary>
    Friend WithEvents TextEdit79 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsFormatLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Holds the Parochos access-token expiry as culture-formatted text. Alt+Shift+T or
    ''' Alt+Shift+F10 flips its visibility together with the other token fields. If it is edited
    ''' into text that CDate can't read, the save leaves both expiry members at their constructor
    ''' values.
    ''' </summary>
    Friend WithEvents ZipText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsPathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryAverageEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryAverageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryMaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryMaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryRefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryPrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryCloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryTitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryNoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryTagEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryTagLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryRegionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryRegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummarySecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Memo76 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SummaryCommentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryWebLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ContactTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContactWebLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactEmailLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ContactEmailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactPhoneLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ContactPhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactFaxLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ContactFaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactSiteLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ContactNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactCityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactCityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ContactFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContactSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContactThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContactFourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContactStreetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactStreetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactZipEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactZipLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactCountryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactCountryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactStateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactStateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactRegionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactRegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactPostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactMobileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactHomeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactWorkEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactMobileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactHomeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactWorkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactAltEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactAltLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This field and the other System.Windows.Forms.Label fields on the contact page are standard
    ''' labels. They keep Windows Forms styling rather than following the DevExpress skin.
    ''' </summary>
    Friend WithEvents ContactLookUpLabel As System.Windows.Forms.Label
    Friend WithEvents ContactLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ContactSearchLabel As System.Windows.Forms.Label
    Friend WithEvents ContactSearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactGridLabel As System.Windows.Forms.Label
    Friend WithEvents ContactSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ContactGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContactSpinLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Maps to ESKAP_PliromesCheckPoso. Load and save each wrap it in its own Try, so a bad value
    ''' here affects only this member. Saving uses CInt, so 7.5 is stored as 8 and 6.5 as 6.
    ''' </summary>
    Friend WithEvents PaymentCheckAmountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ContactFindButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContactComboLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Only its Text is saved into VehicleNumber, so a typed value is kept even when it is not in
    ''' the list. ShowInfoMessage fills its items through GridHelper.FillComboBoxFromCode, and
    ''' ShowHelpDialog passes it to DataAccess2.OpenComboChildForm.
    ''' </summary>
    Friend WithEvents VehicleNumberCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ContactLastEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactLastLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Round-trips Settings2.AD_CommentsSend through Memo42.
    ''' </summary>
    Friend WithEvents CommentsSendCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FooterAgreeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterNoteEdit As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' The schema of TableName. This is an instance field, not Shared, so each open EditorForm3
    ''' holds its own.
    ''' </summary>
    Dim TableColumns As ProcessingState.ColumnLists
    Dim PendingStatus As String
    ''' <summary>
    ''' RunSubmission passes it, together with TableName, TableColumns and RecordId, to
    ''' DataAccess2.BuildUpdateSql. That call produces the single script run on submit.
    ''' </summary>
    Dim KeyColumn As String
    Dim SelectSql As String
    ''' <summary>
    ''' The id of the record this form loads and saves (Load sets it to 1). This is an instance
    ''' field, so open forms share none.
    ''' </summary>
    Dim RecordId As Integer
    ''' <summary>
    ''' This starts at 0, which is also the index of a first item. Until something sets it, the
    ''' default can't be told apart from a real choice of that first entry.
    ''' </summary>
    Dim SelectedIndex As Integer
    ''' <summary>
    ''' This starts as False, so a freshly created form reports no unsaved changes until something
    ''' sets it.
    ''' </summary>
    Dim IsDirty As Boolean
End Class
