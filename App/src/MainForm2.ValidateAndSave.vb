' Commits pending grid edits, checks the received amount against the amount due, then saves
' through ConfirmAndSaveAsync, returning True only when that save reports success. An empty grid
' or a negative amount stops the save, and an underpayment continues only if the user answers Yes.
' After a save that is not an auto-save, it clears pending rows, shows the report, may push
' quantities to one of two sync targets and may refresh the report.
#Region "Imports"
Imports DevExpress.XtraEditors

#End Region ' Imports

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    Async Function ValidateAndSaveAsync(ByVal isAutoSave As Boolean) As Task(Of Boolean)

        Try

            ' Closing the active editor first moves the value still being typed in a cell into the
            ' row, so UpdateCurrentRow validates it; a False result from UpdateCurrentRow returns
            ' False.
            ItemsGridView.CloseEditor()
            If ItemsGridView.UpdateCurrentRow() Then

                Try

                    If ItemsGridView.DataRowCount = 0 Then
                        Call GridHelper.ShowTimedAlert("ไม่พบรายการสินค้า", 10000)
                        Return False
                    End If
                    If CodeEdit.EditValue < 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("จำนวนเงินรับต้องไม่ติดลบ") & CodeEdit.Text, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return False
                    End If
                    ' Both sides are rounded to two decimals, away from zero, before the
                    ' comparison: a received 99.995 becomes 100.00 and matches a due amount of
                    ' 100.00.
                    Dim receivedAmount = Math.Round(CodeEdit.EditValue, 2, MidpointRounding.AwayFromZero)
                    Dim amountDue = Math.Round(ProcessingState.PrimaryRecord.AmountDue + ProcessingState.PrimaryRecord.AdditionalAmount, 2, MidpointRounding.AwayFromZero)
                    ' Overpayment passes without a prompt. For an underpayment, only Yes
                    ' continues; No and Cancel both return False.
                    If receivedAmount < amountDue Then
                        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("ยอดชำระเงินไม่ถูกต้อง จำนวนเงินที่ต้องรับ {0} แต่รับ {1} บาท"), Decimal.Add(ProcessingState.PrimaryRecord.AmountDue, ProcessingState.PrimaryRecord.AdditionalAmount).ToString, CodeEdit.Text) & vbNewLine &
                                TranslationModule.Translate("คุณต้องการบันทึกหรือไม่"), TranslationModule.Translate("ยืนยันการบันทึก"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                            Return False
                        End If
                    End If


                    If SaveButton IsNot Nothing Then SaveButton.Enabled = False


                    If Await ConfirmAndSaveAsync(isAutoSave) Then

                        LastRecordId = ProcessingState.PrimaryRecord.RecordId
                        LastRecordCode = ProcessingState.PrimaryRecord.RecordCode

                        If Not isAutoSave Then
                            TableLoader.PendingRows.Clear()
                            ShowCurrentRecordReport()
                            ' Sync runs only when the registry value equals 1 and WebSyncFlag is
                            ' true. A SyncTarget of 1 calls UploadRows, and any other value starts
                            ' UpdateQuantityAsync without Await.
                            If DataAccess.RegistryStore.GetValue("advance_kickbackweb_active", False) = 1 And CBool(WebSyncFlag) Then
                                If DatabaseHelper.SyncTarget = 1 Then RemoteSync.UploadRows(CurrentDocumentId, 0, False) Else WooCommerceSync.UpdateQuantityAsync(CurrentDocumentId, 0, False, 0)
                            End If
                            If AutoRefreshReport Then RefreshReport()
                        End If

                    Else
                        Return False
                    End If


                Catch ex As Exception
                    ' Finally re-enables the button on every exit from this block, including the
                    ' early validation returns that happen before it was disabled.
                    Call GridHelper.ShowTimedAlert("MoveReturnedProduct_Sell 1 : " & ex.Message.ToString, 10000)
                    Return False
                Finally
                    If SaveButton IsNot Nothing Then SaveButton.Enabled = True
                End Try

            Else
                Return False
            End If

            Return True

        Catch ex As Exception
            ' This catch handles failures from CloseEditor and UpdateCurrentRow.
            Call GridHelper.ShowTimedAlert("MoveReturnedProduct_Sell 2 : " & ex.Message.ToString, 10000)
            Return False
        Finally

        End Try

    End Function


End Class
