' A DevExpress form that collects a name and two dates, pre-fills them from scalar queries on
' load, and runs one built script when the action button is pressed. Loading first checks feature
' 192 and asks the form to close if that check fails. The action runs only after DoValidate
' passes. Closing is cancelled while UpdateManager.ValidateSettings returns false.
Imports DevExpress.XtraEditors

Public NotInheritable Class DateRangeForm7
    ''' <summary>
    ''' Setting e.Cancel keeps the form open. Any exception thrown during the check is swallowed, so
    ''' the form then closes normally.
    ''' </summary>
    Private Sub ShowReturns_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Not UpdateManager.ValidateSettings() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142896366)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    Private Sub FV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' When feature 192 is refused, the error text joins a translated message, the number
            ' 192 and AppHelper.AppInfo before Close is called.
            If MainMenuHelper.IsFeatureAllowed(192, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 192 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If


            ' If a query result cannot be converted by CDate, an exception is raised. The
            ' remaining edits keep their current values and the Catch shows the message as a 10000
            ' ms alert.
            EndDateEdit.DateTime = CDate(DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153147)))
            StartDateEdit.DateTime = CDate(DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153203)))
            NameEdit.EditValue = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143734527))


        Catch EX As Exception
            GridHelper.ShowTimedAlert(EX.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated whether loading succeeded or failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub ActionButton_Click(sender As Object, e As EventArgs) Handles ActionButton.Click
        Try
            If Me.DoValidate = False Then Exit Sub
            Dim mylist As New List(Of String)
            ' The text is built in order from a fixed prefix, the NameEdit filter, a separator,
            ' the EndDateEdit condition, the same separator, the StartDateEdit condition and a
            ' fixed suffix. The result is also stored in DataAccess.BaseUrl.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144501078) & SqlClauseBuilder.FormatTextFilter(CallerVerifier.GetString2(-1144501110), NameEdit) & CallerVerifier.GetString2(-1144066343) & SqlClauseBuilder.FormatDateCondition(CallerVerifier.GetString2(-1144342097), EndDateEdit) & CallerVerifier.GetString2(-1144066343) & SqlClauseBuilder.FormatDateCondition(CallerVerifier.GetString2(-1144504012), StartDateEdit) & CallerVerifier.GetString2(-1144501116)
            mylist.Add(DataAccess.BaseUrl)
            If mylist.Count > 0 Then DataAccess2.RunScriptsWithProgressAndSql(Me, mylist, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' The checks run in order: end date, start date, then name. The first failure shows its
    ''' message and returns False. A name of only spaces, such as "  ", trims to length 0 and fails.
    ''' </summary>
    Private Function DoValidate() As Boolean
        Try
            If IsDate(EndDateEdit.EditValue) = False Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144502531)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If IsDate(StartDateEdit.EditValue) = False Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144502650)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If NameEdit.Text.Trim.Length = 0 Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144502960)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            Return True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

End Class
