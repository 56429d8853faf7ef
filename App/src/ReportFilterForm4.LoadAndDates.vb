' Prepares a report filter form on load. It runs two gate checks, either of which closes the form,
' then seeds the two date editors from database queries. It also fills several checked combo boxes
' from query text kept in their Tag, restores saved selections and settings, and builds a
' fixed-width report code. The dates and the code feed UpdateCaptions, so RefreshEndDate,
' RefreshStartDate and the code step must run before it. Query text is passed through the shared
' DataAccess.ControlTypeName field, which each step overwrites and uses at once. ValidateDates and
' the count helpers check the user's choices afterwards.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Counts of checked entries, each compared with its combo's item count by the Is...Unchanged
    ''' helpers; the first one is kept current by OnSelectedCountChanged.
    ''' </summary>
    Private _filterSelectedCount As Integer, _secondFilterSelectedCount As Integer

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' Feature 203 must be allowed; otherwise the error text includes the number 203 and
            ' AppHelper.AppInfo, and the form is asked to close.
            If MainMenuHelper.IsFeatureAllowed(203, CallerVerifier.GetString2(-1144247508)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + Convert.ToString(203) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()
            End If

            ' A second gate compares the element at index 5 of FormLauncher.CodeChars with a fixed
            ' value and closes the form when they match.
            If FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144099316) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143705106)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()

            ' The end date is refreshed before the start date, and both must be set before
            ' UpdateCaptions formats them further down.
            RefreshEndDate() : RefreshStartDate()

            ' Saved settings fill the two text boxes; when no value is stored for SavePathEdit, it
            ' falls back to _fallbackTitle.
            AccountEdit.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143719136), CallerVerifier.GetString2(-1143720249))
            SavePathEdit.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143719167), Me._fallbackTitle)

            Dim generalFilter As String = String.Empty
            ' The optional restriction list is used only when its enable flag is true and the
            ' stored text is non-empty; semicolons become commas, so a stored "a;b" is spliced in
            ' as "a,b".
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then generalFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";", ",")
            ' Tag holds the whole query text: a prefix, then the restriction clause only when a
            ' list exists, then a suffix. BindCheckedComboBoxToQuery reads the query back from
            ' Tag.
            GeneralOptionsCombo.Tag = CallerVerifier.GetString2(-1145007889) & IIf(generalFilter.Length > 0, CallerVerifier.GetString2(-1144841228) & generalFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(GeneralOptionsCombo, GeneralOptionsCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            ' Saved selections are loaded by building query text around ExportFolderName in the
            ' shared ControlTypeName field. One column of its result is joined into a single
            ' EditValue string for the checked combo.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704878) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            GeneralOptionsCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            GeneralOptionsCombo.RefreshEditValue()

            FilterCombo.Tag = CallerVerifier.GetString2(-1143704963)
            GridHelper.BindCheckedComboBoxToQuery(FilterCombo, FilterCombo.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ' FilterCombo and LevelCombo start with every item checked instead of from saved
            ' selections.
            FilterCombo.CheckAll()

            TypeCombo.Tag = CallerVerifier.GetString2(-1143704616)
            GridHelper.BindCheckedComboBoxToQuery(TypeCombo, TypeCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704742) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            TypeCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            TypeCombo.RefreshEditValue()

            LevelCombo.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(LevelCombo, LevelCombo.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            LevelCombo.CheckAll()

            Dim categoryFilter As String = String.Empty
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0 Then categoryFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";", ",")
            CategoryCombo.Tag = CallerVerifier.GetString2(-1145008215) & IIf(categoryFilter.Length > 0, CallerVerifier.GetString2(-1144841013) & categoryFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(CategoryCombo, CategoryCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704484) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            CategoryCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            CategoryCombo.RefreshEditValue()

            Dim modeFilter As String = String.Empty
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Length > 0 Then modeFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Replace(";", ",")
            ModeCombo.Tag = CallerVerifier.GetString2(-1143704069) & IIf(modeFilter.Length > 0, CallerVerifier.GetString2(-1143704174) & modeFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1143704254)
            GridHelper.BindCheckedComboBoxToQuery(ModeCombo, ModeCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704270) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            ModeCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            ModeCombo.RefreshEditValue()

            ' The report code comes from a scalar query with formatting characters removed, using
            ' the same separator string that UpdateCaptions later puts between caption parts.
            Me._reportCode = AppHelper.RemoveFormattingChars(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)), CallerVerifier.GetString2(-1144076964))

            ' PadLeft only lengthens, so after the cut to 12 a shorter code is filled on the left
            ' with underscores: a 3-character code becomes nine underscores followed by the code.
            _reportCode = AppHelper.TruncateWithWarning(_reportCode, 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).PadLeft(12, "_"c)

            ' Güncellenen formatla TextBox'ý doldur
            UpdateCaptions()


        Catch ex As Exception
            ' Any failure stops the remaining load steps and is shown as a timed alert with 10000
            ' as its duration argument; Finally still translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds PathEdit and UserNameEdit from _reportCode and both dates. The two texts share a
    ''' prefix and separators and differ only in their last suffix. .Date drops the time part, and
    ''' the end date is written before the start date.
    ''' </summary>
    Private Sub UpdateCaptions()

        Try
            ' Tarihleri uygun formatta almak için yerel deðiþkenleri kullanalým

            Dim b1 As String = Format(EndDateEdit.DateTime.Date, CallerVerifier.GetString2(-1143703931))
            Dim b2 As String = Format(StartDateEdit.DateTime.Date, CallerVerifier.GetString2(-1143703931))

            ' TextBox'lara metni atarken Format uygulanmýyor çünkü zaten Format yaptýk
            PathEdit.Text = CallerVerifier.GetString2(-1143703916) & Me._reportCode & CallerVerifier.GetString2(-1144076964) & b1 & CallerVerifier.GetString2(-1144076964) & b2 & CallerVerifier.GetString2(-1143718675)
            UserNameEdit.Text = CallerVerifier.GetString2(-1143703916) & Me._reportCode & CallerVerifier.GetString2(-1144076964) & b1 & CallerVerifier.GetString2(-1144076964) & b2 & CallerVerifier.GetString2(-1143718671)
        Catch ex As Exception
            ' A formatting failure leaves both text boxes unchanged and shows a fixed prefix
            ' followed by the exception message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the latest of a baseline date and four scalar query results, skipping DBNull results,
    ''' and puts it in StartDateEdit. Example: if the results are DBNull, d1, d2 and DBNull, and d2
    ''' is later than both d1 and the baseline, then d2 is shown.
    ''' </summary>
    Public Sub RefreshStartDate()
        Try
            Dim oldDeger As Object = CDate(CallerVerifier.GetString2(-1144842496))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim yeniDeger As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' The comparison is late-bound on Object values, so each non-DBNull result must
            ' compare with a date.
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger > oldDeger Then oldDeger = yeniDeger
            End If


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            yeniDeger = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger > oldDeger Then oldDeger = yeniDeger
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143488660)
            yeniDeger = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger > oldDeger Then oldDeger = yeniDeger
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502549)
            yeniDeger = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger > oldDeger Then oldDeger = yeniDeger
            End If


            ' AliceBlue means the baseline survived because no query returned a later date; Azure
            ' means the value came from the database.
            If oldDeger = CDate(CallerVerifier.GetString2(-1144842496)) Then StartDateEdit.BackColor = Color.AliceBlue Else StartDateEdit.BackColor = Color.Azure


            ' An exception anywhere above, even in a middle query, is swallowed silently, so this
            ' assignment is skipped and the editor keeps its earlier value.
            StartDateEdit.EditValue = oldDeger

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors RefreshStartDate but keeps the earliest value: a non-DBNull result earlier than this
    ''' baseline replaces it. EndDateEdit is colored the same way, and errors are swallowed the same
    ''' way.
    ''' </summary>
    Public Sub RefreshEndDate()
        Try
            Dim oldDeger As Object = CDate(CallerVerifier.GetString2(-1144841779))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim yeniDeger As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger < oldDeger Then oldDeger = yeniDeger
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)
            yeniDeger = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger < oldDeger Then oldDeger = yeniDeger
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143504665)
            yeniDeger = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger < oldDeger Then oldDeger = yeniDeger
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502126)
            yeniDeger = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If yeniDeger IsNot DBNull.Value then
                If yeniDeger < oldDeger Then oldDeger = yeniDeger
            End If

            If oldDeger = CDate(CallerVerifier.GetString2(-1144841779)) Then EndDateEdit.BackColor = Color.AliceBlue Else EndDateEdit.BackColor = Color.Azure

            EndDateEdit.EditValue = oldDeger
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when neither editor holds Date.MinValue and EndDateEdit is not later than
    ''' StartDateEdit; equal dates pass. Checks run in that order, and each failure warns and
    ''' returns False at once, so only the first problem is reported.
    ''' </summary>
    Private Function ValidateDates() As Boolean
        Try
            If EndDateEdit.DateTime = Date.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491400)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False
            End If

            If StartDateEdit.DateTime = Date.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491565)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False
            End If

            ' The value in EndDateEdit must be on or before the one in StartDateEdit. This matches
            ' RefreshEndDate taking a minimum and RefreshStartDate a maximum.
            If EndDateEdit.DateTime > StartDateEdit.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False
            End If

            Return True
        Catch ex As Exception
            ' Unexpected errors also return False, shown with an error icon instead of a warning.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens SelectionForm3 as a modal owned form, passing FilterCombo. Ownership is released and
    ''' the form disposed once the dialog closes.
    ''' </summary>
    Private Sub OnPreviewClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim selectionForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, FilterCombo, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(selectionForm)
        selectionForm.ShowDialog()
        Me.RemoveOwnedForm(selectionForm)
        selectionForm.Dispose()
    End Sub

    Private Sub OnSelectedCountChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterCombo.EditValueChanged
        Try
            ' VB's = treats Nothing as equal to an empty string, so a Nothing or empty EditValue
            ' counts as zero. Otherwise the parts between commas are counted, so "a,b,c" gives 3.
            Dim selectedCount As Integer = If(FilterCombo.EditValue = String.Empty, 0, FilterCombo.EditValue.ToString.Split(",").Length)
            ' The count is cached for IsFirstListUnchanged and shown in ResetLabel, with the
            ' translated label and the count as the two format arguments; any error is swallowed.
            _filterSelectedCount = selectedCount : ResetLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)), selectedCount)
            FilterCombo.RefreshEditValue()
        Catch : End Try
    End Sub

    ''' <summary>
    ''' True when the cached count equals the number of items, so every item counts as checked, as
    ''' after CheckAll at load if this event recorded it; unchecking any item makes it False.
    ''' </summary>
    Private Function IsFirstListUnchanged() As Boolean
        If FilterCombo.Properties.Items.Count = Me._filterSelectedCount Then Return True Else Return False
    End Function

    ''' <summary>
    ''' The same test for LevelCombo against _secondFilterSelectedCount.
    ''' </summary>
    Private Function IsSecondListUnchanged() As Boolean
        If LevelCombo.Properties.Items.Count = Me._secondFilterSelectedCount Then Return True Else Return False
    End Function

End Class
