' Builds the editor for one table's record: on load it checks a feature permission, reads the
' table schema, binds four lookup controls, picks a data source, and fills every managed control
' from record 1. LoadDetails drives the sequence and calls ApplyFieldTags before FormControls is
' collected, then loads the provider and default settings. LoadedValues is shared state whose
' slots match FormControls one to one. TryValidate and CloseOnItemClick support the form's save
' and close actions.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class EditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadDetails(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                ' The error message joins the translated text, the feature number 237 and the
                ' application info, then the form is closed.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(237) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            TableColumns = DataAccess2.GetTableSchema(TableName)
            ' Without primary keys no select list can be built, so the form closes and the load
            ' exits here.
            If TableColumns.PrimaryKeys Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            KeyColumn = CallerVerifier.GetString2(-1144101327)
            ApplyFieldTags()
            FormControls = GridHelper.CollectFormControls(Me, TableColumns)

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144325981) & TableName
            ' When the scalar query for the table-specific value returns 0, a fixed value replaces
            ' it.
            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then DataAccess.BaseUrl = CallerVerifier.GetString2(-1144326012)

            ' The form always loads the row whose key is 1.
            RecordId = 1
            SelectSql = SqlClauseBuilder.BuildArrayValueList(TableName, TableColumns.PrimaryKeys, True)
            ' One blank slot per managed control, so LoadedValues must be created after
            ' FormControls and keep the same count.
            LoadedValues = DataAccess.CreateBlankStrings(FormControls.Count)
            ' Fills LoadedValues in place, so its slot order must match FormControls for the copy
            ' on the next lines.
            DataAccess2.FillControlsFromReader(LoadedValues, SelectSql, KeyColumn, RecordId, String.Empty, 10, Nothing)

            ' IsDirty is held True while loaded values and settings are pushed into the controls,
            ' then reset, so the form opens as unchanged.
            IsDirty = True
            GridHelper.FillControlValues(0, Me, FormControls, LoadedValues)
            LoadProviderSettings()
            LoadDefaultSettings()
            IsDirty = False

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally runs on every path, including the early Exit Sub and caught errors, so the
            ' form is always translated.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub ApplyFieldTags()
        Try
            ' Each lookup's Tag holds the source string that is passed straight to its binder, so
            ' the Tag and the binding stay in step.
            Me.LookUpEdit30.Tag = CallerVerifier.GetString2(-1144326028) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit30, CStr(Me.LookUpEdit30.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)

            Me.LookUpBox32.Tag = CallerVerifier.GetString2(-1144254832) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(Me.LookUpBox32, CStr(Me.LookUpBox32.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)

            Me.ContactLookUp.Tag = String.Format(CallerVerifier.GetString2(-1142037613), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(Me.ContactLookUp, CStr(Me.ContactLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            Me.ContactSearchLookUp.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            ' Unlike the three lookups above, this search lookup is bound from the database into
            ' its own grid view.
            GridHelper.BindSearchLookUpFromDatabase(Me.ContactSearchLookUp, Me.ContactSearchLookUp.Properties.View, CStr(Me.ContactSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

        Catch ex As Exception
            ' Errors are shown for 10000 ms (10 seconds) and not rethrown, so LoadDetails goes on
            ' with any lookups already bound.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub CloseOnItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Function TryValidate() As Boolean
        Try
            ' The Try body is only this assignment, so the function returns True on every call.
            TryValidate = True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            TryValidate = False
        End Try
    End Function
End Class
