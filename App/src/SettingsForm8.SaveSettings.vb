' Saves this settings form to the registry, closes the form, lets the user pick an image file with
' a live preview, and opens child forms tied to two lookups. A save click runs SaveSettings, then
' always runs LicenseManager.CheckLicenseState, even if saving failed. SaveSettings writes each
' control to DataAccess.SettingsKey, one value at a time and in a fixed order, with the value
' names supplied by CallerVerifier.GetString2. Picking an image changes TitleEdit, and its
' TextChanged handler then refreshes PreviewPicture.
Imports Microsoft.Win32
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class SettingsForm8
    Inherits DevExpress.XtraEditors.XtraForm

    'ذخیره تنظیمات
    Private Sub SaveSettings()
        Try

            ' The writes are not atomic. If any SetValue throws, the values already written stay
            ' in the registry, the rest are skipped, and control goes to the Catch. A SetValue
            ' call with a value of Nothing throws ArgumentNullException, so a lookup value of
            ' Nothing ends the save at that point.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144390225), AppHelper.GetLookUpValueOrNull(languageLookup, False), RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144390300), AppHelper.GetLookUpValueOrNull(ThemeLookup, False), RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144231079), AppHelper.GetLookUpValueOrNull(RegionLookup, False), RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144230953), AppHelper.GetLookUpValueOrNull(TimeZoneLookup, False), RegistryValueKind.[String])
            ' A Boolean written with RegistryValueKind.DWord is converted to an integer, so True
            ' is stored as 1 and False as 0.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328789), EnableCheck2.Checked, RegistryValueKind.[DWord])
            ' Text boxes are stored as raw strings with no trimming or validation here.
            ' Numeric-looking fields such as port, timeout or width are kept as text, so any
            ' parsing happens wherever they are read back.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144325737), PathEdit2.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328366), PortEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117404), PasswordEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144118496), NameEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117899), TimeoutEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328379), UserEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117424), FolderEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328619), OffsetEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328642), OpacityEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328628), ScaleEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328328), FilterEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144105847), ServerEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328297), TitleEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328555), WidthEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328592), DepthEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143886063), headerEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328602), HeightEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144098548), RetryEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143885762), pathEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143885335), codeEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144106151), AppHelper.GetLookUpValueOrNull(CategoryLookup, False), RegistryValueKind.[String])
            ' Color.Name returns the known name for named colors, for example "Red". For other
            ' colors it returns the ARGB hex digits, so Color.FromArgb(255, 16, 32, 48) is stored
            ' as "ff102030".
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059851), AccentColorEdit.Color.Name, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059885), BorderColorEdit.Color.Name, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059911), ForeColorEdit.Color.Name, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059963), BackColorEdit.Color.Name, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142446373), HighlightColorEdit.Color.Name, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142446804), ShadowColorEdit.Color.Name, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117878), noteEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144118073), phoneEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144118030), emailEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144118060), UserEdit2.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144114882), AppHelper.GetLookUpValueOrNull(SummaryLookup, False), RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144114928), SummaryEdit.Text, RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142445992), AppHelper.GetLookUpValueOrNull(ThemeLookup2, False), RegistryValueKind.[String])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142089158), EnableCheck.Checked, RegistryValueKind.[DWord])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142088936), SilentCheck.Checked, RegistryValueKind.[DWord])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142088815), FlagCheck.Checked, RegistryValueKind.[DWord])
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144897598), autoCheck.Checked, RegistryValueKind.[DWord])
            ' This value is written with the String kind, so it is stored as its ToString text
            ' rather than as a DWORD like the check boxes.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143647112), countSpin.Value, RegistryValueKind.[String])

            ' Reached only when every SetValue above has succeeded.
            GridHelper.ShowWarningNotice(String.Empty)
        Catch ex As Exception
            ' Shows the exception message from the first write that failed; the 10000 is passed
            ' through to ShowTimedAlert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Handler for the save bar item. The inner Try discards any exception that escapes
    ''' SaveSettings, so the Finally block always goes on to the license check.
    ''' </summary>
    Private Sub HandleSaveItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Try
                SaveSettings()
            Catch
            End Try

        Finally
            ' Runs after every save attempt, whether it succeeded or not.
            LicenseManager.CheckLicenseState()
        End Try
    End Sub
    'بستن و لغو

    Private Sub CloseItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ' Closing writes nothing, so edits are lost unless the save item was clicked first.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Despite its name, this handler opens a filtered file browser that starts from TitleEdit's
    ''' current text and puts the chosen result back into TitleEdit. An exception is discarded and
    ''' leaves TitleEdit unchanged.
    ''' </summary>
    Private Sub NormalizePathEdit(ByVal sender As Object, ByVal e As EventArgs)
        Try
            TitleEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144197401), TitleEdit.Text, False, CallerVerifier.GetString2(-1144197463), String.Empty)
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Runs on every change to TitleEdit, including typing and the assignment made by the browse
    ''' handler, so the preview always follows the current path.
    ''' </summary>
    Private Sub RefreshPreviewImage(ByVal sender As Object, ByVal e As EventArgs) Handles TitleEdit.TextChanged
        GridHelper.ShowPreviewImage(PreviewPicture, TitleEdit.Text)
    End Sub

    Private Sub OpenEditorForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A new form is built only when ActivateOwnedForm returns False for this key.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880725)) = False Then
                ' The lookup's current value is converted to an integer with -1 as the fallback,
                ' so an empty selection is passed to the form as the string "-1".
                Dim sho As Integer = DataAccess2.ToIntOrDefault(languageLookup.EditValue, -1)
                Dim frm As New RecordListForm11(CallerVerifier.GetString2(-1144101327), "", "", CStr(sho), True, True, True, languageLookup, Nothing)
                ' Making the new form an owned form of this one keeps it in front of this form and
                ' closes it along with this form.
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Mirrors OpenEditorForm but works on ThemeLookup and uses a different activation key. It
    ''' passes the same first constructor argument as the editor form.
    ''' </summary>
    Private Sub OpenViewerForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880810)) = False Then
                Dim sho As Integer = DataAccess2.ToIntOrDefault(ThemeLookup.EditValue, -1)
                Dim frm As New GridEditorForm17(CallerVerifier.GetString2(-1144101327), "", "", CStr(sho), True, True, True, ThemeLookup, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch : End Try
    End Sub
End Class
