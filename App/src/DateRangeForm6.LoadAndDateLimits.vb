' Sets up a date-range form when it loads. The form closes if a feature check (number 203) or a
' code-character check fails. Otherwise it sets the date limits, binds four checked combo boxes to
' queries and prechecks items in two of them, then builds two text fields from a stored filter
' value and the chosen dates. ApplyDateLimits must run before RefreshPeriodText, because
' RefreshPeriodText reads StartDate. DataAccess.ControlTypeName is shared scratch space for query
' text, overwritten before each query that uses it.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Mask
Imports System.Web

Partial Public NotInheritable Class DateRangeForm6
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub LoadForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The denial message includes the feature number 203 and AppHelper.AppInfo, so the
            ' user can report which permission failed.
            If MainMenuHelper.IsFeatureAllowed(203, CallerVerifier.GetString2(-1144247508)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 203 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Only the character at index 5 of FormLauncher.CodeChars is compared here.
            If FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143705106)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' ApplyDateLimits runs after ShowEarliestDate, so the StartDate value it sets is the
            ' one RefreshPeriodText later reads.
            ShowEarliestDate()

            ApplyDateLimits()



            CodeText.Text = _captionText
            Dim filterList As String = String.Empty
            ' The filter list is used only when the boolean setting is true and the list setting
            ' is non-empty. Semicolons become commas, so "a;b;c" turns into "a,b,c".
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then filterList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";", ",")

            ' The query text is stored in Tag and passed to the binder. The middle part, which
            ' wraps the filter list, is added only when the list is non-empty.
            StatusList.Tag = CallerVerifier.GetString2(-1145007889) & IIf(filterList.Length > 0, CallerVerifier.GetString2(-1144841228) & filterList & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(StatusList, StatusList.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            ' A second query, built around DataAccess.ExportFolderName, returns one column joined
            ' into a single value. Setting it as EditValue prechecks those items, and
            ' RefreshEditValue updates the displayed text.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704878) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            StatusList.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            StatusList.RefreshEditValue()

            RegionList.Tag = CallerVerifier.GetString2(-1143704963)
            GridHelper.BindCheckedComboBoxToQuery(RegionList, RegionList.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ' Regions and categories start with every item checked instead of being preselected
            ' from a query.
            RegionList.CheckAll()

            CategoryList.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(CategoryList, CategoryList.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            CategoryList.CheckAll()

            ProductList.Tag = CallerVerifier.GetString2(-1144146420)
            GridHelper.BindCheckedComboBoxToQuery(ProductList, ProductList.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704484) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            ProductList.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            ProductList.RefreshEditValue()
            ' PadLeft adds leading underscores only when the value is shorter than 12, so "ABC"
            ' becomes nine underscores followed by ABC.
            _lastFilter = AppHelper.RemoveFormattingChars(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)), CallerVerifier.GetString2(-1144076964))
            _lastFilter = AppHelper.TruncateWithWarning(_lastFilter, 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).PadLeft(12, "_")
            RefreshPeriodText()
        Catch ex As Exception
            ' Any error during setup shows a 10-second alert. The Finally block still translates
            ' the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub RefreshPeriodText()
        Try
            ' Both dates use the same format string, and .Date removes the time part.
            Dim endText As String = Format(EndDate.DateTime.Date, CallerVerifier.GetString2(-1143703931))
            Dim startText As String = Format(StartDate.DateTime.Date, CallerVerifier.GetString2(-1143703931))
            ' The two fields differ only in their closing suffix. Both place the end date before
            ' the start date.
            SearchText.Text = CallerVerifier.GetString2(-1143703916) & _lastFilter & CallerVerifier.GetString2(-1144076964) & endText & CallerVerifier.GetString2(-1144076964) & startText & CallerVerifier.GetString2(-1143674124)
            NameText.Text = CallerVerifier.GetString2(-1143703916) & _lastFilter & CallerVerifier.GetString2(-1144076964) & endText & CallerVerifier.GetString2(-1144076964) & startText & CallerVerifier.GetString2(-1143674145)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub ApplyDateLimits()
        Try
            ' The latest date starts from a baseline. Each of the four queries replaces it only if
            ' the result is non-null and later. For example, results null, D1 and D2 with D2 later
            ' than D1 leave D2.
            Dim latestDate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143488660)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502549)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If

            ' Equality with the baseline means no query returned a later date. That case gets
            ' AliceBlue, and any other case gets Azure.
            If latestDate = CDate(CallerVerifier.GetString2(-1144842496)) Then
                StartDate.BackColor = Color.AliceBlue
            Else
                StartDate.BackColor = Color.Azure
            End If
            ' An exception anywhere above is swallowed, so StartDate keeps its previous value.
            StartDate.EditValue = latestDate
        Catch ex As Exception
        End Try
    End Sub
End Class
