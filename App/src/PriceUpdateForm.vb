' Updates codes and amounts chosen on a form, against either a SqlClient or an OleDb data source.
' On load the form checks a feature permission and fills two lookups. Picking a value in
' LookUpEdit1 runs a scalar query and puts the result into TextEdit1. The update button needs both
' lookups chosen and a nonzero TextEdit1, then runs two statements in one transaction on the
' provider chosen by DataAccess.IsDirty. The other button loads rows through an OleDb adapter,
' rewrites codes and recomputes amounts row by row, and saves the changes back.
Imports DevExpress.XtraEditors
Imports Ionic.Zip
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Public Class PriceUpdateForm
    Private Sub PriceUpdateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 157 must be allowed. Otherwise the splash screen is closed first, an error
            ' naming feature 157 and the app info is shown, and the form is closed.
            If MainMenuHelper.IsFeatureAllowed(157, "") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("業務᷉資料ᴗ") & 157 & "" & AppHelper.AppInfo, TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Each lookup's Tag holds the source text built from the edition name, which
            ' BindLookUpFromFile reads. Both lookups are bound from the same source with the same
            ' two columns.
            LookUpEdit1.Tag = "" & MainMenuHelper.EditionName & ";"
            GridHelper.BindLookUpFromFile(LookUpEdit1, CStr(LookUpEdit1.Tag), "N᷉代碼᷉", "N᷉簡名᷉", String.Empty, False, 12)
            LookUpEdit2.Tag = "" & MainMenuHelper.EditionName & ";"
            GridHelper.BindLookUpFromFile(LookUpEdit2, CStr(LookUpEdit2.Tag), "N᷉代碼᷉", "N᷉簡名᷉", String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when
            ' permission checking or binding throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            ' Both lookups must hold a valid selection. They are checked in order, and the handler
            ' stops at the first one that fails.
            If GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("請選擇新代碼᷉᷉᷉᷉᷉"), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If GridHelper.ValidateLookUpEdit(LookUpEdit2, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("請選擇舊代碼᷉᷉᷉᷉᷉"), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' TextEdit1 holds the scalar result set by LookUpEdit1_EditValueChanged. Zero,
            ' including the 0 written after a failed query, stops the update here.
            If TextEdit1.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("並無需更新᷂代碼᷂資料"), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Only an explicit Yes proceeds. Button2 makes No the default, and Cancel behaves like
            ' No.
            If XtraMessageBox.Show(TranslationModule.Translate("確定執行更新代碼᷉᷉᷉᷉᷉᷉᷉᷉"), TranslationModule.Translate("詢問選擇᷉᷉᷉᷉᷉᷉"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' DataAccess.IsDirty picks the provider: SqlClient with
                ' DataAccess.ConnectionString when true, otherwise OleDb with
                ' DataAccess2.ConnectionString. Both branches run the same steps.
                If DataAccess.IsDirty Then
                    Dim mCon As New SqlClient.SqlConnection(DataAccess.ConnectionString)
                    Dim mCmd As New SqlClient.SqlCommand
                    If mCon.State = ConnectionState.Closed Then
                        mCon.Open()
                    End If
                    Dim mTran As SqlClient.SqlTransaction
                    ' Both commands share one transaction, so the two statements commit or roll
                    ' back together. The command must carry the transaction because its connection
                    ' has one pending.
                    mTran = mCon.BeginTransaction
                    mCmd.Connection = mCon
                    mCmd.Transaction = mTran
                    Try
                        ' CheckEdit1 and CheckEdit2 choose which first statement is built. Its
                        ' text joins LookUpEdit2's short-name column value with LookUpEdit1's
                        ' value.
                        If CheckEdit1.Checked = True Then
                            Dim hh As String = "sqlbase"
                            If CheckEdit2.Checked Then
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            Else
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            End If
                            hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & LookUpEdit1.EditValue & ";"
                            mCmd.CommandText = hh
                        Else
                            Dim hh As String = "sqlbase"
                            If CheckEdit2.Checked Then
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            Else
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            End If
                            hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & LookUpEdit1.EditValue & ";"
                            mCmd.CommandText = hh
                        End If
                        mCmd.ExecuteNonQuery()
                        ' The second statement is built from both lookups' values. Its
                        ' affected-row count fills the placeholder in the completion message.
                        Dim mSQLstr As String = "" & IIf(DataAccess.IsDirty, "", "") & "" &
                                LookUpEdit2.EditValue & "" &
                                LookUpEdit1.EditValue & ";"
                        mCmd.CommandText = mSQLstr
                        Dim updcount As Integer = mCmd.ExecuteNonQuery
                        mTran.Commit()
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("更新完成"), updcount), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        ' A failure in either statement rolls back both, and the connection is
                        ' closed in Finally whatever the outcome.
                        mTran.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        mCon.Close()
                    End Try
                Else
                    ' Same sequence as the SqlClient branch, over an OleDb connection and
                    ' transaction.
                    Dim mCon As New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                    Dim mCmd As New OleDb.OleDbCommand
                    If mCon.State = ConnectionState.Closed Then
                        mCon.Open()
                    End If
                    Dim mTran As OleDb.OleDbTransaction
                    mTran = mCon.BeginTransaction
                    mCmd.Connection = mCon
                    mCmd.Transaction = mTran
                    Try
                        If CheckEdit1.Checked = True Then
                            Dim hh As String = "sqlbase"
                            If CheckEdit2.Checked Then
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            Else
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            End If
                            hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & LookUpEdit1.EditValue & ";"
                            mCmd.CommandText = hh
                        Else
                            Dim hh As String = "sqlbase"
                            If CheckEdit2.Checked Then
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            Else
                                hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & ""
                            End If
                            hh += "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & "" & LookUpEdit2.GetColumnValue("N᷉簡名᷉") & "" & LookUpEdit1.EditValue & ";"
                            mCmd.CommandText = hh
                        End If
                        mCmd.ExecuteNonQuery()
                        Dim mSQLstr As String = "" & IIf(DataAccess.IsDirty, "", "") & "" &
                                LookUpEdit2.EditValue & "" &
                                LookUpEdit1.EditValue & ";"
                        mCmd.CommandText = mSQLstr
                        Dim updcount As Integer = mCmd.ExecuteNonQuery
                        mTran.Commit()
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("更新完成"), updcount), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        mTran.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        mCon.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the rows returned by the query named in DataAccess.ControlTypeName, using an OleDb
    ''' adapter on DataAccess2's shared connection, which EnsureOpen prepares first.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim dt As DataTable
            Dim i As Integer
            DataAccess.ControlTypeName = "qry廠商"
            dt = New DataTable
            DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
            Dim da As New OleDb.OleDbDataAdapter(DataAccess.ControlTypeName, DataAccess2.SharedConnection)
            ' The command builder supplies the update commands that da.Update uses. AddWithKey
            ' loads the primary key, which the builder needs to generate them.
            Dim cb As New OleDb.OleDbCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            Dim ds As New DataSet
            da.Fill(ds, "D᷉廠商᷉")
            dt = ds.Tables("D᷉廠商᷉")
            i = 0
            ' i counts every row visited, not only changed ones, so the final message reports the
            ' number of rows loaded.
            For n = 0 To dt.Rows.Count - 1
                i += 1
                ' Rows whose code equals LookUpEdit1's value get LookUpEdit2's value. Null codes
                ' are skipped.
                If dt.Rows(n)("V᷃代碼᷃") Is System.DBNull.Value Then
                ElseIf dt.Rows(n)("V᷃代碼᷃") = LookUpEdit1.EditValue Then
                    dt.Rows(n)("V᷃代碼᷃") = LookUpEdit2.EditValue
                End If
                ' Null or zero amounts give 0. Otherwise the amount is raised by LookUpEdit2's
                ' short-name value read as a percentage, then stored as formatted text. For
                ' example, amount 200 with value 5 gives 200 + 200 * 5 / 100 = 210.
                If dt.Rows(n)("進貨᷇金額᷇") Is System.DBNull.Value Then
                    dt.Rows(n)("") = 0
                ElseIf dt.Rows(n)("進貨᷇金額᷇") = 0 Then
                    dt.Rows(n)("") = 0
                Else
                    dt.Rows(n)("") = Convert.ToDecimal(dt.Rows(n)("進貨᷇金額᷇") + dt.Rows(n)("進貨᷇金額᷇") * (LookUpEdit2.GetColumnValue("N᷉簡名᷉") / 100)).ToString("C᷃金額")
                End If
            Next
            ' Update writes the changed rows back through the generated commands. The
            ' AcceptChanges calls then mark the in-memory rows as unchanged.
            da.Update(ds, "D᷉廠商᷉")
            dt.AcceptChanges()
            ds.AcceptChanges()
            XtraMessageBox.Show(String.Format(TranslationModule.Translate("共處理完成"), i))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every change of LookUpEdit1 reruns a scalar query built with its value and stores the
    ''' integer in TextEdit1, which the update button checks. The query text also overwrites the
    ''' shared DataAccess.ControlTypeName. On error TextEdit1 is reset to 0, which blocks the
    ''' update.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEdit1.EditValueChanged
        Try
            DataAccess.ControlTypeName = "代號᷉᷉᷉᷉᷉" & LookUpEdit1.EditValue & ";"
            TextEdit1.EditValue = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
        Catch ex As Exception
            TextEdit1.EditValue = 0
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("錯誤訊息᷂"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
