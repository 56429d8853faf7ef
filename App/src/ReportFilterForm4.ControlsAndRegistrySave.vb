' Declares the controls of a DevExpress XtraForm, which is sealed and split into partial files,
' and saves two of their values when the form closes. Every control field is declared WithEvents,
' so methods of this class can handle its events through Handles clauses. The close handler reads
' the text of AccountEdit and SavePathEdit and writes each as a string value under
' DataAccess.SettingsKey. The value names come from CallerVerifier.GetString2.
Partial NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Group, label and editor fields in this block are WithEvents, so replacing one at run time
    ''' moves its Handles bindings to the new instance.
    ''' </summary>
    Friend WithEvents GeneralGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GeneralLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A CheckedComboBoxEdit lets the user tick several items in one drop-down, unlike a plain
    ''' combo box.
    ''' </summary>
    Friend WithEvents GeneralOptionsCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    ''' <summary>
    ''' StatusLabel and EndDateLabel are standard WinForms labels rather than DevExpress
    ''' LabelControls, so they take WinForms appearance settings.
    ''' </summary>
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' DateEdit pairs a text box with a calendar drop-down for picking a date.
    ''' </summary>
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents UsersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StopButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PagesTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UserNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeoutEditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ServerHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LevelCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LevelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModeCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SavePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RowCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeoutEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TimeoutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PortEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HostLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AutoStartCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AdvancedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AdvancedGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AdvancedLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThresholdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RetryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RetryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DelayEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DelayLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Runs after the form has closed, whichever way it was closed. The control text is still
    ''' readable here because the fields still refer to the controls.
    ''' </summary>
    Private Sub SaveRegistrySettings(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' SetValue creates the named value or overwrites an existing one.
            ' RegistryValueKind.String stores it as a plain registry string. Both writes share one
            ' Try block, so if this write throws, the save-path write below is skipped. The
            ' exception is then caught and discarded, and the close continues.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143719136), AccountEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            ' Saved under a different value name from the account text, so the two settings are
            ' kept apart under the same key.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143719167), SavePathEdit.Text, Microsoft.Win32.RegistryValueKind.String)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fields declared after the handler are class members like those above it, so their position
    ''' in the file has no effect on behaviour.
    ''' </summary>
    Friend WithEvents OptionsPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbup_06 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Another multi-select CheckedComboBoxEdit, declared WithEvents like the rest.
    ''' </summary>
    Friend WithEvents CompanyCodesEdit As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RichTextEdit12 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelInfo12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbCode_06 As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
