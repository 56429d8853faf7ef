' Part of ReportBuilderForm, a DevExpress XtraForm whose Load handler checks two access conditions
' and then prepares the form. It calls SetEarliestDate and SetLatestDate, restores the host and
' user name from DataAccess.SettingsKey, and binds four checked combo boxes to queries held in
' their Tag properties. The page and exclude selectors get preset values from
' DataAccess2.ConcatenateColumn, which is passed the shared DataAccess.ControlTypeName set just
' before each call. The FormClosed handler writes the host and user name back to the same registry
' key, so they carry over to the next session.
#Region " Imports "

Imports System.Net.Http
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.Utils.Layout
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraTab
Imports Microsoft.Win32

#End Region

Partial Public NotInheritable Class ReportBuilderForm

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Designer-style WithEvents fields; the shown code reads only HostTextBox, UserNameBox and the
    ''' four selector combos, and leaves the rest to handlers outside this part.
    ''' </summary>
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents AdvancedGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SettingsTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DomainTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DomainLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExcludeSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents AltGroupSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents FilePicker As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ColumnGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TimeoutTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TimeoutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Persisted in the settings key, together with HostTextBox, by SaveOnFormClosed and restored
    ''' by LoadForm.
    ''' </summary>
    Friend WithEvents UserNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PortTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProxyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProxyHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProxyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProxyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SslCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SslGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HostTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton

#Region " Setting "

    ''' <summary>
    ''' Saves both values as registry strings when the form closes. The empty Catch swallows any
    ''' write failure so closing always completes, even though the values then stay unsaved.
    ''' </summary>
    Private Sub SaveOnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143719136), Me.HostTextBox.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143719167), Me.UserNameBox.Text, RegistryValueKind.String)
        Catch
        End Try
    End Sub

#End Region

#Region " Funzioni "

    ''' <summary>
    ''' Order matters here: the dates and the restored text come before the combo bindings, and each
    ''' ControlTypeName assignment must come before the ConcatenateColumn call that uses it.
    ''' </summary>
    Private Sub LoadForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 203 is checked first; on refusal the message includes the number 203 and
            ' AppHelper.AppInfo before the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(203, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(203) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                MyBase.Close()
            End If
            If CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143705106)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                MyBase.Close()
            End If
            SetEarliestDate()
            SetLatestDate()
            ' Reads the same value names that SaveOnFormClosed writes (same GetString2 arguments),
            ' with a default used when no value exists yet.
            Me.HostTextBox.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143719136), CallerVerifier.GetString2(-1143720249)))
            Me.UserNameBox.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143719167), FieldSeparator))
            Dim valueList As String = String.Empty
            ' The list is used only when the flag value is true and the stored list is non-empty;
            ' semicolons become commas, so "a;b;c" turns into "a,b,c" before it is spliced into
            ' the query text.
            If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Length > 0)) Then valueList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Replace(";"c, ","c)
            ' IIf adds the middle fragment only when valueList is non-empty; otherwise
            ' String.Empty keeps the query to its first and last fragments.
            Me.PageSelector.Tag = CallerVerifier.GetString2(-1145007889) & IIf(valueList.Length > 0, CallerVerifier.GetString2(-1144841228) & valueList & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            ' The query text is kept in Tag so the same string drives the binding and stays on the
            ' control for later use.
            GridHelper.BindCheckedComboBoxToQuery(Me.PageSelector, CStr(Me.PageSelector.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' ControlTypeName is shared state on DataAccess, built around ExportFolderName;
            ' ConcatenateColumn on the next line is passed this value.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704878) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            Me.PageSelector.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            ' RefreshEditValue makes the checked items reflect the EditValue just assigned.
            Me.PageSelector.RefreshEditValue()
            Me.GroupSelector.Tag = CallerVerifier.GetString2(-1143704963)
            GridHelper.BindCheckedComboBoxToQuery(Me.GroupSelector, CStr(Me.GroupSelector.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ' Groups and columns start fully checked after binding, unlike the page and exclude
            ' selectors, which start from stored presets.
            Me.GroupSelector.CheckAll()
            Me.ColumnSelector.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(Me.ColumnSelector, CStr(Me.ColumnSelector.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            Me.ColumnSelector.CheckAll()
            Me.ExcludeSelector.Tag = CallerVerifier.GetString2(-1144146420)
            GridHelper.BindCheckedComboBoxToQuery(Me.ExcludeSelector, CStr(Me.ExcludeSelector.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' Overwrites the ControlTypeName set for the page selector, so the page preset must
            ' already be applied before this line.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704484) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            Me.ExcludeSelector.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            Me.ExcludeSelector.RefreshEditValue()
            _lastPath = AppHelper.RemoveFormattingChars(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)), CallerVerifier.GetString2(-1144076964))
            ' PadLeft brings shorter results up to 12 characters with leading underscores, so
            ' "ABC" becomes "_________ABC" (nine underscores).
            _lastPath = AppHelper.TruncateWithWarning(_lastPath, 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).PadLeft(12, "_"c)
            UpdateCaptions()
        Catch ex As Exception
            ' Any failure in loading is reported as a timed alert showing only the exception
            ' message, with 10000 passed as the duration; the form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs on success and failure alike, so the form's captions are translated even when
            ' loading stopped partway.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

#End Region

End Class
