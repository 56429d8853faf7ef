' Folds item-level source rows into aggregated detail tables and parent totals, and keeps several
' form controls in step with the user's choices. SyncTables runs up to two passes, switched on by
' CheckEdit51 and CheckEdit53. Each pass walks a source table and checks each row against a lookup
' table. It then either adds a new detail row or adds rounded amounts to an existing one, and
' finally adds both amounts to the matching parent row. Both passes share the jmlrcrd counter,
' ProgressBarControl13, LabelControl12 and the _errorLog field. The remaining handlers fill path
' boxes, open a picker dialog bound to CheckedComboBoxEdit32 and show item counts for checked
' combo boxes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ControlsForm
    Inherits XtraForm

    ''' <summary>
    ''' Returns True when every enabled pass has finished or been skipped. Returns False at the
    ''' first invalid row, after appending a message to _errorLog, or when any exception occurs.
    ''' Rows processed before the failing one keep their added detail rows and increased totals,
    ''' because nothing is rolled back.
    ''' </summary>
    Public Function SyncTables() As Boolean

        Try
            ' The wait form opens before any table work starts and is closed only in the Finally
            ' block.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' Sequence number for newly created detail rows. It is not reset between the two
            ' passes, so if the first pass creates 3 rows, the second pass numbers its first new
            ' row 4.
            Dim jmlrcrd As Integer = 0

            If CheckEdit51.Checked = True Then

                ' All four tables must be loaded or the pass is skipped with an alert. Rows.Find
                ' needs a primary key on each table: three columns on the lookup table, four on
                ' the totals table and one on the records table. Without it, Find throws, and the
                ' Catch block turns that into False.
                If Not _lookupTable Is Nothing And Not _primaryTotals Is Nothing And Not _primaryItems Is Nothing And Not _primaryRecords Is Nothing Then
                    ProgressBarControl13.Properties.Step = 1
                    ProgressBarControl13.Properties.PercentView = True
                    ' PerformStep runs before the label update, so the label shows a 1-based
                    ' position: with 250 rows it reads 1 of 250 on the first row and 250 of 250 on
                    ' the last.
                    ProgressBarControl13.Properties.Maximum = _primaryItems.Rows.Count
                    ProgressBarControl13.Properties.Minimum = 0
                    ProgressBarControl13.EditValue = 0

                    For Each row As DataRow In _primaryItems.Rows
                        ProgressBarControl13.PerformStep()
                        ProgressBarControl13.Update()

                        LabelControl12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143722057)), ProgressBarControl13.EditValue, ProgressBarControl13.Properties.Maximum)
                        ' The third key column is part of both the lookup key and the detail key,
                        ' so an empty value stops the pass before any Find is attempted.
                        If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144227789))) = True Then
                            _errorLog += TranslationModule.Translate(CallerVerifier.GetString2(-1143722168)) & row(CallerVerifier.GetString2(-1144123753))
                            Return False
                        Else
                            ' parameters childkey
                            Dim childskey As Object() = {row(CallerVerifier.GetString2(-1144125052)), row(CallerVerifier.GetString2(-1144118778)), row(CallerVerifier.GetString2(-1144227789))}
                            ' The values are ordered to match the lookup table's primary key
                            ' columns; Find compares them by position.
                            Dim childsrowMaster As DataRow = _lookupTable.Rows.Find(childskey)
                            If childsrowMaster Is Nothing Then
                                _errorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143722219)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1143721912)), row(CallerVerifier.GetString2(-1144228702)), row(CallerVerifier.GetString2(-1144125052)))
                                Return False
                            Else
                                ' At least one of the two lookup columns must hold a value.
                                ' Together they decide which amount columns the detail row
                                ' receives, and a row with neither has nowhere to put its amounts.
                                If AppHelper.IsNullOrEmptyValue(childsrowMaster(CallerVerifier.GetString2(-1143382262))) = True And AppHelper.IsNullOrEmptyValue(childsrowMaster(CallerVerifier.GetString2(-1143398230))) = True Then
                                    _errorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721903)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144228702)), row(CallerVerifier.GetString2(-1144125052)))
                                    Return False
                                Else
                                    ' The detail key is the parent key column followed by the same
                                    ' three lookup key values. Source rows that agree on all four
                                    ' therefore merge into one detail row.
                                    Dim childsrowdetil As DataRow = _primaryTotals.Rows.Find({row(CallerVerifier.GetString2(-1144746660)), row(CallerVerifier.GetString2(-1144125052)), row(CallerVerifier.GetString2(-1144118778)), row(CallerVerifier.GetString2(-1144227789))})
                                    If childsrowdetil Is Nothing Then
                                        Dim drChildItem As DataRow = _primaryTotals.NewRow()
                                        ' The counter advances only when a new detail row is
                                        ' created. Merges into existing rows leave it unchanged.
                                        jmlrcrd = jmlrcrd + 1
                                        drChildItem.Item(CallerVerifier.GetString2(-1144101327)) = jmlrcrd
                                        drChildItem(CallerVerifier.GetString2(-1144746660)) = row(CallerVerifier.GetString2(-1144746660))
                                        drChildItem(CallerVerifier.GetString2(-1144125052)) = row(CallerVerifier.GetString2(-1144125052))
                                        drChildItem(CallerVerifier.GetString2(-1144118778)) = row(CallerVerifier.GetString2(-1144118778))
                                        ' The third key value is stored under a different column
                                        ' name in the detail table than in the source row.
                                        drChildItem(CallerVerifier.GetString2(-1144484059)) = row(CallerVerifier.GetString2(-1144227789))
                                        drChildItem(CallerVerifier.GetString2(-1143382262)) = childsrowMaster(CallerVerifier.GetString2(-1143382262))
                                        drChildItem(CallerVerifier.GetString2(-1143398230)) = childsrowMaster(CallerVerifier.GetString2(-1143398230))
                                        ' An amount is written only when the lookup column it
                                        ' pairs with is filled; otherwise the amount column keeps
                                        ' its default. Rounding is to 5 decimals with midpoint
                                        ' away from zero, so 1.234565 becomes 1.23457.
                                        If AppHelper.IsNullOrEmptyValue(drChildItem(CallerVerifier.GetString2(-1143382262))) = False Then
                                            drChildItem(CallerVerifier.GetString2(-1143703405)) = Math.Round(row(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                        End If
                                        If AppHelper.IsNullOrEmptyValue(drChildItem(CallerVerifier.GetString2(-1143398230))) = False Then
                                            drChildItem(CallerVerifier.GetString2(-1143703431)) = Math.Round(row(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                        End If
                                        _primaryTotals.Rows.Add(drChildItem)
                                    Else
                                        ' For existing rows the gate reads the detail row's own
                                        ' copies of the lookup columns, set when the row was
                                        ' created. If the stored amount is 1.23457 and a later row
                                        ' brings 2.000004, the sum becomes 3.23457.
                                        If AppHelper.IsNullOrEmptyValue(childsrowdetil(CallerVerifier.GetString2(-1143382262))) = False Then
                                            childsrowdetil.BeginEdit()
                                            ' Each value is rounded before it is added, so the
                                            ' running sum never carries more than 5 decimals from
                                            ' any single source row.
                                            childsrowdetil(CallerVerifier.GetString2(-1143703405)) = childsrowdetil(CallerVerifier.GetString2(-1143703405)) + Math.Round(row(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                            childsrowdetil.EndEdit()
                                        End If
                                        If AppHelper.IsNullOrEmptyValue(childsrowdetil(CallerVerifier.GetString2(-1143398230))) = False Then
                                            childsrowdetil.BeginEdit()
                                            childsrowdetil(CallerVerifier.GetString2(-1143703431)) = childsrowdetil(CallerVerifier.GetString2(-1143703431)) + Math.Round(row(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                            childsrowdetil.EndEdit()
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' The parent row is looked up by the single parent key after the detail
                        ' step succeeds, so every accepted source row also updates exactly one
                        ' parent row.
                        Dim RowMaster As DataRow = _primaryRecords.Rows.Find(row(CallerVerifier.GetString2(-1144746660)))
                        If RowMaster Is Nothing Then
                            _errorLog += TranslationModule.Translate(CallerVerifier.GetString2(-1143721621)) & row(CallerVerifier.GetString2(-1144746660))
                            Return False
                        Else
                            RowMaster.BeginEdit()
                            ' Both rounded amounts are added to the parent total whether or not
                            ' the lookup columns are filled. Amounts of 1.234567 and 0.5 add
                            ' 1.73457.
                            RowMaster(CallerVerifier.GetString2(-1143701684)) = RowMaster(CallerVerifier.GetString2(-1143701684)) + Math.Round(row(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero) + Math.Round(row(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                            RowMaster.EndEdit()
                        End If
                        ' Lets the form repaint and process pending messages between rows, so the
                        ' progress bar and label stay visible during long loops.
                        Application.DoEvents()
                    Next
                Else
                    ' The alert stays up for 10000 ms, and SyncTables can still return True
                    ' afterwards because the pass is simply skipped.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143721712)), 10000)
                End If

            End If


            ' The second pass repeats the first pass's logic against the secondary tables. It uses
            ' the same key and amount columns and continues the shared numbering.
            If CheckEdit53.Checked = True Then

                ProgressBarControl13.Properties.Step = 1
                ProgressBarControl13.Properties.PercentView = True
                ' All four secondary tables must be loaded. Their primary keys must match the same
                ' column counts as in the first pass for Rows.Find to work.
                If Not _secondaryLookupTable Is Nothing And Not _secondaryTargetTable Is Nothing And Not _secondarySourceTable Is Nothing And Not _secondaryPrimaryTable Is Nothing Then


                    ' The progress bar is reset here, so its position and label restart from the
                    ' first secondary source row.
                    ProgressBarControl13.Properties.Maximum = _secondarySourceTable.Rows.Count
                    ProgressBarControl13.Properties.Minimum = 0
                    ProgressBarControl13.EditValue = 0

                    For Each row As DataRow In _secondarySourceTable.Rows
                        ProgressBarControl13.PerformStep()
                        ProgressBarControl13.Update()
                        Application.DoEvents()

                        LabelControl12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721299)), ProgressBarControl13.EditValue, ProgressBarControl13.Properties.Maximum)
                        If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144227789))) = True Then
                            _errorLog += CallerVerifier.GetString2(-1143722168) & row(CallerVerifier.GetString2(-1144123753))
                            Return False
                        Else
                            ' parameters childkey
                            Dim childskey As Object() = {row(CallerVerifier.GetString2(-1144125052)), row(CallerVerifier.GetString2(-1144118778)), row(CallerVerifier.GetString2(-1144227789))}
                            Dim childsrowMaster As DataRow = _secondaryLookupTable.Rows.Find(childskey)
                            If childsrowMaster Is Nothing Then
                                _errorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721374)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1143721912)), row(CallerVerifier.GetString2(-1144228702)), row(CallerVerifier.GetString2(-1144125052)))
                                Return False
                            Else
                                If AppHelper.IsNullOrEmptyValue(childsrowMaster(CallerVerifier.GetString2(-1143382262))) = True And AppHelper.IsNullOrEmptyValue(childsrowMaster(CallerVerifier.GetString2(-1143398230))) = True Then
                                    _errorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721023)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144228702)), row(CallerVerifier.GetString2(-1144125052)))
                                    Return False
                                Else
                                    Dim childsrowdetil As DataRow = _secondaryTargetTable.Rows.Find({row(CallerVerifier.GetString2(-1144746660)), row(CallerVerifier.GetString2(-1144125052)), row(CallerVerifier.GetString2(-1144118778)), row(CallerVerifier.GetString2(-1144227789))})
                                    If childsrowdetil Is Nothing Then
                                        Dim drChildItem As DataRow = _secondaryTargetTable.NewRow()
                                        jmlrcrd = jmlrcrd + 1
                                        drChildItem.Item(CallerVerifier.GetString2(-1144101327)) = jmlrcrd
                                        drChildItem(CallerVerifier.GetString2(-1144746660)) = row(CallerVerifier.GetString2(-1144746660))
                                        drChildItem(CallerVerifier.GetString2(-1144125052)) = row(CallerVerifier.GetString2(-1144125052))
                                        drChildItem(CallerVerifier.GetString2(-1144118778)) = row(CallerVerifier.GetString2(-1144118778))
                                        drChildItem(CallerVerifier.GetString2(-1144484059)) = row(CallerVerifier.GetString2(-1144227789))
                                        drChildItem(CallerVerifier.GetString2(-1143382262)) = childsrowMaster(CallerVerifier.GetString2(-1143382262))
                                        drChildItem(CallerVerifier.GetString2(-1143398230)) = childsrowMaster(CallerVerifier.GetString2(-1143398230))
                                        If AppHelper.IsNullOrEmptyValue(drChildItem(CallerVerifier.GetString2(-1143382262))) = False Then
                                            drChildItem(CallerVerifier.GetString2(-1143703405)) = Math.Round(row(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                        End If
                                        If AppHelper.IsNullOrEmptyValue(drChildItem(CallerVerifier.GetString2(-1143398230))) = False Then
                                            drChildItem(CallerVerifier.GetString2(-1143703431)) = Math.Round(row(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                        End If
                                        _secondaryTargetTable.Rows.Add(drChildItem)
                                    Else
                                        If AppHelper.IsNullOrEmptyValue(childsrowdetil(CallerVerifier.GetString2(-1143382262))) = False Then
                                            childsrowdetil.BeginEdit()
                                            childsrowdetil(CallerVerifier.GetString2(-1143703405)) = childsrowdetil(CallerVerifier.GetString2(-1143703405)) + Math.Round(row(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                            childsrowdetil.EndEdit()
                                        End If
                                        If AppHelper.IsNullOrEmptyValue(childsrowdetil(CallerVerifier.GetString2(-1143398230))) = False Then
                                            childsrowdetil.BeginEdit()
                                            childsrowdetil(CallerVerifier.GetString2(-1143703431)) = childsrowdetil(CallerVerifier.GetString2(-1143703431)) + Math.Round(row(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                            childsrowdetil.EndEdit()
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Parent totals for this pass go into _secondaryPrimaryTable, never into
                        ' _primaryRecords.
                        Dim RowMaster As DataRow = _secondaryPrimaryTable.Rows.Find(row(CallerVerifier.GetString2(-1144746660)))
                        If RowMaster Is Nothing Then
                            _errorLog += TranslationModule.Translate(CallerVerifier.GetString2(-1143721160)) & row(CallerVerifier.GetString2(-1144746660))
                            Return False
                        Else
                            RowMaster.BeginEdit()
                            RowMaster(CallerVerifier.GetString2(-1143701684)) = RowMaster(CallerVerifier.GetString2(-1143701684)) + Math.Round(row(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero) + Math.Round(row(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                            RowMaster.EndEdit()
                        End If
                        Application.DoEvents()
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143720799)), 10000)
                End If
            End If

            ' Reached only when no row check failed in either enabled pass.
            Return True

        Catch ex As Exception
            ' On an exception, the log gathered so far is copied into MemoEdit22 before the
            ' exception message is shown for 10000 ms.
            MemoEdit22.Text = _errorLog
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            ' Runs on every exit, including the early Return False paths inside both loops, so the
            ' wait form never stays open.
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    Private Sub FilterFirstText(sender As Object, e As EventArgs)
        ' Replaces TextEdit10's text with the result of AppHelper.BrowseForSaveFile, passing the
        ' current text in.
        TextEdit10.Text = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144508096), TextEdit10.Text)
    End Sub

    Private Sub FilterSecondText(sender As Object, e As EventArgs)
        ' Same as FilterFirstText, but reads and writes TextEdit24.
        TextEdit24.Text = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144508096), TextEdit24.Text)
    End Sub

    Private Sub CheckAllowedUser(sender As Object, e As EventArgs)
        Try
            ' The Boolean from AppHelper.AppendMissingLines decides between a warning notice and a
            ' 10000 ms timed alert. Any exception is swallowed, so a failure shows no message at
            ' all.
            If AppHelper.AppendMissingLines(CallerVerifier.GetString2(-1143720838), New List(Of String)({CallerVerifier.GetString2(-1144482450), CallerVerifier.GetString2(-1143720877), CallerVerifier.GetString2(-1143720910)}), CallerVerifier.GetString2(-1144098366)) Then
                GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144109796))
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143720943), 10000)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenPreviewDialog(sender As Object, e As EventArgs)
        ' The picker is built around CheckedComboBoxEdit32, so selections made in it affect that
        ' combo box. A change to its value then fires UpdateSelectionCount2.
        Dim Proses As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, CheckedComboBoxEdit32, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        ' Making the dialog an owned form keeps it above this form while shown. It is removed
        ' again before disposal so the owner holds no reference to it.
        AddOwnedForm(Proses)
        Proses.ShowDialog()
        RemoveOwnedForm(Proses)
        ' A form shown with ShowDialog is not disposed when closed, so it is disposed here
        ' explicitly.
        Proses.Dispose()
    End Sub

    Private Sub UpdateSelectionCount2(sender As Object, e As EventArgs) Handles CheckedComboBoxEdit32.EditValueChanged
        Try
            Dim FileCount As Integer
            ' The count is the number of comma-separated parts: "a,b,c" gives 3 and "a" gives 1.
            ' An empty or null value gives 0, since VB compares Nothing equal to an empty string.
            If CheckedComboBoxEdit32.EditValue = String.Empty Then FileCount = 0 Else FileCount = CheckedComboBoxEdit32.EditValue.ToString.Split(","c).Length
            ' _lastGroupCount keeps the latest count for use outside this handler.
            _lastGroupCount = FileCount
            LabelControl31.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), FileCount)
            CheckedComboBoxEdit32.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateFirstItemCount(sender As Object, e As EventArgs) Handles CheckedComboBoxEdit34.EditValueChanged
        Try
            Dim FileCount As Int16
            ' The count is held in an Int16. More than 32767 parts would overflow, and the
            ' swallowed exception would leave the label showing its old text.
            If CheckedComboBoxEdit34.EditValue = String.Empty Then FileCount = 0 Else FileCount = CheckedComboBoxEdit34.EditValue.ToString.Split(","c).Length
            LabelControl33.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143359409)), FileCount)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateSecondItemCount(sender As Object, e As EventArgs) Handles CheckedComboBoxEdit27.EditValueChanged
        Try
            Dim FileCount As Int16
            ' Counts CheckedComboBoxEdit27 the same way and writes the result to LabelControl26.
            If CheckedComboBoxEdit27.EditValue = String.Empty Then FileCount = 0 Else FileCount = CheckedComboBoxEdit27.EditValue.ToString.Split(","c).Length
            LabelControl26.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143360576)), FileCount)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateThirdItemCount(sender As Object, e As EventArgs) Handles CheckedComboBoxEdit29.EditValueChanged
        Try
            Dim FileCount As Int16
            ' Counts CheckedComboBoxEdit29 the same way and writes the result to LabelControl28.
            If CheckedComboBoxEdit29.EditValue = String.Empty Then FileCount = 0 Else FileCount = CheckedComboBoxEdit29.EditValue.ToString.Split(","c).Length
            LabelControl28.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), FileCount)

        Catch ex As Exception
        End Try
    End Sub

End Class
