' Runs database queries keyed by the values chosen in several lookup controls of this form and
' keeps what they return in fields that later calculations read. LoadRecord and LoadSecondRecord
' each build one query from a search lookup's value, read it through a SqlClient reader when
' DataAccess.IsDirty is True and through an OleDb reader otherwise, and store three values per
' lookup. The Recalculate handlers pass the matching flag to LoadLookupDetails, and ComputeAmount
' branches on the first flag, so their results match the current selection only after the matching
' loader has run. LoadRank follows the same query pattern for LookUpEdit4 and, on every path, ends
' by refreshing the second set's label and calculation. The remaining handlers toggle groups of
' controls, derive difference values between edits and open owned text-entry windows.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditForm7
    Inherits XtraForm

    ''' <summary>
    ''' First value set: filled from the row for SearchLookUpEdit5 by LoadRecord and reset to 0
    ''' whenever that method starts, finds no row or fails validation.
    ''' </summary>
    Private maxQty As Integer
    ''' <summary>
    ''' ComputeAmount and RecalculateFirstItem/RecalculateSecondItem read this flag, and
    ''' ComputeAmount treats 0 and non-zero as two different query shapes, so a stale or reset value
    ''' changes which query runs.
    ''' </summary>
    Private isLastLiterBase As Byte
    Private Satuan_LiteBase As Integer
    ''' <summary>
    ''' Second value set: the same three columns as the first set, filled by LoadSecondRecord from
    ''' the row for SearchLookUpEdit4 and reset to 0 under the same conditions.
    ''' </summary>
    Private maxQty2 As Integer
    ''' <summary>
    ''' Passed to LoadLookupDetails by RecalculateFirst and RecalculateSecond, so both of those read
    ''' whatever LoadSecondRecord last stored here.
    ''' </summary>
    Private isLastLiterBase2 As Byte
    Private Satuan_LiteBase2 As Integer
    ''' <summary>
    ''' Set only by LoadRank from the returned row; it keeps its previous value when LoadRank finds
    ''' no row or fails to convert the column.
    ''' </summary>
    Private rankLevel As Byte
    ''' <summary>
    ''' Scratch field shared by LoadRecord, LoadRank and LoadSecondRecord; each overwrites it before
    ''' running its reader, so after any call it holds the last query built by whichever ran most
    ''' recently.
    ''' </summary>
    Private sSelectSql As String

    ''' <summary>
    ''' Looks up the row for SearchLookUpEdit5's value, stores three of its columns in the first
    ''' value set, sets GetLookUpEdit3 from a fourth column and then refreshes the primary label
    ''' through ResolvePrimaryLabel.
    ''' </summary>
    Private Sub LoadRecord(ByVal sender As Object, ByVal e As EventArgs)
        ' Clearing first means every early exit, whether a failed validation, an empty value, no
        ' row or an exception, leaves zeros instead of values from the previous selection.
        isLastLiterBase = 0
        maxQty = 0
        Satuan_LiteBase = 0
        Try
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit5, String.Empty, False, False) Then
                ' An empty value skips the query and ResolvePrimaryLabel and leaves the fields at
                ' zero. If EditValue were Nothing, ToString would throw and control would go to
                ' the outer Catch.
                If SearchLookUpEdit5.EditValue.ToString().Length > 0 Then
                    ' The selected value is placed as text between the last two fixed fragments at
                    ' the end of the query. LoadSecondRecord builds exactly the same text, with
                    ' SearchLookUpEdit4's value in that position instead.
                    sSelectSql = CallerVerifier.GetString2(-1144294668) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294767) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294840) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294854) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294453) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294468) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294504), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294559) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294569) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294628) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294182) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294223) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294271), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294289) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294329), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294356) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294382) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144293945) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293981), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294008) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294000), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294025) + SearchLookUpEdit5.EditValue.ToString() + CallerVerifier.GetString2(-1144100262)
                    ' Both branches read the same columns in the same order; only the reader type
                    ' and the connection string differ, so a change made in one branch has to be
                    ' made in the other as well.
                    If DataAccess.IsDirty = True Then
                        Dim sDrSpl As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sSelectSql, True)
                        If sDrSpl.HasRows = True Then
                            ' Only the first row is read; any further rows the query returns are
                            ' ignored.
                            Call sDrSpl.Read()
                            Try
                                ' These assignments convert the reader's Object values by late
                                ' binding. A DBNull or out-of-range value throws, which the inner
                                ' Catch reports, and fields assigned before the failing line keep
                                ' their new values while the rest stay 0.
                                isLastLiterBase = sDrSpl(CallerVerifier.GetString2(-1144293758))
                                maxQty = sDrSpl(CallerVerifier.GetString2(-1144354951))
                                Satuan_LiteBase = sDrSpl(CallerVerifier.GetString2(-1144293731))

                                ' A zero in this column clears the lookup to DBNull rather than
                                ' setting it to 0; any other value is assigned as it is.
                                If sDrSpl(CallerVerifier.GetString2(-1144293780)) = 0 Then
                                    GetLookUpEdit3.EditValue = DBNull.Value
                                Else
                                    GetLookUpEdit3.EditValue = sDrSpl(CallerVerifier.GetString2(-1144293780))
                                End If
                            Catch ex As Exception
                                ' After this alert, execution still continues to close the reader
                                ' and call ResolvePrimaryLabel, because the failure is handled
                                ' inside the row branch.
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                            End Try
                        Else
                            ' The query ran but found nothing: the user gets a translated warning,
                            ' the reader is closed here because Exit Sub skips the Close below,
                            ' and ResolvePrimaryLabel is not called.
                            isLastLiterBase = 0
                            maxQty = 0
                            Satuan_LiteBase = 0
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Call sDrSpl.Close()
                            Exit Sub
                        End If
                        Call sDrSpl.Close()
                        sDrSpl = Nothing
                    Else
                        ' OleDb branch, the same steps as the SqlClient branch above, including
                        ' the early exit when no row is found.
                        Dim sDrSpl As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSelectSql, True)
                        If sDrSpl.HasRows = True Then
                            Call sDrSpl.Read()
                            Try
                                isLastLiterBase = sDrSpl(CallerVerifier.GetString2(-1144293758))
                                maxQty = sDrSpl(CallerVerifier.GetString2(-1144354951))
                                Satuan_LiteBase = sDrSpl(CallerVerifier.GetString2(-1144293731))

                                If sDrSpl(CallerVerifier.GetString2(-1144293780)) = 0 Then
                                    GetLookUpEdit3.EditValue = DBNull.Value
                                Else
                                    GetLookUpEdit3.EditValue = sDrSpl(CallerVerifier.GetString2(-1144293780))
                                End If
                            Catch ex As Exception
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                            End Try
                        Else
                            isLastLiterBase = 0
                            maxQty = 0
                            Satuan_LiteBase = 0
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Call sDrSpl.Close()
                            Exit Sub
                        End If
                        Call sDrSpl.Close()
                        sDrSpl = Nothing
                    End If
                    ' Reached only when a row was found, including when reading one of its columns
                    ' failed.
                    Call ResolvePrimaryLabel()
                End If
            Else
                ' Validation failed: the fields are zeroed without any message and the label is
                ' not refreshed.
                isLastLiterBase = 0
                maxQty = 0
                Satuan_LiteBase = 0
            End If
        Catch ex As Exception
            ' Any exception not caught inside, such as a failing reader call, ends up here and is
            ' shown as an alert with the exception message appended.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144293485) + ex.Message.ToString(), 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Returns one Decimal scalar read through DataAccess2 for the given BahanId, in both branches
    ''' and regardless of DataAccess.IsDirty. Which query runs depends on isLastLiterBase from the
    ''' last LoadRecord, so call it after LoadRecord for the current selection.
    ''' </summary>
    Public Function ComputeAmount(ByVal bhn As Byte, ByVal BahanId As Integer) As Decimal
        Try
            ' Flag 0 puts MainMenuHelper.EditionName into the query; bhn is ignored in this
            ' branch.
            If isLastLiterBase = 0 Then
                ComputeAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144209580) + BahanId.ToString() + CallerVerifier.GetString2(-1144100262))
            Else
                ' Flag non-zero: bhn chooses which fragment goes into the query. For example, bhn
                ' = 2 and BahanId = 15 give prefix + the fragment for 2 + middle + "15" + suffix.
                ' Any bhn other than 1, 2 or 3 adds no fragment.
                Dim nColName As String = String.Empty
                If bhn = 1 Then
                    nColName = CallerVerifier.GetString2(-1144125052)
                ElseIf bhn = 2 Then
                    nColName = CallerVerifier.GetString2(-1144293521)
                ElseIf bhn = 3 Then
                    nColName = CallerVerifier.GetString2(-1144293512)
                End If
                ComputeAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) + nColName + CallerVerifier.GetString2(-1144293558) + BahanId.ToString() + CallerVerifier.GetString2(-1144100262))
            End If

        Catch ex As Exception
            ' Any failure returns 0, so a caller cannot tell a failed query from a real zero
            ' amount.
            ComputeAmount = 0
        End Try
    End Function

    ''' <summary>
    ''' Looks up the row for LookUpEdit4's value, stores rankLevel and may fill MemoEdit2, then
    ''' always refreshes the secondary label and RecalculateFirst through the outer Finally.
    ''' </summary>
    Private Sub LoadRank(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GridHelper.ValidateLookUpEdit(LookUpEdit4, String.Empty, False, False) Then
                sSelectSql = CallerVerifier.GetString2(-1144295917) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) +
                    CallerVerifier.GetString2(-1144295550) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) +
                    CallerVerifier.GetString2(-1144295559) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) +
                    CallerVerifier.GetString2(-1144293607) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) +
                    CallerVerifier.GetString2(-1144293151) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) +
                    CallerVerifier.GetString2(-1144295245) + LookUpEdit4.EditValue.ToString() + CallerVerifier.GetString2(-1144100262)
                ' Same choice of provider as in LoadRecord. Here each reader is closed in its own
                ' Finally, so the no-row Exit Sub still closes it.
                If DataAccess.IsDirty = True Then
                    Dim sDrSpl As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sSelectSql, True)
                    Try
                        If sDrSpl.HasRows = True Then
                            Call sDrSpl.Read()
                            ' A DBNull or a value that does not fit a Byte throws here; the outer
                            ' Catch reports it and MemoEdit2 is left as it was.
                            rankLevel = sDrSpl(CallerVerifier.GetString2(-1144295311))
                            ' DBNull.ToString returns an empty string, so both an empty value and
                            ' DBNull leave MemoEdit2 showing its previous text.
                            If sDrSpl(CallerVerifier.GetString2(-1144295346)).ToString().Length > 0 Then MemoEdit2.Text = sDrSpl(CallerVerifier.GetString2(-1144295346))
                        Else
                            ' Exit Sub inside the Try still runs both Finally blocks, so the
                            ' reader is closed and the label and recalculation below still run.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    Finally
                        Call sDrSpl.Close()
                    End Try
                    sDrSpl = Nothing
                Else
                    Dim sDrSpl As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSelectSql, True)
                    Try
                        If sDrSpl.HasRows = True Then
                            Call sDrSpl.Read()
                            rankLevel = sDrSpl(CallerVerifier.GetString2(-1144295311))
                            If sDrSpl(CallerVerifier.GetString2(-1144295346)).ToString().Length > 0 Then MemoEdit2.Text = sDrSpl(CallerVerifier.GetString2(-1144295346))
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    Finally
                        Call sDrSpl.Close()
                    End Try
                    sDrSpl = Nothing
                End If
            End If
        Catch ex As Exception
            ' The alert prefix differs from LoadRecord's, which shows which loader failed.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144293170) + ex.Message.ToString(), 10000)
        Finally
            ' Runs on every path, including a failed validation, a missing row and an exception,
            ' so the secondary label and first calculation refresh even when nothing was loaded.
            Call ResolveSecondaryLabel()
            Call RecalculateFirst(Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Pairs SearchLookUpEdit3 and TextEdit6 with SearchLookUpEdit4 and isLastLiterBase2. The flag
    ''' is read at call time, so it reflects the last LoadSecondRecord run.
    ''' </summary>
    Private Sub RecalculateFirst(ByVal sender As Object, ByVal e As EventArgs)
        Call LoadLookupDetails(SearchLookUpEdit3, TextEdit6, SearchLookUpEdit4, PercentLabel2, isLastLiterBase2)
    End Sub

    ''' <summary>
    ''' Uses the same SearchLookUpEdit4 and isLastLiterBase2 as RecalculateFirst; only the item
    ''' lookup, the quantity edit and the label differ.
    ''' </summary>
    Private Sub RecalculateSecond(ByVal sender As Object, ByVal e As EventArgs)
        Call LoadLookupDetails(GetSearchLookUpEdit45, GetTextEdit42, SearchLookUpEdit4, GetLabel36, isLastLiterBase2)
    End Sub

    ''' <summary>
    ''' Counterpart of LoadRecord for SearchLookUpEdit4: fills the second value set but does not
    ''' touch GetLookUpEdit3, calls ResolveSecondaryLabel on success and ends with UpdatePriceText
    ''' on every path.
    ''' </summary>
    Private Sub LoadSecondRecord(ByVal sender As Object, ByVal e As EventArgs)
        isLastLiterBase2 = 0
        maxQty2 = 0
        Satuan_LiteBase2 = 0
        Try
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit4, String.Empty, False, False) Then
                If SearchLookUpEdit4.EditValue.ToString().Length > 0 Then
                    sSelectSql = CallerVerifier.GetString2(-1144294668) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294767) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294840) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294854) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294453) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294468) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294504), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294559) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294569) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294628) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294182) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294223) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294271), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294289) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294329), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294356) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294382) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144293945) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293981), CallerVerifier.GetString2(-1144099316)) +
                        CallerVerifier.GetString2(-1144294008) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294000), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144294025) + SearchLookUpEdit4.EditValue.ToString() + CallerVerifier.GetString2(-1144100262)
                    If DataAccess.IsDirty = True Then
                        Dim sDrSpl As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sSelectSql, True)
                        If sDrSpl.HasRows = True Then
                            Call sDrSpl.Read()
                            Try
                                ' As in LoadRecord, a conversion failure keeps the values assigned
                                ' before it and leaves the rest at 0.
                                isLastLiterBase2 = sDrSpl(CallerVerifier.GetString2(-1144293758))
                                maxQty2 = sDrSpl(CallerVerifier.GetString2(-1144354951))
                                Satuan_LiteBase2 = sDrSpl(CallerVerifier.GetString2(-1144293731))
                            Catch ex As Exception
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                            End Try
                        Else
                            isLastLiterBase2 = 0
                            maxQty2 = 0
                            Satuan_LiteBase2 = 0
                            ' Exit Sub skips ResolveSecondaryLabel, but the outer Finally still
                            ' runs UpdatePriceText with the zeroed values.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Call sDrSpl.Close()
                            Exit Sub
                        End If
                        Call sDrSpl.Close()
                        sDrSpl = Nothing
                    Else
                        ' OleDb branch, the same steps as the SqlClient branch above.
                        Dim sDrSpl As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSelectSql, True)
                        If sDrSpl.HasRows = True Then
                            Call sDrSpl.Read()
                            Try
                                isLastLiterBase2 = sDrSpl(CallerVerifier.GetString2(-1144293758))
                                maxQty2 = sDrSpl(CallerVerifier.GetString2(-1144354951))
                                Satuan_LiteBase2 = sDrSpl(CallerVerifier.GetString2(-1144293731))
                            Catch ex As Exception
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                            End Try
                        Else
                            isLastLiterBase2 = 0
                            maxQty2 = 0
                            Satuan_LiteBase2 = 0
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Call sDrSpl.Close()
                            Exit Sub
                        End If
                        Call sDrSpl.Close()
                        sDrSpl = Nothing
                    End If
                    ' Only a found row refreshes the secondary label; UpdatePriceText runs next in
                    ' Finally either way.
                    Call ResolveSecondaryLabel()
                End If
            Else
                ' Validation failed: no query and no message, but UpdatePriceText still runs with
                ' zeros.
                isLastLiterBase2 = 0
                maxQty2 = 0
                Satuan_LiteBase2 = 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144293158) + ex.Message.ToString(), 10000)
        Finally
            Call UpdatePriceText()
        End Try
    End Sub

    ''' <summary>
    ''' Generic helper: writes the product of two edits' values into a third. For example, 3 and 2.5
    ''' give 7.5. The multiplication is late-bound, so a value that cannot be multiplied raises an
    ''' alert and leaves resultEdit unchanged.
    ''' </summary>
    Private Sub MultiplyEdits(ByVal firstEdit As TextEdit, ByVal secondEdit As TextEdit, ByVal resultEdit As TextEdit)
        Try
            resultEdit.EditValue = firstEdit.EditValue * secondEdit.EditValue
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144293162) + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The four controls' visibility follows the check box each time it changes.
    ''' </summary>
    Private Sub OnFirstToggleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetCheckEdit7.CheckedChanged
        Call SetFirstPanelVisible(GetCheckEdit7.Checked)
    End Sub

    ''' <summary>
    ''' Sets the same Visible value on all four controls, so they always show or hide together.
    ''' </summary>
    Private Sub SetFirstPanelVisible(ByVal isVisible As Boolean)
        BarcodePrintLabel.Visible = isVisible
        GetLabel12.Visible = isVisible
        PictureEdit15.Visible = isVisible
        GetPictureEdit14.Visible = isVisible
    End Sub

    Private Sub OnSecondToggleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetCheckEdit6.CheckedChanged
        Call SetSecondPanelVisible(GetCheckEdit6.Checked)
    End Sub

    ''' <summary>
    ''' Same pattern as SetFirstPanelVisible, for the second group of four controls.
    ''' </summary>
    Private Sub SetSecondPanelVisible(ByVal isVisible As Boolean)
        GetLabel11.Visible = isVisible
        GetLabel9.Visible = isVisible
        GetTextEdit10.Visible = isVisible
        GetTextEdit8.Visible = isVisible
    End Sub

    ''' <summary>
    ''' Passes LookUpEdit4 to FormLauncher without validating it here, unlike the
    ''' OpenFirstItem/OpenSecondItem/OpenThirdItem handlers.
    ''' </summary>
    Private Sub OpenDetail(ByVal sender As Object, ByVal e As EventArgs)
        FormLauncher.OpenSelectedItemForm(LookUpEdit4)
    End Sub

    ''' <summary>
    ''' CodeEdit is GetTextEdit30 minus GetTextEdit28. For example, 150 and 120 give 30. The
    ''' other three edits mirror those values.
    ''' </summary>
    Private Sub RecalculateDifferences()
        Try
            ' Must come before the copy into TextEdit8, which reads CodeEdit. If the
            ' subtraction throws, none of the four edits change and no message is shown.
            CodeEdit.EditValue = GetTextEdit30.EditValue - GetTextEdit28.EditValue
            TextEdit1.EditValue = GetTextEdit30.EditValue
            TextEdit8.EditValue = CodeEdit.EditValue
            GetTextEdit40.EditValue = GetTextEdit28.EditValue
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' All of GroupControl2 is enabled or disabled as one block by GetEnableCheck.
    ''' </summary>
    Private Sub SetEnabledFromCheck(ByVal sender As Object, ByVal e As EventArgs) Handles GetEnableCheck.CheckedChanged
        GroupControl2.Enabled = GetEnableCheck.Checked
    End Sub

    ''' <summary>
    ''' Both handlers run the same recalculation, so a change to either operand updates the
    ''' difference and the mirror edits.
    ''' </summary>
    Private Sub OnFirstEditChanged(ByVal sender As Object, ByVal e As EventArgs)
        Call RecalculateDifferences()
    End Sub

    Private Sub OnSecondEditChanged(ByVal sender As Object, ByVal e As EventArgs)
        Call RecalculateDifferences()
    End Sub

    Private Sub OpenFirstItem(ByVal sender As Object, ByVal e As EventArgs)
        ' The value is converted with CInt only after validation; a value that CInt cannot convert
        ' would throw, and this handler has no Try.
        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUp, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GetSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub OpenSecondItem(ByVal sender As Object, ByVal e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit59, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GetSearchLookUpEdit59.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub OpenThirdItem(ByVal sender As Object, ByVal e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit45, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GetSearchLookUpEdit45.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Hides the lookup view's first column; any exception, for example when that column cannot be
    ''' reached, is ignored and nothing changes.
    ''' </summary>
    Private Sub HideFirstGridColumn(ByVal sender As Object, ByVal e As EventArgs)
        Try
            GetSearchLookUp.Properties.View.Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub HideSecondGridColumn(ByVal sender As Object, ByVal e As EventArgs)
        Try
            GetSearchLookUpEdit59.Properties.View.Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike RecalculateFirst, this pairs the item with SearchLookUpEdit5 and the first flag, so
    ''' it reflects the last LoadRecord run.
    ''' </summary>
    Private Sub RecalculateFirstItem(ByVal sender As Object, ByVal e As EventArgs)
        Call LoadLookupDetails(GetSearchLookUp, GetTextEdit69, SearchLookUpEdit5, GetLabel64, isLastLiterBase)
    End Sub

    ''' <summary>
    ''' Same first record and flag as RecalculateFirstItem, with a different item lookup, quantity
    ''' edit and label.
    ''' </summary>
    Private Sub RecalculateSecondItem(ByVal sender As Object, ByVal e As EventArgs)
        Call LoadLookupDetails(GetSearchLookUpEdit59, GetTextEdit56, SearchLookUpEdit5, GetLabel51, isLastLiterBase)
    End Sub

    Private Sub HideThirdGridColumn(ByVal sender As Object, ByVal e As EventArgs)
        ' Unlike the first two hide handlers this has no Try, so a failure here propagates to
        ' whatever raised the event.
        GetSearchLookUpEdit45.Properties.View.Columns(0).Visible = False
    End Sub

    ''' <summary>
    ''' Opens a non-modal TextEntryForm bound to TextEdit5. AddOwnedForm keeps it in front of this
    ''' form and hides or closes it along with this form, and Show returns at once, so each click
    ''' opens another window. Any exception is ignored silently.
    ''' </summary>
    Private Sub OpenChildForm01(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293204), TextEdit5, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm02(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same as OpenChildForm01, targeting TextEdit6; handlers 01 to 06 share the same first
            ' argument and differ only in the target edit.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293204), TextEdit6, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm03(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting TextEdit4.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293204), TextEdit4, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm04(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting GetTextEdit42, the quantity edit that RecalculateSecond
            ' passes to LoadLookupDetails.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293204), GetTextEdit42, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm05(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting GetTextEdit69, the quantity edit used by
            ' RecalculateFirstItem.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293204), GetTextEdit69, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm06(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting GetTextEdit56, the quantity edit used by
            ' RecalculateSecondItem.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293204), GetTextEdit56, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm07(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Handlers 07 to 12 pass a different first argument from 01 to 06; otherwise each
            ' follows the same owned, non-modal pattern, here targeting TextEdit3.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293231), TextEdit3, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm08(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern as OpenChildForm07, targeting TextEdit2.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293231), TextEdit2, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm09(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting GetTextEdit71.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293231), GetTextEdit71, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm10(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting GetTextEdit58.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293231), GetTextEdit58, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm11(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting TextEdit7.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293231), TextEdit7, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenChildForm12(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same pattern, targeting TextEdit44; any failure while creating or showing the window
            ' is ignored.
            Dim frm As New TextEntryForm(CallerVerifier.GetString2(-1144293231), TextEdit44, 1, String.Empty, Nothing, Nothing)
            MyBase.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

End Class
