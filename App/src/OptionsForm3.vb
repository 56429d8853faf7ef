' Sets up an options form whose editors are filled from an XML settings file. On load, OnFormLoad
' checks a feature gate and a second condition, shows a wait form, and then calls
' PopulateDefaults. PopulateDefaults fills the two lookups and the mode combo, then calls
' LoadSettingsFromXml(True). LoadSettingsFromXml takes the settings path from
' DataAccess.SettingsKey or an open-file dialog and copies each XML element into its editor. The
' lists are filled before the saved values are applied, so those values land on editors that
' already have their items.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.IO

Partial Public NotInheritable Class OptionsForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Designer editor fields; most of them receive their values in LoadSettingsFromXml.
    ''' </summary>
    Friend WithEvents TabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetGroupMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SetCheckOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetLabelTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetComboMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GetTextServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SetLabelServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelPort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabelUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SetLabelPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabelPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetGroupColors As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetLabelColor As System.Windows.Forms.Label
    Friend WithEvents GetSpinWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetLabelWidth As System.Windows.Forms.Label
    Friend WithEvents GetSpinHeight As DevExpress.XtraEditors.SpinEdit

    ''' <summary>
    ''' Has the signature of a bar-item click handler and shows the form returned by
    ''' GetFormInstance, owned by this form. Any exception is swallowed, so a failure simply shows
    ''' nothing.
    ''' </summary>
    Private Sub ShowLinkedForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            AppHost.AppHost.GetFormInstance().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs two gate checks, each of which shows a message and closes the form. Afterwards it loads
    ''' the defaults, and in every outcome it translates the form and closes the wait form.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 164 is checked here; the same number is appended to the error text together
            ' with AppHelper.AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(164, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 164 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The wait form stays up during loading; the Finally block closes it on both the
            ' success and the exception paths.
            SplashScreenManager.ShowForm(CType(Me, Form), GetType(WaitForm), True, True, False)

            ' Both conditions must hold: the sentinel must equal 784512 and the entry CodeChars(5)
            ' must match the fixed string.
            If MainMenuHelper.SentinelValue = 784512 Then
                If FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144099316) Then
                    ' The wait form is closed before the message box so it does not sit over it.
                    ' The False argument lets the second CloseForm in Finally run without raising.
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If
            End If

            ' Errors inside PopulateDefaults are caught by its own handler, so they never reach
            ' the Catch below.
            PopulateDefaults()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translation sits in Finally so captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, MenuBarManager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub PopulateDefaults()
        Try
            ' Builds the ThemeLookup source string by alternating fixed fragments with translated
            ' fragments. The result is kept in Tag and read back as the second argument to
            ' BindLookUpFromFile.
            Dim w As String
            w = CallerVerifier.GetString2(-1144288351)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144288374)) & CallerVerifier.GetString2(-1144288407)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144288498)) & CallerVerifier.GetString2(-1144310472)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144288023)) & CallerVerifier.GetString2(-1144310041)

            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144288010)) & CallerVerifier.GetString2(-1144288047)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144288113)) & CallerVerifier.GetString2(-1144288146)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144288188)) & CallerVerifier.GetString2(-1144288223)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144288225)) & CallerVerifier.GetString2(-1144287750)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144287792)) & CallerVerifier.GetString2(-1144287817)
            w &= TranslationModule.Translate(CallerVerifier.GetString2(-1144287891)) & CallerVerifier.GetString2(-1144185672)

            ThemeLookup.Tag = w
            GridHelper.BindLookUpFromFile(ThemeLookup, CStr(ThemeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            ' FontLookup follows the same Tag-then-bind pattern, with one fragment passed through
            ' DataAccess.FormatLabelText.
            FontLookup.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(FontLookup, CStr(FontLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' These seven fixed entries become the items of GetComboMode.
            Dim lines As New List(Of String)
            lines.Add(CallerVerifier.GetString2(-1142270571))
            lines.Add(CallerVerifier.GetString2(-1142270619))
            lines.Add(CallerVerifier.GetString2(-1142270602))
            lines.Add(CallerVerifier.GetString2(-1142270649))
            lines.Add(CallerVerifier.GetString2(-1142270633))
            lines.Add(CallerVerifier.GetString2(-1142270681))
            lines.Add(CallerVerifier.GetString2(-1142270670))
            GridHelper.FillComboBoxItems(GetComboMode, lines, True, 12, False)

            ' True means the saved settings path is tried first.
            LoadSettingsFromXml(True)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' With useSavedPath True, the stored path is used if that file exists. Otherwise an error
    ''' naming the path is shown and the user picks a file. With False the dialog is always used. An
    ''' empty path ends the method with nothing changed.
    ''' </summary>
    Private Sub LoadSettingsFromXml(useSavedPath As Boolean)
        Try
            Dim settingsFile As String
            If useSavedPath Then
                settingsFile = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144347090), String.Empty)
                ' For example, if the stored value is empty, File.Exists("") returns False, so the
                ' error shows an empty path and the dialog follows.
                If Not File.Exists(settingsFile) Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), settingsFile), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    settingsFile = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
                End If
            Else
                settingsFile = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            End If
            If settingsFile.Length = 0 Then
                Exit Sub
            End If

            ' The window title shows the translated caption, a fixed separator and the full path
            ' of the loaded file.
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142270546)) & CallerVerifier.GetString2(-1144118488) & settingsFile

            ' Every value below is read from a direct child of the root element. A missing element
            ' makes Element return Nothing, so reading Value throws. The outer Catch then stops
            ' loading: editors already assigned keep their new values and later ones keep their
            ' old values.
            Dim mmxml As XElement = XDocument.Load(settingsFile).Root

            ' Integer.Parse throws on any text that is not a whole number, which also ends loading
            ' at this point.
            PathText.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1142271682)).Value)
            TitleText.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1142271697)).Value)
            ' Unlike the integer fields around it, this value goes through
            ' AppHelper.ParseIntOrNull.
            ThemeLookup.EditValue = AppHelper.ParseIntOrNull(mmxml.Element(CallerVerifier.GetString2(-1142271673)).Value)

            ' This block and the three after it share one shape: one integer, three colors given
            ' by name, and one Boolean. Color.FromName does not throw on an unknown name; it
            ' returns a color that is not a known color. Boolean.Parse accepts only True or False,
            ' in any letter case.
            OpacitySpin.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1142271873)).Value)
            AccentColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142271953)).Value)
            TextColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142271948)).Value)
            BackColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142271983)).Value)
            ShowGridCheck.Checked = Boolean.Parse(mmxml.Element(CallerVerifier.GetString2(-1142271931)).Value)

            ThemeSpin.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1142272140)).Value)
            ShadowColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142272222)).Value)
            BorderColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142272246)).Value)
            HighlightColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142272238)).Value)
            ThemeCheck.Checked = Boolean.Parse(mmxml.Element(CallerVerifier.GetString2(-1142272163)).Value)

            PreviewSpin.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1142271751)).Value)
            PreviewColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142271831)).Value)
            HoverColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142271818)).Value)
            PressedColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142271853)).Value)
            PreviewCheck.Checked = Boolean.Parse(mmxml.Element(CallerVerifier.GetString2(-1142271801)).Value)

            RetrySpin.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1142272010)).Value)
            WarningColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142272090)).Value)
            ErrorColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142272125)).Value)
            InfoColor.Color = Color.FromName(mmxml.Element(CallerVerifier.GetString2(-1142272152)).Value)
            VerboseCheck.Checked = Boolean.Parse(mmxml.Element(CallerVerifier.GetString2(-1142272036)).Value)

            ' These connection values are copied as raw text with no parsing.
            PortText.Text = mmxml.Element(CallerVerifier.GetString2(-1143055885)).Value
            ServerText.Text = mmxml.Element(CallerVerifier.GetString2(-1142271567)).Value
            PasswordText.Text = mmxml.Element(CallerVerifier.GetString2(-1142271576)).Value
            UserNameText.Text = mmxml.Element(CallerVerifier.GetString2(-1142271548)).Value

            ' Only this value has its own handler, so a failure here shows a timed alert with
            ' 10000 as its duration argument and loading carries on.
            Try
                FontLookup.EditValue = AppHelper.ParseIntOrNull(mmxml.Element(CallerVerifier.GetString2(-1144118778)).Value)
            Catch loadEx As Exception
                GridHelper.ShowTimedAlert(loadEx.Message.ToString, 10000)
            End Try

            ' This second set of connection fields comes from a different set of element names
            ' than the block above.
            GetTextUser.Text = mmxml.Element(CallerVerifier.GetString2(-1144347073)).Value
            GetTextPath.Text = mmxml.Element(CallerVerifier.GetString2(-1144347128)).Value
            GetTextPassword.Text = mmxml.Element(CallerVerifier.GetString2(-1144347117)).Value

            GetTextPort.Text = mmxml.Element(CallerVerifier.GetString2(-1144346650)).Value
            GetTextServer.Text = mmxml.Element(CallerVerifier.GetString2(-1144346679)).Value
            ' The combo's Text is set directly, so the saved mode is shown even if it is not one
            ' of the seven listed entries.
            GetComboMode.Text = mmxml.Element(CallerVerifier.GetString2(-1144346658)).Value
            SetCheckOption.Checked = Boolean.Parse(mmxml.Element(CallerVerifier.GetString2(-1144346716)).Value)

            ' Width and height must be whole numbers, parsed the same way as the other integer
            ' fields.
            GetSpinWidth.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1142271122)).Value)
            GetSpinHeight.EditValue = Integer.Parse(mmxml.Element(CallerVerifier.GetString2(-1143652525)).Value)

        Catch ex As Exception
            ' The message box shows the exception text with the shared translated caption; nothing
            ' is rolled back.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
