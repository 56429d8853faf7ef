' Fills a DevExpress settings form from stored values. On load, each lookup editor first gets its
' item list from GridHelper.BindLookUpFromFile, and LoadSettings then selects or fills every
' editor from DataAccess.SettingsKey, giving each read a fallback value. Binding has to come
' before LoadSettings, because GridHelper.SetLookUpEditValue picks an item from the list that
' binding put there. Errors appear as timed alerts and do not propagate. The form title and
' translation are applied whatever happens.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting.BarCode
Imports System.Drawing.Imaging
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraBars

Partial Public NotInheritable Class SettingsForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents control fields for the form's labels, editors, groups and check boxes.
    ''' LoadSettings writes headerEdit, codeEdit, pathEdit, noteEdit, phoneEdit, emailEdit,
    ''' TimeoutEdit, the check boxes and countSpin.
    ''' </summary>
    Friend WithEvents headerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents headerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nameLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents codeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pathLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents generalGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents countCaption As System.Windows.Forms.Label
    Friend WithEvents countSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SilentCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DisplayGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents autoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colorCaption As System.Windows.Forms.Label
    Friend WithEvents languageLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeoutEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents emailLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents emailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents phoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents noteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents noteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents footerLabel As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Runs when the form loads. It binds six lookups, then loads the stored settings, then sets
    ''' the title and translates the form. The nested Try lets binding errors and loading errors
    ''' report separately.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The source string is stored in the editor's Tag and passed back via CStr(Tag), so it
            ' stays on the control after binding. It is built as prefix & FormatLabelText(part,
            ' second argument, False) & suffix. For example, with pieces "a", "b" and "c", the Tag
            ' is "abc".
            languageLookup.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            ' Each bind passes the Tag as the source, then three further strings, False, and 12.
            ' The languageLookup, themeLookup, regionLookup and timeZoneLookup calls share their
            ' second and fourth strings with each other.
            GridHelper.BindLookUpFromFile(languageLookup, CStr(languageLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)
            themeLookup.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
            GridHelper.BindLookUpFromFile(themeLookup, CStr(themeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)
            ' categoryLookup reuses the same middle arguments and suffix as languageLookup, with a
            ' different prefix. Its third bind argument differs from all the other lookups.
            categoryLookup.Tag = CallerVerifier.GetString2(-1142428469) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(categoryLookup, CStr(categoryLookup.Tag), CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)
            ' regionLookup and timeZoneLookup share a suffix and a fourth bind argument. Only
            ' their prefixes and first FormatLabelText arguments differ.
            regionLookup.Tag = CallerVerifier.GetString2(-1144255695) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144255356), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(regionLookup, CStr(regionLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            timeZoneLookup.Tag = CallerVerifier.GetString2(-1144255378) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254987), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(timeZoneLookup, CStr(timeZoneLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            ' summaryLookup alone passes String.Empty as FormatLabelText's second argument and as
            ' the fifth bind argument, where every other lookup passes the same non-empty string.
            summaryLookup.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(summaryLookup, CStr(summaryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Try
                LoadSettings()
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        Catch ex As Exception
            ' A failure while binding skips the rest of the bindings and LoadSettings entirely.
            ' The form then opens with unfilled lookups.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        Finally
            ' Runs even when binding or loading throws, so the title always ends with
            ' DataAccess.RegistryPath after the translated caption.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142428582)) & DataAccess.RegistryPath
            ' Translation comes last so it sees the final title and controls. toolBarManager is
            ' passed along, and the third argument is Nothing.
            TranslationModule.TranslateForm(Me, toolBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each stored setting into its editor. Each read uses GetValue(name, fallback) and
    ''' converts with CStr, CBool or CDec. Everything runs inside one Try, so a value that fails
    ''' conversion stops the method there. Editors after that point keep their prior contents, and
    ''' one alert is shown.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            ' SetLookUpEditValue matches the stored string against the bound items, which is why
            ' OnFormLoad binds first. An absent value passes String.Empty.
            GridHelper.SetLookUpEditValue(languageLookup, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225), String.Empty)), False)
            GridHelper.SetLookUpEditValue(themeLookup, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300), String.Empty)), False)
            GridHelper.SetLookUpEditValue(regionLookup, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144231079), String.Empty)), False)
            GridHelper.SetLookUpEditValue(timeZoneLookup, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144230953), String.Empty)), False)
            ' CBool accepts stored values such as True or False, or numbers. A non-numeric string
            ' other than True or False throws and ends the loading.
            enableCheck2.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328789), False))
            pathEdit2.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144325737), String.Empty))
            portEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328366), String.Empty))
            passwordEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117404), String.Empty))
            ' These two reads fall back to the integer 0, so an absent value shows the text "0"
            ' rather than an empty box.
            nameEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118496), 0))
            timeoutEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117899), 0))
            userEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328379), String.Empty))
            folderEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117424), String.Empty))
            offsetEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328619), String.Empty))
            opacityEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328642), String.Empty))
            scaleEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328628), String.Empty))
            filterEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328328), String.Empty))
            serverEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144105847), String.Empty))
            titleEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328297), String.Empty))
            widthEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328555), String.Empty))
            depthEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328592), String.Empty))
            headerEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143886063), String.Empty))
            heightEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328602), String.Empty))
            retryEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144098548), String.Empty))
            pathEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885762), String.Empty))
            codeEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885335), String.Empty))
            ' categoryLookup is set directly through EditValue, and only when the stored value
            ' differs from String.Empty. Otherwise it keeps whatever binding left. The value is
            ' read twice: once for the test and once for the assignment.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144106151), String.Empty) <> String.Empty Then categoryLookup.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144106151))
            ' All six colour editors share one fallback name. Color.FromName never throws for an
            ' unknown name; it returns a colour whose ARGB is zero. A misspelt stored name
            ' therefore shows as transparent black instead of raising an alert.
            accentColorEdit.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059851), CallerVerifier.GetString2(-1144517974))))
            borderColorEdit.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059885), CallerVerifier.GetString2(-1144517974))))
            foreColorEdit.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059911), CallerVerifier.GetString2(-1144517974))))
            backColorEdit.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059963), CallerVerifier.GetString2(-1144517974))))
            highlightColorEdit.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142446373), CallerVerifier.GetString2(-1144517974))))
            shadowColorEdit.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142446804), CallerVerifier.GetString2(-1144517974))))
            noteEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117878), String.Empty))
            phoneEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118073), String.Empty))
            emailEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118030), String.Empty))
            UserEdit2.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118060), String.Empty))
            ' summaryLookup uses the same matching helper as the other lookups. Its text partner
            ' summaryEdit is read separately on the next line.
            GridHelper.SetLookUpEditValue(summaryLookup, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144114882), String.Empty)), False)
            summaryEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144114928), String.Empty))
            ' These four check boxes default to unchecked when their values are absent.
            EnableCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142089158), False))
            SilentCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142088936), False))
            FlagCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142088815), False))
            autoCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144897598), False))
            ' The fallback here is a string, so CDec parses it with current culture rules. A
            ' stored value that cannot be parsed throws. A value outside countSpin's limits may
            ' also be rejected by the editor.
            countSpin.Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143647112), CallerVerifier.GetString2(-1144004860)))
        Catch ex As Exception
            ' The alert shows only the exception message, so it does not say which setting failed.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub
End Class
