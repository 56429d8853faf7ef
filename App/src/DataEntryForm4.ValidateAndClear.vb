' Implements the form's pre-save checks and a field reset. ValidateInput runs its checks in a
' fixed order. At the first failed check it shows a message and returns False, so the user sees
' only one problem at a time. Some groups of checks apply only when a lookup is empty, a check box
' is ticked, or DispositionTypeGroup has a given value. ClearFields empties two text boxes and
' resets two pictures.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read by ValidateInput to decide whether the confirmation prompt and the factor, currency and
    ''' unit lookup checks apply.
    ''' </summary>
    Private isSalesIncentive As Boolean
    ''' <summary>
    ''' Returns True only when every applicable check passes. Each failing check shows its own
    ''' message before returning False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' SecondaryLookUp and CustomerLookUp are required in every case, before any
            ' conditional group is checked.
            If Not GridHelper.ValidateLookUpEdit(SecondaryLookUp(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Isikan ID Pelanggan!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(CustomerLookUp(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Isikan Nama Pelanggan!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The four checks inside this block run only while InvoiceNumberLookUp has no valid
            ' selection.
            If Not GridHelper.ValidateLookUpEdit(InvoiceNumberLookUp(), String.Empty, False, False) Then
                If Not GridHelper.ValidateLookUpEdit(Combo57, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Isikan No Delivery Order!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If Not GridHelper.ValidateSearchLookUpEdit(LookUp34, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Invoice tidak boleh kosong!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If Not GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Tgl Bayar tidak boleh kosong!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                ' Or evaluates both operands, and either amount being zero rejects the entry. For
                ' example, PrimarySpinEdit = 5 with TextBox30 = 0.0 still fails.
                If PrimarySpinEdit.EditValue = 0 Or TextBox30.EditValue = 0.0# Then
                    XtraMessageBox.Show(TranslationModule.Translate("Tidak ada jumlah Amount yang dilunasi!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If
            ' Ticking FullDeductionCheck makes Combo11, DescriptionLookUp, LookUp8 and two
            ' non-zero amounts mandatory, whatever the invoice path was.
            If FullDeductionCheck().Checked Then
                If Not GridHelper.ValidateLookUpEdit(Combo11, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Isikan No Transaksi!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If Not GridHelper.ValidateLookUpEdit(DescriptionLookUp(), String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Isikan Keterangan!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If Not GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Isikan Amount!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If Spin13.EditValue = 0 Or ShippingAmountText().EditValue = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Tidak ada jumlah Amount yang dilunasi untuk income shipping!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If

            ' For disposition type 3, a selected Combo57 must not equal FormLauncher.LineCount or
            ' FormLauncher.ColumnCount.
            If DispositionTypeGroup().EditValue = 3 Then
                If GridHelper.ValidateLookUpEdit(Combo57, String.Empty, False, False) Then
                    If Combo57.EditValue = FormLauncher.LineCount Or Combo57.EditValue = FormLauncher.ColumnCount Then
                        XtraMessageBox.Show("No Ref tidak sesuai!", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
                ' The prompt offers Yes, No and Cancel, with the second button (No) as the
                ' default. Only Yes accepts, and it returns True at once. This skips nothing,
                ' because the remaining block needs a type below 3.
                If isSalesIncentive AndAlso RemarksText().EditValue <> CalculatedFactorText().EditValue Then
                    Dim pop As DialogResult = XtraMessageBox.Show("Amount Paid tidak sesuai dengan Nominal yang dipotong. Lanjutkan...?",
                                      "Konfirmasi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If pop = Windows.Forms.DialogResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If

            ' Types below 3 must pass the date-range availability check. Sales-incentive entries
            ' must also pass the factor-related lookup checks.
            If DispositionTypeGroup().EditValue < 3 Then
                ' Stays 0 unless the type is exactly 2 and ManualReceiptLookUp holds a valid
                ' selection. For example, with type 1 the availability check always receives 0.
                Dim manualReceiptNumber As Integer = 0
                If DispositionTypeGroup().EditValue = 2 And GridHelper.ValidateLookUpEdit(ManualReceiptLookUp(), String.Empty, False, False) Then manualReceiptNumber = ManualReceiptLookUp().EditValue
                ' Only the date parts of the received and payment dates are passed, so the time of
                ' day plays no part. A False result rejects the entry.
                If Not BookingRules.IsDateRangeAvailable(InvoiceReceivedDate().DateTime.Date, PaymentDate().DateTime.Date, CustomerLookUp().EditValue, manualReceiptNumber, True, False) Then
                    XtraMessageBox.Show("Kode terima faktur untuk Pelanggan ini sudah digunakan. Harap pilih kode lain!", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If isSalesIncentive Then
                    ' A positive CalculatedFactorText requires FactorTransactionLookUp. A zero or
                    ' negative value skips all three lookup checks below.
                    If CalculatedFactorText().EditValue > 0 Then
                        If Not GridHelper.ValidateLookUpEdit(FactorTransactionLookUp(), String.Empty, False, False) Then
                            XtraMessageBox.Show("Isikan No Transaksi Pom Factor!", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                        ' Each of these nested checks applies only when its own amount is
                        ' positive. For example, TaxText = 0 with TotalText = 10 requires
                        ' UnitLookUp but not CurrencyLookUp.
                        If TaxText().EditValue > 0 Then
                            If Not GridHelper.ValidateLookUpEdit(CurrencyLookUp(), String.Empty, False, False) Then
                                XtraMessageBox.Show("Isikan No Transaksi Pom Insentive!", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return False
                            End If
                        End If
                        If TotalText().EditValue > 0 Then
                            If Not GridHelper.ValidateLookUpEdit(UnitLookUp(), String.Empty, False, False) Then
                                XtraMessageBox.Show("Isikan No Transaksi BBM!", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return False
                            End If
                        End If
                    End If
                End If

            End If
            ' Reached only when no applicable check returned early.
            Return True
        Catch ex As Exception
            ' Any exception raised while checking, such as an EditValue that cannot be compared
            ' with a number, is shown to the user and treated as a failed validation.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Blanks TransactionNumberText and DescriptionText and sets both pictures to the same bitmap
    ''' from ImageResources. It does not touch any lookup or amount field checked by ValidateInput.
    ''' </summary>
    Private Sub ClearFields()
        TransactionNumberText().Text = String.Empty
        DescriptionText().Text = String.Empty
        DeductionFilePicture().Image = ImageResources.GetBitmap0142()
        DebitCreditPicture().Image = ImageResources.GetBitmap0142()
    End Sub

End Class
