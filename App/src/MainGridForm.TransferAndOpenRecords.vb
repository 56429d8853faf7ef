' These form handlers act on the main grid's focused or selected rows. TransferFocusedRecord
' builds a new record from the focused row in one database transaction, then refreshes the grid
' and opens the new record's detail. It uses SqlClient when DataAccess.IsDirty is true and OleDb
' otherwise. The open handlers turn the current selection into one prefixed, separator-joined
' value list through the Join functions and hand it to an owned form, reusing an open instance
' when one can be activated. SelectRowsByFlag rebuilds the selection from whether the -1144102554
' column is empty, and SelectAndOpenRecords runs that selection before opening.
#Region " Imports "

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

#End Region ' Imports 

Partial Public NotInheritable Class MainGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs in a fixed order: validate the focused row, check the sentinel, ask for confirmation,
    ''' run every statement in one transaction, commit, refresh the UI, then optionally push the new
    ''' ID to a sync helper.
    ''' </summary>
    Private Sub TransferFocusedRecord(ByVal sender As Object, ByVal e As EventArgs)


        ' r is Nothing when no data row has focus, for example on an empty grid, and nothing
        ' happens in that case.
        Dim r As DataRow = MainGridView().GetDataRow(MainGridView().FocusedRowHandle)
        If r Is Nothing Then Exit Sub

        ' A row whose -1144101327 cell is empty cannot be transferred, so the user gets an error
        ' and no prompt is shown.
        If AppHelper.IsNullOrEmptyValue(r(CallerVerifier.GetString2(-1144101327))) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142682075)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' This conversion sits before the Try, so a cell value that cannot become an Integer
        ' throws to the event's caller rather than reaching the timed alert below.
        Dim nAwardID As Integer = r(CallerVerifier.GetString2(-1144101327))

        Try

            ' The sentinel check comes before the prompt, so a refused transfer never asks the
            ' user anything and never opens a connection.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144099471)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

                Exit Sub
            End If

            ' Only Yes continues. No and Cancel both skip the whole block, including the sync step
            ' at the end.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142681676)), TranslationModule.Translate(CallerVerifier.GetString2(-1144511839)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                Dim sQuery As String
                ' nMaxLaborSequenceID stays 0 unless the paid-off lookup says otherwise, and
                ' nLaborID stays 0 until the follow-up scalar query sets it.
                Dim nMaxLaborSequenceID As Integer = 0, nLaborID As Integer = 0
                Dim bPaidOffLabor As Boolean



                ' Both branches run the same chain of lookups and statements. They share one
                ' command bound to one transaction, so every step commits or rolls back together.
                If DataAccess.IsDirty Then
                    Dim cnn As New SqlConnection(DataAccess.ConnectionString)
                    Dim cmd As New SqlCommand()
                    If cnn.State = ConnectionState.Closed Then cnn.Open()
                    Dim objTr As SqlTransaction = cnn.BeginTransaction()
                    ' bCommitted lets the Catch tell a failure inside the transaction apart from a
                    ' failure in the UI steps that follow Commit.
                    Dim bCommitted As Boolean = False

                    cmd.Connection = cnn
                    cmd.Transaction = objTr

                    Try

                        sQuery = CallerVerifier.GetString2(-1142681833) & nAwardID & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        ' ExecuteScalar's Object result is converted implicitly. A null or
                        ' non-numeric result throws here, and the Catch rolls the transaction
                        ' back.
                        Dim nAwardTypeID As Integer = cmd.ExecuteScalar()

                        sQuery = CallerVerifier.GetString2(-1144355073) & nAwardTypeID & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        Dim nPaidOffLaborID As Integer = cmd.ExecuteScalar()

                        ' A 0 result falls back to the award type itself. For example, award type
                        ' 7 with no paid-off mapping makes nPaidOffLaborID 7.
                        If nPaidOffLaborID = 0 Then nPaidOffLaborID = nAwardTypeID

                        sQuery = CallerVerifier.GetString2(-1144511328) & nPaidOffLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        ' This Boolean decides whether the new record gets a running sequence
                        ' number or keeps 0.
                        bPaidOffLabor = cmd.ExecuteScalar()

                        If (bPaidOffLabor) Then
                            sQuery = CallerVerifier.GetString2(-1144354656) & nPaidOffLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = sQuery
                            nMaxLaborSequenceID = cmd.ExecuteScalar()
                            ' The next number is one past the stored maximum, so a maximum of 4
                            ' gives 5. When bPaidOffLabor is false the value written is 0.
                            nMaxLaborSequenceID += 1
                        End If

                        ' The insert carries the sequence number, today's date with day and month
                        ' swapped by AppHelper.SwapDayMonthFormat, the current time text,
                        ' DataAccess.FalseText and the source award ID.
                        sQuery = CallerVerifier.GetString2(-1142681438) & nMaxLaborSequenceID.ToString() & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144252568) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1142680665) & DataAccess.FalseText & CallerVerifier.GetString2(-1142680139) & nAwardID & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        cmd.ExecuteScalar()

                        cmd.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' The ID read here keys every later statement, the detail form and the
                        ' sync call, so it must be read on this same command and transaction.
                        nLaborID = cmd.ExecuteScalar()

                        ' Only a positive ID continues. Zero stops the transfer with a warning.
                        If nLaborID > 0 Then

                            sQuery = CallerVerifier.GetString2(-1142679897) & nLaborID.ToString() & CallerVerifier.GetString2(-1142679790) & nAwardID & CallerVerifier.GetString2(-1142679169)
                            cmd.CommandText = sQuery
                            cmd.ExecuteNonQuery()

                            If (bPaidOffLabor) Then

                                ' Only paid-off transfers write the new sequence number back
                                ' against nPaidOffLaborID. The update runs after the link
                                ' statement above.
                                sQuery = CallerVerifier.GetString2(-1144510890) & nMaxLaborSequenceID.ToString() & CallerVerifier.GetString2(-1144354543) & nPaidOffLaborID.ToString() & CallerVerifier.GetString2(-1144100262)

                                cmd.CommandText = sQuery
                                cmd.ExecuteNonQuery()

                            End If

                        Else

                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144279199)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ' Exit Sub still runs the Finally, which closes the connection. Commit
                            ' is never reached, and the sync step at the end is skipped.
                            Exit Sub

                        End If

                        ' DataAccess.ControlTypeName is a shared property used here as the
                        ' command-text buffer. After this method it holds the last statement
                        ' built, and each statement splices FormLauncher.ColorSchemeIndex into its
                        ' text.
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & nLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & nLaborID.ToString()
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144353112) & nLaborID.ToString() & CallerVerifier.GetString2(-1144253922)
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        sQuery = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & nLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        cmd.ExecuteNonQuery()

                        sQuery = CallerVerifier.GetString2(-1144509953) & nLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144509510) & nLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        ' Commit comes before the grid refresh and the form opening, so a failure
                        ' in those UI steps cannot undo the saved rows.
                        objTr.Commit()
                        bCommitted = True

                        GridHelper.ShowWarningNotice(String.Empty)

                        ' Restoring the filter state reloads the grid view, and the new record's
                        ' detail form is opened after that.
                        RestoreFilterState(Nothing, Nothing)

                        FormLauncher.OpenGridDetail(Me, nLaborID, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)

                    Catch ex As Exception
                        ' Rollback is attempted only while the transaction is still open. After
                        ' Commit the data stays as it is.
                        If Not bCommitted Then objTr.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' An error raised after Commit does not return here, so the sync step
                        ' below still runs for the committed nLaborID.
                        If Not bCommitted Then Exit Sub
                    Finally
                        ' The connection is closed on every exit path, including the Exit Sub on a
                        ' zero nLaborID.
                        cnn.Close()
                    End Try

                Else
                    ' The OleDb branch uses DataAccess2's connection string. Some statement texts
                    ' differ from the SqlClient branch, and a few table references are built with
                    ' DataAccess.BuildQualifiedPath.
                    Dim cnn As New OleDbConnection(DataAccess2.ConnectionString)
                    Dim cmd As New OleDbCommand()
                    If cnn.State = ConnectionState.Closed Then cnn.Open()
                    Dim objTr As OleDbTransaction = cnn.BeginTransaction()
                    Dim bCommitted As Boolean = False

                    cmd.Connection = cnn
                    cmd.Transaction = objTr

                    Try

                        sQuery = CallerVerifier.GetString2(-1142679231) & nAwardID & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        Dim nAwardTypeID As Integer = cmd.ExecuteScalar()

                        ' The paid-off lookup names its table through BuildQualifiedPath.
                        ' Everything else matches the lookup in the SqlClient branch.
                        sQuery = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142679290), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143767403) & nAwardTypeID & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        Dim nPaidOffLaborID As Integer = cmd.ExecuteScalar()

                        If nPaidOffLaborID = 0 Then nPaidOffLaborID = nAwardTypeID

                        sQuery = CallerVerifier.GetString2(-1144511328) & nPaidOffLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        bPaidOffLabor = cmd.ExecuteScalar()

                        If (bPaidOffLabor) Then
                            sQuery = CallerVerifier.GetString2(-1144354656) & nPaidOffLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = sQuery
                            nMaxLaborSequenceID = cmd.ExecuteScalar()
                            nMaxLaborSequenceID += 1
                        End If

                        sQuery = CallerVerifier.GetString2(-1142678804) & nMaxLaborSequenceID.ToString() & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144349246) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1142678035) & DataAccess.FalseText & CallerVerifier.GetString2(-1142677517) & nAwardID & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sQuery
                        ' The insert runs as a non-query here, and the new ID is read by the
                        ' separate scalar query that follows.
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = CallerVerifier.GetString2(-1144349263)
                        nLaborID = cmd.ExecuteScalar()

                        If nLaborID > 0 Then

                            sQuery = CallerVerifier.GetString2(-1142679897) & nLaborID.ToString() & CallerVerifier.GetString2(-1142679790) & nAwardID & CallerVerifier.GetString2(-1142679169)
                            cmd.CommandText = sQuery
                            cmd.ExecuteNonQuery()

                            If (bPaidOffLabor) Then

                                sQuery = CallerVerifier.GetString2(-1144510890) & nMaxLaborSequenceID.ToString() & CallerVerifier.GetString2(-1144354543) & nPaidOffLaborID.ToString() & CallerVerifier.GetString2(-1144100262)

                                cmd.CommandText = sQuery
                                cmd.ExecuteNonQuery()

                            End If

                        Else

                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144279199)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub

                        End If

                        ' This first follow-up statement also embeds a BuildQualifiedPath
                        ' reference, and it ends with nLaborID instead of the usual closing text.
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144508837) & nLaborID.ToString()
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & nLaborID.ToString()
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144508455) & nLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144298779) & nLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144298497) & nLaborID.ToString() & CallerVerifier.GetString2(-1144153456)
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144298284) & nLaborID.ToString() & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = DataAccess.ControlTypeName
                        cmd.ExecuteNonQuery()

                        objTr.Commit()
                        bCommitted = True

                        GridHelper.ShowWarningNotice(String.Empty)

                        RestoreFilterState(Nothing, Nothing)

                        FormLauncher.OpenGridDetail(Me, nLaborID, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)

                    Catch ex As Exception
                        If Not bCommitted Then objTr.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Same rule as the SqlClient branch: errors raised after Commit fall
                        ' through to the sync step.
                        If Not bCommitted Then Exit Sub
                    Finally
                        cnn.Close()
                    End Try


                End If

                ' The setting is read with False as its default, so a missing value skips syncing.
                ' A value of 1 picks a helper based on DatabaseHelper.TrackingMode.
                If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1) Then
                    If DatabaseHelper.TrackingMode = 1 Then
                        ' TrackingMode 1 uploads rows through RemoteSync. Any other mode calls the
                        ' asynchronous quantity update instead, with the same nLaborID and flags.
                        RemoteSync.UploadRows(nLaborID, 0, True)
                    Else
                        WooCommerceSync.UpdateQuantityAsync(nLaborID, 0, True, 0)
                    End If
                End If

            End If

        Catch Ex As Exception
            ' Errors outside the transaction blocks, such as a failing prompt or a failing sync
            ' call, end up here as a timed alert.
            GridHelper.ShowTimedAlert(Ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' The two key checks are independent Ifs, so each key press is tested against both.
    ''' </summary>
    Private Sub OnFormKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If (e.KeyCode = Keys.F9) Then

            ' F9 shows an information box whose translated text has 223 appended to it.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 223, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

        End If


        'CTRL + O: OPEN 
        If e.KeyCode = Keys.O And e.Control = True Then
            ' Ctrl+O is checked through e.Control, so other modifiers held with Ctrl do not stop
            ' it.
            OpenCustomerForm(Nothing, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' Opens an export form for the selected IDs, but refuses when the focused row's -1144259293
    ''' cell is True.
    ''' </summary>
    Private Sub OpenFocusedRecord(ByVal sender As Object, ByVal e As EventArgs)

        Try

            ' With no focused data row, r is Nothing and r.Item throws. The Catch then shows that
            ' error as a timed alert.
            Dim r As DataRow = MainGridView().GetDataRow(MainGridView().FocusedRowHandle)
            ' CBool needs a Boolean-convertible cell. A DBNull makes it throw, and the Catch
            ' below reports it.
            If CBool(r.Item(CallerVerifier.GetString2(-1144259293))) = True Then
                ' This error text is shown as returned, without passing through
                ' TranslationModule.Translate.
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142677738), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The ID list comes from GridHelper.JoinSelectedValuesQuoted over the whole selection.
            ' An empty result opens nothing and shows no message.
            Dim sSelectedID As String = GridHelper.JoinSelectedValuesQuoted(MainGridView(), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
            If sSelectedID.Length > 0 Then

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' An existing owned form found by that name is activated instead of creating a
                ' second export form.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143531925)) Then

                    Dim frmExport As New ExportForm9(sSelectedID)
                    AddOwnedForm(frmExport)
                    frmExport.Show()

                End If

            End If

        Catch Ex As Exception
            GridHelper.ShowTimedAlert(Ex.Message.ToString(), 10000)
        Finally
            ' CloseForm(False) runs even when no wait form was shown, and False stops it from
            ' throwing in that case.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Opens MainForm for the selected rows' -1144101327 values. With no usable selection the user
    ''' gets a warning instead.
    ''' </summary>
    Private Sub OpenSelectedRecordsWithPrompt(ByVal sender As Object, ByVal e As EventArgs)

        Try


            ' JoinColumnValuesWithSuffix skips rows whose -1144405611 cell is DBNull, so a
            ' selection of only such rows counts as empty here.
            Dim sSelectedID As String = JoinColumnValuesWithSuffix(MainGridView(), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
            If sSelectedID.Length > 0 Then

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then

                    ' The joined string, including its prefix and suffix, goes to MainForm as
                    ' given.
                    Dim frmMain As New MainForm(sSelectedID, False)
                    AddOwnedForm(frmMain)
                    frmMain.Show()

                End If

            Else

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144050076)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch Ex As Exception

            GridHelper.ShowTimedAlert(Ex.Message.ToString(), 10000)

        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    ''' <summary>
    ''' Builds a prefixed, separator-joined list of one column's values from the selected rows. Any
    ''' failure, missing column or empty selection yields an empty string.
    ''' </summary>
    Private Function JoinColumnValuesWithSuffix(ByVal view As GridView, ByVal fieldName As String, ByVal separator As String) As String

        Dim sResult As String

        Try

            Dim sColumnName As String = fieldName
            ' Two substrings are removed from the field name to get the grid column name that is
            ' looked up below.
            sColumnName = sColumnName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            sColumnName = sColumnName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)

            If fieldName.Contains(CallerVerifier.GetString2(-1144118488)) Then fieldName = String.Format(CallerVerifier.GetString2(-1144507451), fieldName)

            ' The lookup uses the stripped name. When no column matches, the result is empty and
            ' no alert is shown.
            Dim column As GridColumn = view.Columns(sColumnName)
            If column Is Nothing Then
                Return String.Empty
            End If

            sResult = String.Empty

            If view.GetSelectedRows().Length = 0 Then
                Return String.Empty
            End If

            For Each nRowHandle As Integer In view.GetSelectedRows()
                ' The DBNull test reads from MainGridView() rather than view, so the handles only
                ' line up when view is the main grid. And evaluates both cell reads every time.
                If view.GetRowCellValue(nRowHandle, column) IsNot Nothing And Not MainGridView().GetRowCellValue(nRowHandle, CallerVerifier.GetString2(-1144405611)) Is DBNull.Value Then
                    sResult += view.GetRowCellValue(nRowHandle, column) & separator
                End If
            Next

            If sResult.Length > 0 Then
                ' Remove drops the whole trailing separator, so values 12 and 15 become "12",
                ' separator, "15" before the prefix and suffix are wrapped around.
                sResult = CallerVerifier.GetString2(-1144074022) & sResult.Remove(Len(sResult) - Len(separator), Len(separator)) & CallerVerifier.GetString2(-1144100262)
                Return sResult
            End If

            Return String.Empty

        Catch
            ' This bare Catch swallows any error silently, unlike JoinSelectedIds, which alerts
            ' before returning empty.
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Same flow as OpenSelectedRecordsWithPrompt, but the IDs come from JoinSelectedIds, which
    ''' also requires an empty -1144102554 cell.
    ''' </summary>
    Private Sub OpenSelectedRecordsById(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim sSelectedID As String = JoinSelectedIds(MainGridView(), CallerVerifier.GetString2(-1144066343))

            If sSelectedID.Length > 0 Then

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then

                    Dim frmMain As New MainForm(sSelectedID, False)
                    AddOwnedForm(frmMain)
                    frmMain.Show()

                End If

            Else

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144050076)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch Ex As Exception
            GridHelper.ShowTimedAlert(Ex.Message.ToString, 10000)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the -1144101327 values of selected rows whose -1144102554 cell is empty and whose
    ''' -1144405611 cell is not DBNull. These are the same rows SelectRowsByFlag(True) selects.
    ''' </summary>
    Public Function JoinSelectedIds(ByVal view As GridView, ByVal separator As String) As String

        Dim sResult As String

        Try

            Dim column As GridColumn = view.Columns(CallerVerifier.GetString2(-1144101327))
            If column Is Nothing Then
                Return String.Empty
            End If

            sResult = String.Empty

            If view.GetSelectedRows().Length = 0 Then
                Return String.Empty
            End If

            For Each nRowHandle As Integer In view.GetSelectedRows()
                If view.GetRowCellValue(nRowHandle, column) IsNot Nothing Then
                    ' Both conditions must hold. For example, a selected row with a filled
                    ' -1144102554 cell is left out even when its ID is present.
                    If AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(nRowHandle, CallerVerifier.GetString2(-1144102554))) And Not view.GetRowCellValue(nRowHandle, CallerVerifier.GetString2(-1144405611)) Is DBNull.Value Then
                        sResult += view.GetRowCellValue(nRowHandle, column) & separator
                    End If
                End If
            Next

            If sResult.Length > 0 Then
                ' Same trim and wrapping as in JoinColumnValuesWithSuffix.
                sResult = CallerVerifier.GetString2(-1144074022) & sResult.Remove(Len(sResult) - Len(separator), Len(separator)) & CallerVerifier.GetString2(-1144100262)
                Return sResult
            End If

            Return String.Empty

        Catch ex As Exception
            ' Errors are shown to the user, and callers get an empty string, which they treat as
            ' no selection.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Despite the name, this joins the -1144102554 column's own values from selected rows where
    ''' that value is not empty. There is no DBNull test on -1144405611.
    ''' </summary>
    Public Function JoinUnflaggedValues(ByVal view As GridView, ByVal separator As String) As String

        Dim sResult As String

        Try

            Dim column As GridColumn = view.Columns(CallerVerifier.GetString2(-1144102554))
            If column Is Nothing Then
                Return String.Empty
            End If

            sResult = String.Empty

            If view.GetSelectedRows().Length = 0 Then
                Return String.Empty
            End If

            For Each nRowHandle As Integer In view.GetSelectedRows()
                If view.GetRowCellValue(nRowHandle, column) IsNot Nothing Then
                    ' Re-reads the same cell as the column used above and keeps only non-empty
                    ' values. Two selected rows holding A and B give the prefix, A, separator, B
                    ' and the suffix.
                    If Not AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(nRowHandle, CallerVerifier.GetString2(-1144102554))) Then
                        sResult += view.GetRowCellValue(nRowHandle, column) & separator
                    End If
                End If
            Next

            If sResult.Length > 0 Then
                sResult = CallerVerifier.GetString2(-1144074022) & sResult.Remove(Len(sResult) - Len(separator), Len(separator)) & CallerVerifier.GetString2(-1144100262)
                Return sResult
            End If

            Return String.Empty

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Selection must finish before the open call, because OpenSelectedRecordsWithPrompt reads the
    ''' grid's current selection.
    ''' </summary>
    Private Sub SelectAndOpenRecords(ByVal sender As Object, ByVal e As EventArgs)
        SelectFlaggedRows(Nothing, Nothing)
        OpenSelectedRecordsWithPrompt(Nothing, Nothing)
    End Sub

    Private Sub SelectFlaggedRows(ByVal sender As Object, ByVal e As EventArgs)
        ' True selects rows whose -1144102554 cell is empty, matching what JoinSelectedIds
        ' accepts.
        SelectRowsByFlag(True)
    End Sub

    Private Sub SelectUnflaggedRows(ByVal sender As Object, ByVal e As EventArgs)
        ' False selects rows whose -1144102554 cell holds a value.
        SelectRowsByFlag(False)
    End Sub


    ''' <summary>
    ''' Replaces the current selection with every row whose -1144102554 emptiness equals flag and
    ''' whose -1144405611 cell is not DBNull.
    ''' </summary>
    Private Sub SelectRowsByFlag(ByVal flag As Boolean)

        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

        Try

            ' The selection is cleared first, so the result reflects only this pass and never adds
            ' to what was selected before.
            MainGridView().ClearSelection()

            ' BeginUpdate holds back repainting while rows are selected one by one, and the
            ' EndUpdate in Finally releases it even after an error.
            MainGrid.BeginUpdate()
            ' Loop indices from 0 to RowCount - 1 are passed straight to the view as row handles.
            For i As Integer = 0 To MainGridView().RowCount - 1

                ' With flag False, a row with a filled -1144102554 cell gives IsNullOrEmptyValue
                ' False, which equals flag, so the row is selected if its -1144405611 cell is not
                ' DBNull.
                If AppHelper.IsNullOrEmptyValue(MainGridView().GetRowCellValue(i, CallerVerifier.GetString2(-1144102554))) = flag And Not MainGridView().GetRowCellValue(i, CallerVerifier.GetString2(-1144405611)) Is DBNull.Value Then

                    MainGridView().SelectRow(i)

                End If

            Next

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)

        Finally
            MainGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Same open-or-warn flow as the other open handlers, with the ID list taken from
    ''' JoinSelectedColumnValues.
    ''' </summary>
    Private Sub OpenRecordsFromSelection(ByVal sender As Object, e As EventArgs)


        Try
            Dim sSelectedID As String = JoinSelectedColumnValues(MainGridView(), CallerVerifier.GetString2(-1144066343))

            If sSelectedID.Length > 0 Then

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' Only one MainForm of that name is created while an owned instance can be
                ' activated; otherwise a new one gets the joined IDs.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then

                    Dim frmMain As New MainForm(sSelectedID, False)
                    AddOwnedForm(frmMain)
                    frmMain.Show()

                End If

            Else

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144050076)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch Ex As Exception
            GridHelper.ShowTimedAlert(Ex.Message.ToString, 10000)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

End Class
