' Event handlers that act on the rows selected or focused in GridView1. Most read the integer key
' column from the focused DataRow and pass it to a lookup query, a posting call, a report or a
' launcher form. The multi-row actions instead gather every selected row, either as one joined
' string for an owned form or as one script per row for a confirmed batch run. Posting and batch
' actions call RefreshPreservingFilter only when the service reports success. Alt+Shift+F10 sets
' _isAltShiftPressed, which the two report actions read, so that key press must come before those
' calls to affect them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataGridForm3
    Inherits XtraForm

    ''' <summary>
    ''' Looks up an id for the focused row. The query text from GetString2 has the row's key
    ''' appended as a decimal integer, and QueryIntOnConnection runs it on the shared
    ''' DataAccess.Connection with 30 as its last argument. A result of 0 only raises a translated
    ''' alert, while any other value opens ShowGridExportDialog for that id. The next four handlers
    ''' follow the same steps and differ only in the query prefix and the alert text, so a change to
    ''' one usually belongs in all five.
    ''' </summary>
    Private Sub CheckSelectedRowCode(aa As Object, [as] As EventArgs)
        Try
            ' GetDataRow gives Nothing when no data row is focused, for example on an empty grid
            ' or a group row. The next line then throws, and the Catch shows the error as an
            ' alert.
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            ' CInt throws InvalidCastException if the key cell holds DBNull, which also ends in
            ' the Catch alert. For a key of 42, the query is the prefix text followed directly by
            ' 42, with no separator added here.
            Dim id As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387256) & CInt(row(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If id = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387326)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, id, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CheckSelectedRowCodeAlt(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim id As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386971) & CInt(row(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If id = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387016)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, id, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup-then-dialog flow as CheckSelectedRowCode, with its own query prefix and
    ''' zero-result message.
    ''' </summary>
    Private Sub VerifySelectedRowCode(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim id As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386602) & CInt(row(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If id = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386195)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, id, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub VerifySelectedRowStatus(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim id As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386354) & CInt(row(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If id = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143385914)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, id, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub VerifySelectedRowLock(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim id As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388074) & CInt(row(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If id = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387670)), 10000)
            Else
                FormLauncher.ShowGridExportDialog(Me, id, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entity view for the focused row's key. The empty Catch means a missing focused row
    ''' or a non-numeric key ends the handler with no message. F4 in HandleKeyDown reaches this
    ''' method with Nothing arguments, which it never reads.
    ''' </summary>
    Private Sub OpenSelectedRecord2(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenEntityView(Me, CInt(row(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The F4 test and the Alt+Shift+F10 test are separate If statements rather than ElseIf, though
    ''' a single key code can satisfy only one of them.
    ''' </summary>
    Private Sub HandleKeyDown(aa As Object, [as] As KeyEventArgs) Handles Me.KeyDown
        Try
            If [as].KeyCode = Keys.F4 Then OpenSelectedRecord2(Nothing, Nothing)
            ' And does not short-circuit, so all three conditions are evaluated, and the branch
            ' runs only when F10 comes with both Alt and Shift held.
            If [as].KeyCode = Keys.F10 And [as].Alt And [as].Shift Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142668376))
                ' The caption becomes translated text, and this flag is the value
                ' ShowSelectedRowDetails and ShowSelectedRowDetailsExtended pass to
                ' PrintReportAsync.
                _isAltShiftPressed = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this calls OpenEntityEdit, while OpenSelectedRecordEdit below calls
    ''' OpenEntityList. Errors are discarded as in OpenSelectedRecord2.
    ''' </summary>
    Private Sub OpenSelectedRecordView(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenEntityEdit(Me, CInt(row(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpenSelectedRecordEdit(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenEntityList(Me, CInt(row(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same silent-failure shape as the other record-opening handlers, passing the key to
    ''' OpenEntityReport.
    ''' </summary>
    Private Sub OpenSelectedRecordPrint(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenEntityReport(Me, CInt(row(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpenSelectedRecordDetail(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenEntityForm(Me, CInt(row(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Posts the focused row's key through PostWithPriceCheck with True and False as the extra
    ''' arguments. The grid reloads through RefreshPreservingFilter only on a True result, so a
    ''' declined or failed post leaves the grid as it was, and exceptions become timed alerts. The
    ''' next six handlers and ApproveSelectedRowChecked use the same shape with a different
    ''' PostingService call.
    ''' </summary>
    Private Sub ApproveSelectedRow(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostWithPriceCheck(CInt(row(CallerVerifier.GetString2(-1144101327))), True, False) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RejectSelectedRow(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostDebitNote(CInt(row(CallerVerifier.GetString2(-1144101327))), True, False) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ReturnSelectedRow(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostCreditNote(CInt(row(CallerVerifier.GetString2(-1144101327))), True, False) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CancelSelectedRow(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostAdjustmentDebit(CInt(row(CallerVerifier.GetString2(-1144101327))), True, False) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HoldSelectedRow(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostAdjustmentCredit(CInt(row(CallerVerifier.GetString2(-1144101327))), True, False) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ReleaseSelectedRow(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostBulkTransferReverse(CInt(row(CallerVerifier.GetString2(-1144101327))), True, False) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike every other posting handler here, this passes True as the third argument, to
    ''' PostBulkTransfer.
    ''' </summary>
    Private Sub ForceApproveSelectedRow(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostBulkTransfer(CInt(row(CallerVerifier.GetString2(-1144101327))), True, True) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a dashboard whose first text argument is a prefix joined with the focused row's key.
    ''' The key is appended through &amp; without CInt, so unlike the other handlers it is not
    ''' converted to an integer first. Errors are discarded.
    ''' </summary>
    Private Sub ShowSelectedRowInfo(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenDashboard(Me, CallerVerifier.GetString2(-1143385614) & row(CallerVerifier.GetString2(-1144101327)), CallerVerifier.GetString2(-1143385662), String.Empty)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Gathers the selected rows' key values into one string with
    ''' GridHelper.JoinSelectedValuesQuoted. An empty string only shows a warning box. Otherwise a
    ''' wait form appears while ActivateOwnedForm looks for an owned form by the GetString2 name. If
    ''' it returns True, nothing new is created. If it returns False, a RecordEditForm15 is built
    ''' from the ids and added as an owned form, so WinForms keeps it in front of this form and
    ''' closes it along with this form.
    ''' </summary>
    Private Sub OpenDocumentViewer(aa As Object, [as] As EventArgs)
        Try
            Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView1, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
            If ids.Length > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144491584)) Then
                    Dim frm As New RecordEditForm15(ids)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, so the wait form is closed even when the form constructor
            ' throws. It also runs in the empty-selection branch, where no wait form was shown.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Normalizes EditItem01 before reloading: an empty text value is replaced by 0, so LoadData
    ''' reads a number. ToString requires EditValue to be set, since Nothing would throw here before
    ''' LoadData runs.
    ''' </summary>
    Private Sub ResetEditValue(aa As Object, [as] As EventArgs)
        If EditItem01.EditValue.ToString.Length = 0 Then EditItem01.EditValue = 0
        LoadData()
    End Sub

    ''' <summary>
    ''' Same flow as OpenDocumentViewer, but opens DataEntryForm7 under its own owned-form name.
    ''' </summary>
    Private Sub OpenDocumentEditor(aa As Object, [as] As EventArgs)
        Try
            Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView1, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
            If ids.Length > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144286743)) Then
                    Dim frm As New DataEntryForm7(ids)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation with the selected row count formatted into the translated message. The
    ''' default button is the second one, No, so pressing Enter does not proceed, and Cancel acts
    ''' like No. On Yes, one script per selected row is built and run as a batch.
    ''' </summary>
    Private Sub DeleteSelectedRows2(aa As Object, [as] As EventArgs)
        Try
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142668393)), GridView1.SelectedRowsCount), CallerVerifier.GetString2(-1142668102), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim scripts As New List(Of String)
                ' GetSelectedRows gives row handles, not DataRows, so the key is read with
                ' GetRowCellValue on the same key column. Example: selected keys 5, 8 and 13 give
                ' three scripts, each made of the prefix, the key digits, then the shared suffix.
                For Each rowHandle As Integer In GridView1.GetSelectedRows
                    scripts.Add(CallerVerifier.GetString2(-1142668223) & CInt(GridView1.GetRowCellValue(rowHandle, GridView1.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
                Next
                ' The grid is refreshed only when the batch run returns True. The fifth argument
                ' is 2 here and 1 in ArchiveSelectedRows, and nothing else differs between the two
                ' calls.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshPreservingFilter(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a different column from the other single-row handlers and passes its integer to
    ''' OpenGridEntityChild, with the same trailing arguments ShowGridExportDialog receives above.
    ''' </summary>
    Private Sub ShowSelectedRowError(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenGridEntityChild(Me, CInt(row(CallerVerifier.GetString2(-1144735599))), Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Starts an async report for the focused row's key. _isAltShiftPressed is read at call time,
    ''' so Alt+Shift+F10 must have been pressed earlier for it to be True.
    ''' ShowSelectedRowDetailsExtended makes the same call with True instead of False as the last
    ''' argument.
    ''' </summary>
    Private Sub ShowSelectedRowDetails(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            DataSetLoader.PrintReportAsync(Me, CInt(row(CallerVerifier.GetString2(-1144101327))), _isAltShiftPressed, True, True, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowSelectedRowDetailsExtended(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            DataSetLoader.PrintReportAsync(Me, CInt(row(CallerVerifier.GetString2(-1144101327))), _isAltShiftPressed, True, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenDocumentViewer, creating a BatchProgressForm2 from the joined ids.
    ''' </summary>
    Private Sub OpenAttachmentViewer(aa As Object, [as] As EventArgs)
        Try
            Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView1, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
            If ids.Length > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143629773)) Then
                    Dim frm As New BatchProgressForm2(ids)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same posting pattern as ApproveSelectedRow, using PostStockIn.
    ''' </summary>
    Private Sub ApproveSelectedRowChecked(aa As Object, [as] As EventArgs)
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If PostingService.PostStockIn(CInt(row(CallerVerifier.GetString2(-1144101327))), True, False) Then RefreshPreservingFilter(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-batch flow as DeleteSelectedRows2, with its own message, caption and
    ''' script prefix. The script suffix GetString2 value is shared with that method.
    ''' </summary>
    Private Sub ArchiveSelectedRows(aa As Object, [as] As EventArgs)
        Try
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142668286)), GridView1.SelectedRowsCount), CallerVerifier.GetString2(-1144199927), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim scripts As New List(Of String)
                For Each rowHandle As Integer In GridView1.GetSelectedRows
                    scripts.Add(CallerVerifier.GetString2(-1142667965) & CInt(GridView1.GetRowCellValue(rowHandle, GridView1.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
                Next
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshPreservingFilter(Nothing, Nothing)
            End If
        Catch ex As Exception
            ' A failure here is shown to the user, prefixed with fixed text.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
