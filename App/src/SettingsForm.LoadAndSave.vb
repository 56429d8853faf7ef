' Loads and saves the settings form's values against the registry key exposed by
' DataAccess.SettingsKey. On load, the form checks permission for feature 210, binds the category
' lookup from a file path kept in its Tag, fills the controls through LoadSettings and then calls
' three handlers directly so that dependent controls match the loaded values. The Finally block
' then sets the title, shows one of two tab pages and translates the form. Saving writes the
' editors back to the same key, with text as String values and check states as DWord values.
' Errors on either path are shown as a timed alert rather than passed on.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class SettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in any part of this partial
    ''' class can bind to their events.
    ''' </summary>
    Friend WithEvents TitleLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UserNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThemeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AdvancedGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EnableLoggingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EnableCacheCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoStartCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VersionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeoutCaption As System.Windows.Forms.Label
    Friend WithEvents TimeoutSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents NetworkGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RetryCaption As System.Windows.Forms.Label
    Friend WithEvents RetrySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ProxyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ResetButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearCacheButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UseSslCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents KeepAliveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShowTipsCheck As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Closing from the bar button only closes the form and does not save first, so edits are kept
    ''' only if the save item was used before.
    ''' </summary>
    Private Sub OnCloseItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _barButtonClose.ItemClick
        Close()
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The feature number 210 is passed to the permission check and is also inserted into
            ' the error text below, so both must be changed together.
            If MainMenuHelper.IsFeatureAllowed(210, CallerVerifier.GetString2(-1144247508)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 210 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            ' The lookup's source path is built once and stored in its Tag, so any later code that
            ' reads CategoryLookUp.Tag gets the same path that the binding on the next line used.
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            ' LoadSettings runs after the category binding, so a stored category value can be
            ' matched against items that are already in the list.
            LoadSettings()
            ' These handlers are called directly with Nothing for sender and event args, so they
            ' must not dereference either. Their order matters: enabled states are set before the
            ' passphrase and the encrypted fields are refreshed from the values just loaded.
            ToggleEnabledState(Nothing, Nothing)
            EncryptPassphrase(Nothing, Nothing)
            UpdateEncryptedFields(Nothing, Nothing)
        Catch ex As Exception
            ' Any failure in the steps above skips the remaining ones but still reaches the
            ' Finally block, so the title, the tab choice and the translation are always applied.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The title is the translated caption joined to the registry path, which shows the
            ' user which key the settings come from.
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142428582)) & CallerVerifier.GetString2(-1144346843) & DataAccess.RegistryPath
            ' A missing value defaults to False, and False = 0 is True in Visual Basic, so without
            ' a stored value the second page is hidden and the first is shown. Any nonzero value
            ' hides the first page instead, so exactly one of the two pages stays visible.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924278), False) = 0 Then
                SecondTabPage.PageVisible = False
            Else
                FirstTabPage.PageVisible = False
            End If
            ' Translation runs last so that it covers the controls as they stand after loading and
            ' after the page visibility has been set.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub OnSaveItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' SaveSettings catches its own exceptions, so the notice below appears even when some
            ' registry writes failed. The empty Catch here only swallows errors from the notice
            ' itself.
            SaveSettings()
            GridHelper.ShowWarningNotice(String.Empty)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Values are written one at a time. An exception stops the sequence at that point, so the
    ''' values written before it stay in the registry and the ones after it are skipped.
    ''' </summary>
    Private Sub SaveSettings()
        Try
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142447638), ServerNameEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            ' The lookup values go through AppHelper.GetLookUpValueOrNull. A null value passed to
            ' RegistryKey.SetValue throws, which would end the save at this line.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144149713), AppHelper.GetLookUpValueOrNull(CategoryLookUp, False), Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1141924271), AppHelper.GetLookUpValueOrNull(ThemeLookUp, False), Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142501570), DescriptionEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142501287), CodeEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142501174), StatusEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142501157), ReferenceEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142502136), AttachmentPathEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142501227), NotesEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142501656), AmountEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142502586), NameEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142498265), PhoneEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142447632), CityEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142447662), AddressEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143904206), RegionEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142140130), CountryEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142139713), PostalEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142151921), PasswordEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142152356), EndEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142151253), YearEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142151265), NoteEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142151099), PriceEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142150676), QuantityEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142152339), UserNameEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            ' With the DWord kind, SetValue converts the Boolean to an integer, so a checked box
            ' is stored as 1 and an unchecked one as 0. Code that reads these values should
            ' compare them against 0, as the load code does.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144252330), AutoStartCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142118970), EnableCacheCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142053676), EnableLoggingCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            ' The spin values are Decimal but are stored with the String kind, so they are saved
            ' as their text form; a timeout of 30 becomes "30". Code that reads them back must
            ' parse the text.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142447694), TimeoutSpin.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142503467), RetrySpin.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142502401), ProxyCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142503503), DatabaseEdit.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142447719), UseSslCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142498354), KeepAliveCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142152181), ShowTipsCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
        Catch ex As Exception
            ' The same alert and the same 10000 argument are used as in the load path, so save and
            ' load errors look alike to the user.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
