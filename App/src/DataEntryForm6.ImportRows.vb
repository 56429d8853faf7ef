' Copies the rows of gridView1 into a database inside one transaction, then lets the user decide
' at the end whether to commit. OnImportClick uses a new SQL Server connection when
' DataAccess.IsDirty is True and the shared OLE DB connection otherwise. Both paths run the same
' steps for each row. They read the cells into the shared _itemNames list, look up a record id
' from the code column with up to two scalar queries, and then run one statement built from that
' id and the value column. Rows that are skipped are written as timestamped rows to gridView2.
' OnOpenRecordClick opens a lookup grid for the focused row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Everything runs on the UI thread. The progress bar, the focused row and the cancel button
    ''' stay responsive only because each row begins with Application.DoEvents.
    ''' </summary>
    Private Sub OnImportClick(sender As Object, e As EventArgs)
        ' And does not short-circuit, so IsImportRestricted runs even when SentinelValue is not
        ' 657893. The import stops here only when both conditions are true.
        If MainMenuHelper.SentinelValue = 657893 And IsImportRestricted() Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144252570)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' DataRowCount counts data rows only. An empty grid ends here, before any connection is
        ' opened.
        If gridView1.DataRowCount = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143512307)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim tableName As String
        Dim sql As String
        Dim command As SqlCommand
        Dim oleCommand As OleDbCommand
        Dim recordId As Integer
        Dim rowIndex As Integer
        Dim oleRowIndex As Integer
        Dim rowLabel As String = String.Empty
        ' The button is shown with its running text. The loops below stop when its text equals the
        ' translated form of the string that Finally restores.
        CancelActionButton.Visible = True
        CancelActionButton.Text = CallerVerifier.GetString2(-1143091698)
        ' Refresh repaints the form at once, so the button appears before the long loop starts.
        Refresh()
        Try
            If DataAccess.IsDirty = True Then
                Dim connection As SqlConnection
                Dim transaction As SqlTransaction
                Dim columnIndex As Integer
                Dim itemIndex As Integer
                ' All commands in the loop share the transaction begun on this connection. Nothing
                ' becomes visible to other connections until the Commit below.
                connection = New SqlConnection(DataAccess.ConnectionString)
                command = New SqlCommand
                If connection.State = ConnectionState.Closed Then connection.Open()
                transaction = connection.BeginTransaction()
                command.Connection = connection
                command.Transaction = transaction
                ' Row handles 0 to DataRowCount - 1 follow the view's current filter and sort, so
                ' only the rows the view holds are imported, in the order shown.
                For rowIndex = 0 To gridView1.DataRowCount - 1
                    Application.DoEvents()
                    ' DoEvents lets a click on the cancel button run. When the button's text
                    ' matches, all work so far is rolled back and the method returns; Finally
                    ' still resets the button.
                    If CancelActionButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                        transaction.Rollback()
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143518128)), 5000)
                        Exit Sub
                    End If
                    ' rowLabel is the 1-based row number plus a translated suffix, so handle 0
                    ' gives "1" followed by that suffix. It is passed to the logging truncation
                    ' call below.
                    rowLabel = CStr(rowIndex + 1) + TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))
                    ' Focusing and scrolling to the row shows the user which row is being
                    ' processed.
                    gridView1.FocusedRowHandle = rowIndex
                    gridView1.MakeRowVisible(gridView1.FocusedRowHandle)
                    ' _itemNames is a form field reused for every row, so it is cleared first.
                    ' After the loop it still holds the last row's values.
                    _itemNames.Clear()
                    ' Null or empty cells become empty strings, so each column keeps its index.
                    ' Any error while reading is swallowed, and the list keeps only the cells read
                    ' before it.
                    Try
                        For columnIndex = 0 To gridView1.Columns.Count - 1
                            If AppHelper.IsNullOrEmptyValue(gridView1.GetRowCellValue(rowIndex, gridView1.Columns(columnIndex))) = True Then
                                _itemNames.Add(String.Empty)
                            Else
                                _itemNames.Add(gridView1.GetRowCellValue(rowIndex, gridView1.Columns(columnIndex)).ToString)
                            End If
                        Next
                    Catch : End Try
                    ' With no columns the list stays empty, and the row is skipped with no log
                    ' entry and no progress step.
                    If _itemNames.Count > 0 Then
                        ' When checkEdit2 is checked, every cell is trimmed before the length
                        ' tests and before the lookups use it.
                        If checkEdit2.Checked = True Then
                            For itemIndex = 0 To _itemNames.Count - 1
                                _itemNames(itemIndex) = _itemNames(itemIndex).Trim
                            Next
                        End If
                        ' The bar moves one step per processed row. Its Step and Maximum are
                        ' whatever was set last, for example by the delimited-file loader.
                        progressBar1.PerformStep()
                        progressBar1.Update()
                        ' Indexes 0 and 1 need at least two columns. With only one column, this
                        ' line throws into the outer handler.
                        labelControl12.Text = _itemNames.Item(0) + CallerVerifier.GetString2(-1144118488) + _itemNames.Item(1)
                        ' Both of the first two cells must be non-empty for the row to be
                        ' imported. Otherwise the outer else branch logs a fixed message.
                        If _itemNames.Item(0).Length > 0 And _itemNames.Item(1).Length > 0 Then
                            ' CodeColumnEdit holds a 1-based column number, so a value of 3 picks
                            ' _itemNames(2). With the prefix option the code is left-padded with
                            ' zeros to the width in textEdit12, and PrefixText is put in front.
                            ' For example, width 5 turns "42" into "00042".
                            If PrefixCheck.Checked = True Then
                                sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527274) + PrefixText.Text + _itemNames.Item(CodeColumnEdit.EditValue - 1).PadLeft(textEdit12.EditValue, "0"c) + CallerVerifier.GetString2(-1144101247)
                            Else
                                sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527274) + _itemNames.Item(CodeColumnEdit.EditValue - 1) + CallerVerifier.GetString2(-1144101247)
                            End If
                            command.CommandText = sql
                            ' If the query returns no rows, ExecuteScalar gives Nothing and CInt
                            ' turns it into 0, which triggers the second lookup. A DBNull result
                            ' would throw into the outer handler.
                            recordId = CInt(command.ExecuteScalar)
                            ' The second query differs from the first only in its middle fragment
                            ' and uses the same code value. It runs only when the first query gave
                            ' 0.
                            If recordId = 0 Then
                                If PrefixCheck.Checked = True Then
                                    sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527347) + PrefixText.Text + _itemNames.Item(CodeColumnEdit.EditValue - 1).PadLeft(textEdit12.EditValue, "0"c) + CallerVerifier.GetString2(-1144101247)
                                Else
                                    sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527347) + _itemNames.Item(CodeColumnEdit.EditValue - 1) + CallerVerifier.GetString2(-1144101247)
                                End If
                                command.CommandText = sql
                                recordId = CInt(command.ExecuteScalar)
                            End If
                            ' Only a positive id leads to a write. Otherwise the else branch logs
                            ' the code value to gridView2.
                            If recordId > 0 Then
                                ' This call passes Nothing and empty strings for the logging
                                ' targets and uses it only for its length. A row whose value gives
                                ' an empty result is logged and not written.
                                If AppHelper.TruncateWithWarning(_itemNames.Item(ValueColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length > 0 Then
                                    tableName = CallerVerifier.GetString2(-1143514435)
                                    ' The statement body starts with the record id followed by a
                                    ' fixed fragment, and the value is appended after that.
                                    sql = recordId.ToString + CallerVerifier.GetString2(-1143421116)
                                    ' The call that builds the value passes gridView2, tabPage2
                                    ' and rowLabel to TruncateWithWarning, with the same limit of
                                    ' 20 as the length tests.
                                    If ValueColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_itemNames.Item(ValueColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            sql = sql + CallerVerifier.GetString2(-1144101247) + AppHelper.TruncateWithWarning(ValueColumnEdit.Text, 20, gridView2, TranslationModule.Translate(CallerVerifier.GetString2(-1144258845)), tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)),
                                                      rowLabel) + CallerVerifier.GetString2(-1144016215)
                                        Else
                                            sql = sql + CallerVerifier.GetString2(-1144101247) + AppHelper.TruncateWithWarning(_itemNames.Item(ValueColumnEdit.EditValue - 1), 20, gridView2, TranslationModule.Translate(CallerVerifier.GetString2(-1144258845)), tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)),
                                                          rowLabel) + CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' The body always loses its last character here, whether or
                                    ' not a value was appended, before it is wrapped with the
                                    ' table name and the fixed fragments.
                                    sql = sql.Substring(0, sql.Length - 1)
                                    sql = CallerVerifier.GetString2(-1143514478) + tableName + CallerVerifier.GetString2(-1144495455) + sql + CallerVerifier.GetString2(-1144100262)
                                    ' Failures are handled per row. With ContinueOnErrorCheck
                                    ' unchecked, the transaction is rolled back, the error is
                                    ' shown, and Exit For leaves the row loop. With it checked,
                                    ' the error is ignored and the next row runs.
                                    Try
                                        command.CommandText = sql
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        If ContinueOnErrorCheck.Checked = False Then
                                            transaction.Rollback()
                                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143514505)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString(),
                                                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Exit For
                                        End If
                                    End Try
                                Else
                                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143527386)), _itemNames.Item(ValueColumnEdit.EditValue - 1)),
                                            gridView2, Nothing, String.Empty, False)
                                End If
                            Else
                                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296606)), _itemNames.Item(CodeColumnEdit.EditValue - 1)),
                                                gridView2, Nothing, String.Empty, False)
                            End If
                        Else
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143526973)), gridView2, Nothing, String.Empty, False)
                        End If
                    End If
                Next
                ' The default is the second button, No. Only Yes commits; No and Cancel both roll
                ' back every statement of this run.
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    transaction.Commit()
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Both conditions are evaluated. The follow-up form, owned by this form, opens
                    ' only after a commit.
                    If checkEdit3.Checked = True And textEdit18.EditValue > 0 Then
                        AppHost.AppHost.FollowUpForm.Show(Me)
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143514586)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    transaction.Rollback()
                End If
            Else
                ' This branch repeats the SQL Server steps with OLE DB objects, so any change to
                ' the row handling above needs the same change here.
                Dim oleConnection As OleDbConnection
                Dim oleTransaction As OleDbTransaction
                oleConnection = New OleDbConnection
                oleCommand = New OleDbCommand
                ' The connection created two lines above is replaced by
                ' DataAccess2.SharedConnection. It is opened only when closed, and the transaction
                ' is begun on it.
                oleConnection = DataAccess2.SharedConnection
                If oleConnection.State = ConnectionState.Closed Then oleConnection.Open()
                oleTransaction = oleConnection.BeginTransaction()
                oleCommand.Connection = oleConnection
                oleCommand.Transaction = oleTransaction
                For oleRowIndex = 0 To gridView1.DataRowCount - 1
                    Application.DoEvents()
                    ' The cancel check matches the SQL Server loop: rollback, a five-second alert,
                    ' and an exit through Finally.
                    If CancelActionButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                        oleTransaction.Rollback()
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143518128)), 5000)
                        Exit Sub
                    End If
                    rowLabel = CStr(oleRowIndex + 1) + TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))
                    gridView1.FocusedRowHandle = oleRowIndex
                    gridView1.MakeRowVisible(gridView1.FocusedRowHandle)
                    _itemNames.Clear()
                    Try
                        For i = 0 To gridView1.Columns.Count - 1
                            If AppHelper.IsNullOrEmptyValue(gridView1.GetRowCellValue(oleRowIndex, gridView1.Columns(i))) = True Then
                                _itemNames.Add(String.Empty)
                            Else
                                _itemNames.Add(gridView1.GetRowCellValue(oleRowIndex, gridView1.Columns(i)).ToString)
                            End If
                        Next
                    Catch : End Try
                    ' An empty list skips the row silently, as in the SQL Server loop.
                    If _itemNames.Count > 0 Then
                        If checkEdit2.Checked = True Then
                            For i = 0 To _itemNames.Count - 1
                                _itemNames(i) = _itemNames(i).Trim
                            Next
                        End If
                        progressBar1.PerformStep()
                        progressBar1.Update()
                        labelControl12.Text = _itemNames.Item(0) + CallerVerifier.GetString2(-1144118488) + _itemNames.Item(1)
                        If _itemNames.Item(0).Length > 0 And _itemNames.Item(1).Length > 0 Then
                            If PrefixCheck.Checked = True Then
                                sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527274) + PrefixText.Text + _itemNames.Item(CodeColumnEdit.EditValue - 1).PadLeft(textEdit12.EditValue, "0"c) + CallerVerifier.GetString2(-1144101247)
                            Else
                                sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527274) + _itemNames.Item(CodeColumnEdit.EditValue - 1) + CallerVerifier.GetString2(-1144101247)
                            End If

                            oleCommand.CommandText = sql
                            ' CInt turns a result of Nothing into 0, which leads to the second
                            ' query below.
                            recordId = CInt(oleCommand.ExecuteScalar)
                            If recordId = 0 Then
                                If PrefixCheck.Checked = True Then
                                    sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527347) + PrefixText.Text + _itemNames.Item(CodeColumnEdit.EditValue - 1).PadLeft(textEdit12.EditValue, "0"c) + CallerVerifier.GetString2(-1144101247)
                                Else
                                    sql = CallerVerifier.GetString2(-1144515327) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143527347) + _itemNames.Item(CodeColumnEdit.EditValue - 1) + CallerVerifier.GetString2(-1144101247)
                                End If
                                oleCommand.CommandText = sql
                                recordId = CInt(oleCommand.ExecuteScalar)
                            End If
                            If recordId > 0 Then

                                If AppHelper.TruncateWithWarning(_itemNames.Item(ValueColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length > 0 Then
                                    tableName = CallerVerifier.GetString2(-1143514435)
                                    sql = recordId.ToString + CallerVerifier.GetString2(-1143421116)
                                    If ValueColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_itemNames.Item(ValueColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            sql = sql + CallerVerifier.GetString2(-1144101247) + AppHelper.TruncateWithWarning(ValueColumnEdit.Text, 20, gridView2, TranslationModule.Translate(CallerVerifier.GetString2(-1144258845)), tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)),
                                                      rowLabel) + CallerVerifier.GetString2(-1144016215)
                                        Else
                                            sql = sql + CallerVerifier.GetString2(-1144101247) + AppHelper.TruncateWithWarning(_itemNames.Item(ValueColumnEdit.EditValue - 1), 20, gridView2, TranslationModule.Translate(CallerVerifier.GetString2(-1144258845)), tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)),
                                                      rowLabel) + CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    sql = sql.Substring(0, sql.Length - 1)
                                    sql = CallerVerifier.GetString2(-1143514478) + tableName + CallerVerifier.GetString2(-1144495455) + sql + CallerVerifier.GetString2(-1144100262)
                                    Try
                                        oleCommand.CommandText = sql
                                        oleCommand.ExecuteNonQuery()
                                    Catch ex As Exception
                                        If ContinueOnErrorCheck.Checked = False Then
                                            oleTransaction.Rollback()
                                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143514505)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString(),
                                                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Exit For
                                        End If
                                    End Try
                                Else
                                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143527386)), _itemNames.Item(ValueColumnEdit.EditValue - 1)),
                                            gridView2, Nothing, String.Empty, False)
                                End If
                            Else
                                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296606)), _itemNames.Item(CodeColumnEdit.EditValue - 1)),
                                                gridView2, Nothing, String.Empty, False)
                            End If
                        Else
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143526973)), gridView2, Nothing, String.Empty, False)
                        End If
                    End If
                Next
                ' Same confirmation as the SQL Server path: only Yes commits.
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    oleTransaction.Commit()
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If checkEdit3.Checked = True And textEdit18.EditValue > 0 Then
                        AppHost.AppHost.FollowUpForm.Show(Me)
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143514586)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    oleTransaction.Rollback()
                End If
            End If
        Catch ex As Exception
            ' Any exception not handled per row ends up here and is shown for 10000 ms, which is
            ' 10 seconds.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This runs on every exit, including the cancel Exit Sub, so the button is hidden and
            ' its text reset before the next run.
            CancelActionButton.Visible = False
            CancelActionButton.Text = CallerVerifier.GetString2(-1144793485)
        End Try
    End Sub

    Private Sub OnOpenRecordClick(sender As Object, e As EventArgs)
        Dim row As DataRow
        Try
            ' GetDataRow returns Nothing when no data row is focused. row(0) then throws, and the
            ' empty Catch ends the click silently.
            row = gridView1.GetDataRow(gridView1.FocusedRowHandle)
            ' The query is a fixed start, the text of the row's first cell, and a fixed end. The
            ' integer result is the id passed to the lookup grid.
            Dim recordId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143527036) & row(0) & CallerVerifier.GetString2(-1144101318))
            ' The id is passed together with gridControl1 and gridView1. The remaining arguments
            ' are left empty or False.
            FormLauncher.OpenRepositoryLookUpGrid(Me, recordId, gridControl1, String.Empty, Nothing, False, Nothing, gridView1, Nothing, Nothing)
        Catch : End Try
    End Sub
End Class
