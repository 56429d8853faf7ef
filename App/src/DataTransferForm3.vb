' A maintenance form whose buttons each ask for confirmation and then run a batch step through
' ExportHelper, DataAccess, DataAccess2 or DatabaseScripts, often choosing between a local path
' and an OleDb path by DataAccess.IsLocalMode. On load it checks feature permission 201 and calls
' btnload, which reads three integer scalars, compares a product against a limit and sets the
' display and RefreshButton from the result. DataAccess.BaseUrl is shared state that serves as the
' command text: each handler assigns it before the call that reads it, so the order of assignment
' and execution matters. ProgressBar is the one progress control, and each long-running helper
' here is given it.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors


Public NotInheritable Class DataTransferForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only a Yes answer acts; No and Cancel both leave the handler. In local mode only
    ''' LogSessionState(True) runs; otherwise ImportIdsWithSplash runs and reports through
    ''' ProgressBar.
    ''' </summary>
    Private Sub RunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận cập nhật ?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            If DataAccess.IsLocalMode Then
                ExportHelper.LogSessionState(True)
            Else
                ExportHelper.ImportIdsWithSplash(ProgressBar)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Does RunButton's work but runs a companion step first: LogSessionFlag before LogSessionState
    ''' in local mode, and ImportPairedListsWithSplash before ImportIdsWithSplash otherwise.
    ''' </summary>
    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận cập nhật ?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            If DataAccess.IsLocalMode Then
                ExportHelper.LogSessionFlag(True)
                ExportHelper.LogSessionState(True)
            Else
                ExportHelper.ImportPairedListsWithSplash(ProgressBar)
                ExportHelper.ImportIdsWithSplash(ProgressBar)
            End If
        End If
    End Sub


    ''' <summary>
    ''' No IsLocalMode check here, so the same call runs in both modes.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận cập nhật ?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ExportHelper.LoadListWithSplash(ProgressBar)
        End If
    End Sub

    Private Sub DataTransferForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The message and Me.Close() after the colon both belong to the single-line If, so
            ' they run only when feature 201 is not allowed.
            If Not MainMenuHelper.IsFeatureAllowed(201, "Xác thực tài khoản") Then XtraMessageBox.Show(TranslationModule.Translate("Bạn không được quyền thao tác này [") & 201 & " " & AppHelper.AppInfo, TranslationModule.Translate("Cảnh báo!"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()
            If DataAccess.IsLocalMode Then
                ' In local mode RepairButton is hidden, so its handler can only be reached in the
                ' other mode.
                RepairButton.Visible = False
            End If
            btnload()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This sits in Finally, so the form is translated even when the permission check or
            ' btnload throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Actual is Price times Quantity, compared with Expected. For example, with 3 and 20 Actual is
    ''' 60. If Expected is 50, both fields turn bold red and a warning shows. If Expected is 90,
    ''' RefreshButton appears. If they are equal, neither happens. Nothing here hides RefreshButton
    ''' or restores the fonts, so a later reload keeps earlier changes.
    ''' </summary>
    Private Sub btnload()
        Try
            PriceEdit.EditValue = DataAccess2.ExecuteScalarInt("Tags.HoursFrom")
            QuantityEdit.EditValue = DataAccess2.ExecuteScalarInt("Tags.Minutes")
            ' EditValue is Object, so the multiplication and the comparisons below are late-bound
            ' on the values the scalar reads returned.
            ActualEdit.EditValue = PriceEdit.EditValue * QuantityEdit.EditValue
            ExpectedEdit.EditValue = DataAccess2.ExecuteScalarInt("Tags.HoursCome")
            If ActualEdit.EditValue > ExpectedEdit.EditValue Then
                ActualEdit.Font = New System.Drawing.Font("Tahoma", 14, FontStyle.Bold)
                ActualEdit.ForeColor = System.Drawing.Color.Red
                ExpectedEdit.Font = New System.Drawing.Font("Tahoma", 14, FontStyle.Bold)
                ExpectedEdit.ForeColor = System.Drawing.Color.Red
                XtraMessageBox.Show(TranslationModule.Translate("Tổng thời gian") & " " & TranslationModule.Translate("Mẫu Event/ Game đã chạy vào, không được phép add ra thêm"), TranslationModule.Translate("Cảnh báo!"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            If ActualEdit.EditValue < ExpectedEdit.EditValue Then
                RefreshButton.Visible = True
            End If
        Catch ex As Exception
            ' Any failure, such as a scalar that cannot be multiplied, is shown here, and fields
            ' already assigned keep their new values.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Cảnh báo!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ProcessButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessButton.Click

        Dim Coutrow As Integer
        Dim Found As Boolean
        Dim bum As Integer
        Try
            Dim C_CODE As String = "C_PTBHTBH_NOTHING"
            Dim C_ID As String = "C_PTBHTBH_ID"
            Dim CODE As String = String.Empty
            Dim Status As String = String.Empty
            ' Reason totals the bum values from every executed statement and is the count shown at
            ' the end.
            Dim Reason As Integer = 0
            Dim Exists As Boolean = False

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ' The count is read first and becomes the progress maximum, so one PerformStep per row
            ' fills the bar when the count matches the rows read.
            DataAccess.BaseUrl = "Tags.TimeCheckLockMode"
            Coutrow = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
            ProgressBar.Properties.Maximum = Coutrow
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            ' BaseUrl is switched to the row query before either reader opens, because both
            ' readers take their command from it.
            DataAccess.BaseUrl = "Tags.Minutes"

            If DataAccess.IsLocalMode Then

                ' The local branch reads through DataAccess with SelectCommand. The else branch
                ' reads the same BaseUrl through DataAccess2 on OleConnection; apart from that,
                ' and the command type cast passed to CheckRecord, the loops match.
                Dim rSophuohn = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, DataAccess.BaseUrl, True)
                Try
                    If rSophuohn.HasRows Then
                        Do While rSophuohn.Read
                            ProgressBar.PerformStep()
                            ProgressBar.Update()
                            CODE = CStr(rSophuohn.Item("C_PTBHTBH_CODE"))
                            ' Status, Found and Exists are read right after this call to decide
                            ' whether the row gets a follow-up statement.
                            ExportHelper.CheckRecord(CODE, C_CODE, C_ID, 0, 0, String.Empty, String.Empty, 1, 0, 0, False, False, False, 0, False, Status, Found, True, Exists, False, CType(Nothing, SqlCommand), Nothing, False, String.Empty, 0, 0, 0, 0, 0, 0, False, 0, String.Empty, 0, 0, 0)
                            ' All three conditions are needed, and Status must not be empty.
                            If Exists And Found And Status.Length > 0 Then
                                ' BaseUrl is overwritten inside the loop. The open reader was
                                ' already created from the earlier value, so it keeps reading the
                                ' same rows.
                                DataAccess.BaseUrl = "" & Status & ".set be:" & rSophuohn.Item("")
                                Try
                                    ' bum is reset before each call, so a call that throws before
                                    ' setting it adds nothing to Reason.
                                    bum = 0
                                    ' Errors from the statement are swallowed by the empty Catch,
                                    ' so one failing row does not stop the loop.
                                    DataAccess.ExecuteNonQueryTransactionAt(DataAccess.BaseUrl, String.Empty, bum, 30)
                                Catch
                                End Try
                                Reason += bum
                            End If
                        Loop
                    End If
                Finally
                    ' The reader is closed in Finally, even when a read or CheckRecord throws.
                    rSophuohn.Close()
                End Try
                rSophuohn = Nothing
            Else
                Dim rv = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, DataAccess.BaseUrl, True)
                Try
                    If rv.HasRows Then
                        Do While rv.Read
                            ProgressBar.PerformStep()
                            ProgressBar.Update()
                            CODE = CStr(rv.Item("C_PTBHTBH_CODE"))
                            ExportHelper.CheckRecord(CODE, C_CODE, C_ID, 0, 0, String.Empty, String.Empty, 1, 0, 0, False, False, False, 0, False, Status, Found, True, Exists, False, CType(Nothing, OleDbCommand), Nothing, False, String.Empty, 0, 0, 0, 0, 0, 0, False, 0, String.Empty, 0, 0, 0)
                            If Exists And Found And Status.Length > 0 Then
                                DataAccess.BaseUrl = "" & Status & ".set be:" & rv.Item("")
                                Try
                                    bum = 0
                                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.BaseUrl, String.Empty, bum, 30)
                                Catch
                                End Try
                                Reason += bum
                            End If
                        Loop
                    End If
                Finally
                    rv.Close()
                End Try
                rv = Nothing
            End If
            ' The message's {0} receives the summed Reason, which can be zero when no row met the
            ' condition.
            XtraMessageBox.Show(String.Format(TranslationModule.Translate("Đã reset {0} lockmode được chạy trên 12 tiếng."), Reason), TranslationModule.Translate("Cảnh báo!"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Cảnh báo!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Try
            ' When Actual equals Expected, an extra question is shown first. Yes to it ends the
            ' handler, while No or Cancel go on to the normal confirmation.
            If ActualEdit.EditValue = ExpectedEdit.EditValue Then
                If XtraMessageBox.Show(TranslationModule.Translate("Kiểm tra & ghi lại giờ ra"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận cập nhật ?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The empty Catch around the handler hides any exception from this call or the
                ' dialogs.
                ExportHelper.ShowCapacityWarning()
            End If

        Catch
        End Try
    End Sub

    Private Sub PrepareButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrepareButton.Click
        ' Any answer other than Yes exits before the report runs.
        If XtraMessageBox.Show(TranslationModule.Translate("Bạn muốn cập nhật màu được lưu trong bảng Kebb sau thời gian và dữ liệu được lấy print[v] sau thời gian ?"), TranslationModule.Translate("Thông báo"), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The report is built from DataAccess2.DefaultFileName and reports through the shared
        ' ProgressBar.
        DatabaseScripts.GenerateReport(DataAccess2.DefaultFileName, ProgressBar, True)
    End Sub

    Private Sub ViewLogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewLogButton.Click
        ' The log viewer is shown with this form as its owner.
        AppHost.AppHost.LogViewer.Show(Me)
    End Sub

    Private Sub BackupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                DataAccess.BaseUrl = ""
                ' BaseUrl is assigned immediately before ExecuteWithStatus reads it; errors are
                ' shown instead of propagating.
                DataAccess2.ExecuteWithStatus(DataAccess.BaseUrl, 30, True, False, True)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Cảnh báo!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub CopyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận cập nhật ?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Runs only after a Yes and reports progress through ProgressBar.
            ExportHelper.ExportCheckedRows(True, ProgressBar, String.Empty)
        End If
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        ' BaseUrl is set to the same tag that btnload reads as Expected, then btnload re-reads all
        ' three values, so the colouring and RefreshButton reflect the new state.
        DataAccess.BaseUrl = "Tags.HoursCome"
        DataAccess2.ExecuteWithStatus(DataAccess.BaseUrl, 30, True, False, True)
        btnload()
    End Sub

    Private Sub RepairButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepairButton.Click
        Try
            ' Uses the same equality guard as ExportButton_Click: Yes to the first question
            ' cancels the repair.
            If ActualEdit.EditValue = ExpectedEdit.EditValue Then
                If XtraMessageBox.Show(TranslationModule.Translate("Kiểm tra & ghi lại giờ ra"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate("Xác nhận cập nhật ?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                DataAccess.BaseUrl = "Tags.HoursCome"
                ' Differs from RefreshButton's call only in the fourth argument, True. btnload is
                ' not called afterwards, so the displayed values stay as they were until the next
                ' reload.
                DataAccess2.ExecuteWithStatus(DataAccess.BaseUrl, 30, True, True, True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Cảnh báo!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
