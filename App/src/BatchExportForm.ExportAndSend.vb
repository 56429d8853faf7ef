' Builds command text from the form's fields and the session tag, runs it through one of two
' data-access paths, and then refreshes the records form. Each command joins fragments from
' CallerVerifier.GetString2 with user-entered values passed through AppHelper.EscapeQuotes, and
' _sessionTag ties every command to the current session. The confirming handlers first ask the
' user, showing _pendingItems.Length as the count. They pick DataAccess or DataAccess2 by
' DataAccess.IsDirty and reload the form from ServiceRegistry.GetRecordsForm6 when one exists.
' UpdateRecordsFromTable instead rewrites each row's JSON and queues one command per row.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Public NotInheritable Class BatchExportForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods"

    ''' <summary>
    ''' Asks for confirmation, then runs a command carrying the text of modeTextEdit. Any answer
    ''' other than Yes, including Cancel or closing the dialog, leaves everything untouched.
    ''' </summary>
    Private Sub ConfirmAndExport(ByVal sender As Object, ByVal e As System.EventArgs)

        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Επιθυμείτε την αποστολή των εγγραφών ({0})"), _pendingItems.Length), TranslationModule.Translate("Επιλογή"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            Return
        End If

        Try

            ' The two branches differ only in the fragment after the mode text. Inside each branch
            ' the IIf result is already fixed, so the first branch embeds online and the second
            ' offline.
            If DataAccess.IsDirty Then
                _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, "online", "offline") & CallerVerifier.GetString2(-1143633904) & AppHelper.EscapeQuotes(modeTextEdit.Text) & CallerVerifier.GetString2(-1143633413) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
            Else
                _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, "online", "offline") & CallerVerifier.GetString2(-1143633904) & AppHelper.EscapeQuotes(modeTextEdit.Text) & CallerVerifier.GetString2(-1143633458) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
            End If

            ' The same flag picks the executor: DataAccess on its shared connection when set,
            ' DataAccess2 otherwise, both with 100 and three True flags.
            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryReport(_commandText, DataAccess.Connection, 100, True, True)
            Else
                DataAccess2.ExecuteWithStatus(_commandText, 100, True, True, True)
            End If

            If ServiceRegistry.GetRecordsForm6() IsNot Nothing Then
                ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            End If

        Catch ex As Exception
            ' Any failure while building or running the command is shown to the user and
            ' swallowed, and _commandText keeps the last value built.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Builds a command from the display text of ChoiceList3 and passes it straight to SendReport
    ''' without asking. The text is also left in _commandText.
    ''' </summary>
    Private Sub QueueCommandText(ByVal sender As Object, ByVal e As System.EventArgs)
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, "online", "offline") & CallerVerifier.GetString2(-1143633455) & AppHelper.EscapeQuotes(GridHelper.GetLookUpEditText(ChoiceList3, True)) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)

        SendReport(_commandText)
    End Sub

    Private Sub UpdateRecordsFromTable(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myAction As InvoiceModels.BuyerInfo

        Try

            ' LastReportPath is reused first as the query for this session's rows and then for
            ' each per-row command. After the loop it holds the last row's command.
            AppHelper.LastReportPath = CallerVerifier.GetString2(-1143633479) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)

            Dim dt As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144214960))

            ' A null table ends the run with a notice. An empty but non-null table goes on and
            ' ends up with no commands.
            If dt Is Nothing Then
                GridHelper.ShowTimedAlert("Δεν υπάρχουν δεδομένα για επεξεργασία", 10000)
                Return
            End If

            Dim m_App_Codes As New List(Of String)

            ' The bar runs from 0 to one less than the row count and steps once per row, so with 5
            ' rows Maximum is 4.
            ImportProgress().Properties.Maximum = dt.Rows.Count - 1
            ImportProgress().Properties.Minimum = 0
            ImportProgress().Properties.PercentView = False
            ImportProgress().EditValue = 0

            For Each row As DataRow In dt.Rows
                ImportProgress().PerformStep()
                ImportProgress().Update()

                ' Blank or invalid-to-object JSON gives Nothing, so a fresh BuyerInfo is used and
                ' the row ends up with only Parastatiko set.
                myAction = JsonConvert.DeserializeObject(Of InvoiceModels.BuyerInfo)(AppHelper.ToStringOrEmpty(row.Item("Action")))

                If myAction Is Nothing Then
                    myAction = New InvoiceModels.BuyerInfo
                End If

                ' When ChoiceList4 fails validation the field is set to Nothing, so the serialized
                ' JSON carries null instead of the row's earlier value.
                If GridHelper.ValidateLookUpEdit(ChoiceList4, String.Empty, False, False) Then
                    myAction.Parastatiko = DirectCast(ChoiceList4.EditValue, Integer?)
                Else
                    myAction.Parastatiko = Nothing
                End If
                Dim Reason As String = JsonConvert.SerializeObject(myAction)

                ' Each command pairs the escaped JSON with that row's ID, so 5 rows give 5
                ' commands in m_App_Codes.
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, "online", "offline") & CallerVerifier.GetString2(-1143633625) & AppHelper.EscapeQuotes(Reason) & CallerVerifier.GetString2(-1143209505) & row.Item("ID") & CallerVerifier.GetString2(-1144100262)

                m_App_Codes.Add(AppHelper.LastReportPath)

            Next

            ' All queued commands run in a single call that reuses the same progress bar, and any
            ' failure there lands in the catch below.
            DataAccess2.RunScriptsWithProgressAndSql(Me, m_App_Codes, 300, ImportProgress(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("API ενημέρωση: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as ConfirmAndExport but leaves out the mode text.
    ''' </summary>
    Private Sub ExportAllSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Επιθυμείτε την αποστολή των εγγραφών ({0})"), _pendingItems.Length), TranslationModule.Translate("Επιλογή"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            Return
        End If

        Try

            If DataAccess.IsDirty Then
                _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, "online", "offline") & CallerVerifier.GetString2(-1143633611) & CallerVerifier.GetString2(-1143633233) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
            Else
                ' IIf always yields offline here, because this branch runs only when IsDirty is
                ' false; the format template takes that word and the session tag.
                _commandText = String.Format(CallerVerifier.GetString2(-1143633266), IIf(DataAccess.IsDirty, "online", "offline"), _sessionTag.ToString)
            End If

            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryReport(_commandText, DataAccess.Connection, 100, True, True)
            Else
                DataAccess2.ExecuteWithStatus(_commandText, 100, True, True, True)
            End If

            If ServiceRegistry.GetRecordsForm6() IsNot Nothing Then
                ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub SendSearchResults(ByVal sender As Object, ByVal e As System.EventArgs)

        ' _filterText is set before the confirmation, so it changes even when the user cancels.
        If historyTextEdit.Text = String.Empty Then
            _filterText = String.Empty
        Else
            _filterText = AppHelper.EscapeQuotes(historyTextEdit.Text)
        End If

        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Επιθυμείτε την αποστολή των εγγραφών ({0})"), _pendingItems.Length), TranslationModule.Translate("Επιλογή"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            Return
        End If

        Try

            Dim myQueries As New List(Of String)

            ' When checked, the closing fragment is replaced by a path from
            ' DataAccess.BuildQualifiedPath and a different ending.
            If historyCheckEdit.Checked Then
                myQueries.Add(CallerVerifier.GetString2(-1143633389) & _filterText & CallerVerifier.GetString2(-1143633684) & _sessionTag.ToString & CallerVerifier.GetString2(-1143595764) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142993713), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143633713))
            Else
                myQueries.Add(CallerVerifier.GetString2(-1143633389) & _filterText & CallerVerifier.GetString2(-1143633684) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
            End If

            ' Unlike the other confirming handlers, this always uses DataAccess2, whatever IsDirty
            ' says, and passes no progress bar.
            DataAccess2.RunScriptsWithProgressAndSql(Me, myQueries, 300, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)

            If ServiceRegistry.GetRecordsForm6() IsNot Nothing Then
                ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

End Class
