' Fills an operator lookup after a feature-permission check, then sends the user's choice to
' import, balance-report and contract-sending actions. A lookup value of 0 means no specific
' operator: the import button runs a full import instead of a per-operator comparison, and the
' balances button opens the general report instead of the per-operator editor. The two contract
' buttons follow one pattern: they build a query string in DataAccess.ControlTypeName and pick the
' executor by DataAccess.IsDirty. All user-facing text goes through TranslationModule, and the
' form is translated after loading even if loading failed.
Imports DevExpress.XtraEditors

Public NotInheritable Class OptionsForm
    Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' Feature 233 gates the form, and the same number is appended to the denial message.
            If Not MainMenuHelper.IsFeatureAllowed(233, "OptionsForm") Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("کاربر به این بخش دسترسی ندارد") & 233 & " - " & AppHelper.AppInfo, TranslationModule.Translate("پیغام سیستم"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
            End If
            ' The IIF column gives 1 to the operator whose id equals DataAccess.ExportFolderName.
            ' Ordering by column 3 descending and then by name puts that operator first and lists
            ' the rest alphabetically.
            luyCreditors.Tag = "SELECT operators.id,operators.name,IIF(operators.id=" & DataAccess.ExportFolderName & ", 1, 0) FROM operators WHERE operators.is_deleted=0 order by 3 desc,2"
            GridHelper.BindLookUpFromFile(luyCreditors, CStr(luyCreditors.Tag), "55;145;0", "کاربری :", String.Empty, False, 12)
            ' Starting at 0 makes the buttons below take their all-operators branches until the
            ' user picks an operator.
            luyCreditors.EditValue = 0
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This runs in Finally, so the form is translated even when the permission check or
            ' the binding throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub btnNewTurn_Click(sender As Object, e As EventArgs) Handles btnNewTurn.Click

        ' Only Yes proceeds; No and Cancel change nothing.
        If XtraMessageBox.Show(TranslationModule.Translate("ایا از ایجاد موارد جدید برنامه اطمینان دارید"), TranslationModule.Translate("تاییدیه انتخاب"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            ' For example, EditValue 0 runs ImportWithProgress, while an operator id such as 7
            ' runs CompareAndReport for id 7.
            If luyCreditors.EditValue = 0 Then
                ExportHelper.ImportWithProgress(chbTakeAll.Checked, chbNewTimeLine.Checked, False, prbLoad)
            Else
                ExportHelper.CompareAndReport(CInt(luyCreditors.EditValue), chbTakeAll.Checked, chbNewTimeLine.Checked, False, prbLoad)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hiding chbNewTimeLine does not clear its Checked state, so btnNewTurn_Click still passes on
    ''' whatever value it last held.
    ''' </summary>
    Private Sub chbTakeAll_CheckedChanged(sender As Object, e As EventArgs) Handles chbTakeAll.CheckedChanged
        If chbTakeAll.Checked Then
            chbTakeAll.Text = TranslationModule.Translate("گرفتن تغییرات")
            chbNewTimeLine.Visible = False
        Else
            chbTakeAll.Text = TranslationModule.Translate("گرفتن اطلاعات کلی")
            chbNewTimeLine.Visible = True
        End If
    End Sub
    Private Sub btnNewCustBalaces_Click(sender As Object, e As EventArgs) Handles btnNewCustBalaces.Click
        Try
            ' If nothing is selected in the lookup, a stop message is shown and the method exits
            ' without opening a form.
            If Not GridHelper.ValidateLookUpEdit(luyCreditors, String.Empty, False, True) Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("ایتم مورد نظر انتخاب نشده است"), TranslationModule.Translate("پیغام سیستم"), MessageBoxButtons.OK, MessageBoxIcon.Stop)

                Exit Sub
            End If
            If luyCreditors.EditValue = 0 Then
                Try
                    ' The wait form is closed in Finally, so it goes away even if building the
                    ' report form throws.
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    ' A new window is created only when ActivateOwnedForm returns False for the
                    ' key "bgl".
                    If Not FormLauncher.ActivateOwnedForm(Me, "bgl") Then
                        Dim recordsForm As New RecordsForm2("مانده حساب جدید", "55;145;0", String.Empty, "CustomerBalancesReport", True, True, True, Nothing)
                        ' As an owned form it stays above this window and closes with it.
                        Me.AddOwnedForm(recordsForm)
                        recordsForm.Show()
                    End If
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                Finally
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                End Try
            Else
                ' Same reuse rule keyed by "bgbblBCl"; this branch shows no wait form.
                If Not FormLauncher.ActivateOwnedForm(Me, "bgbblBCl") Then
                    ' The selected id is passed twice, once as a string and once as an integer,
                    ' along with the lookup's display text.
                    Dim editorForm As New RecordEditorForm18("مانده حساب اشخاص انتخاب شده", "55;145;0", TranslationModule.Translate("اقلام ") & luyCreditors.Text, CStr(luyCreditors.EditValue), True, True, True, Nothing, CInt(luyCreditors.EditValue), luyCreditors.Text)
                    Me.AddOwnedForm(editorForm)
                    editorForm.Show()
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("پیغام سیستم"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnDeptContract_Click(sender As Object, e As EventArgs) Handles btnDeptContract.Click
        ' Button2 is the default, so pressing Enter answers No and the method exits.
        If Not XtraMessageBox.Show(TranslationModule.Translate("آیا ازارسال قرارداد جدید اطمینان دارید") _
        , TranslationModule.Translate("اطلاعات"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Try
            If DataAccess.IsDirty Then
                ' In this branch IsDirty is True, so the string is always
                ' "is_local=1&list_c=CRM_Contract_deposit" and it runs on DataAccess.Connection.
                DataAccess.ControlTypeName = "is_local=" & IIf(DataAccess.IsDirty, "1", "0") & "&list_c=" & "CRM_Contract_deposit"
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, False)
            Else

                ' In this branch IsDirty is False, which gives
                ' "is_local=0&list_r=CRM_Contract_deposit" and sends it to DataAccess2.
                ' ControlTypeName keeps this value after the call.
                DataAccess.ControlTypeName = "is_local=" & IIf(DataAccess.IsDirty, "1", "0") & "&list_r=" & "CRM_Contract_deposit"
                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("پیغام سیستم"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnInstallmentContract_Click(sender As Object, e As EventArgs) Handles btnInstallmentContract.Click
        If Not XtraMessageBox.Show(TranslationModule.Translate("آیا ارسال قرارداد جدید اطمینان دارید") _
        , TranslationModule.Translate("اطلاعات"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Try
            ' Same flow as btnDeptContract_Click for CRM_Sale_Contract: the dirty case gives
            ' "is_local=1&list_c=CRM_Sale_Contract", otherwise
            ' "is_local=0&list_r=CRM_Sale_Contract".
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = "is_local=" & IIf(DataAccess.IsDirty, "1", "0") & "&list_c=CRM_Sale_Contract"
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, False)
            Else
                DataAccess.ControlTypeName = "is_local=" & IIf(DataAccess.IsDirty, "1", "0") & "&list_r=CRM_Sale_Contract"
                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("پیغام سیستم"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
