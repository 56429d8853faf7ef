' Collects the amount tendered against a total passed to the constructor, for confirming a
' payment. On load the total fills both the read-only amount and the editable keypad field. Every
' change to the keypad text goes through somatit, which recomputes the remainder and, when
' enabled, writes two lines to the pole display. Confirming checks that the tendered amount covers
' the total, stores both on ProcessingState.PrimaryRecord, asks the main form to prepare and then
' save the payment, and closes the form.
Imports DevExpress.XtraEditors

Public NotInheritable Class AmountKeypadForm
    ''' <summary>
    ''' Total handed to the constructor; it is only read once, in the Load handler.
    ''' </summary>
    Private totalecarrello As Decimal
    ''' <summary>
    ''' True until the first keypad button press, which then clears the pre-filled total so entry
    ''' starts from an empty field.
    ''' </summary>
    Private modifica As Boolean = True

    Public Sub New(Optional ByVal amount As Decimal = 0)
        InitializeComponent()
        totalecarrello = amount
    End Sub

    ''' <summary>
    ''' Gestisce la chiusura del form
    ''' </summary>
    Private Sub AmountKeypadForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Any failure while saving bounds is swallowed so closing is never blocked.
        Try
            FormLauncher.SaveFormBounds(Me)
        Catch
        End Try
    End Sub

    Private Sub AmountKeypadForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If ServiceRegistry.GetMainForm2().SeparatorChar.ToString.Length > 0 Then
                ' The form has KeyPreview on, so Ctrl plus the configured key reaches here from
                ' any control; letter keys report upper-case character codes. It does nothing while
                ' the confirm button is disabled, as a click would.
                If (e.Control) And e.KeyCode = Asc(ServiceRegistry.GetMainForm2().SeparatorChar) And ConfirmButton.Enabled Then
                    ' Passing Nothing runs the same validation and save path as a real click.
                    Call ConfirmButton_Click(Nothing, Nothing)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Close()
    End Sub

    ''' <summary>
    ''' Appends the button's text to the keypad field. The first press wipes the pre-filled total,
    ''' and a field holding exactly "Cash" is replaced unless "Carta" follows. For example, "Cash"
    ''' then Carta gives "CashCarta", but "Cash" then Euro gives "Euro". Because somatit runs in
    ''' Finally, the remainder is recomputed even when an exception was swallowed.
    ''' </summary>
    Private Sub mettiamoicanaliecarrelli(sender As String)
        Try
            If modifica Then
                KeypadEdit.Text = String.Empty
                modifica = False
            End If
            If sender <> "Carta" AndAlso KeypadEdit.Text = "Cash" Then
                KeypadEdit.Text = String.Empty
            End If
            KeypadEdit.Text = KeypadEdit.Text + sender
        Catch
        Finally
            somatit()
        End Try
    End Sub

    Private Sub KeyMiddleLeftButton_Click(sender As Object, e As EventArgs) Handles KeyMiddleLeftButton.Click
        mettiamoicanaliecarrelli("Conto3")
    End Sub

    Private Sub KeyMiddleMiddleButton_Click(sender As Object, e As EventArgs) Handles KeyMiddleMiddleButton.Click
        mettiamoicanaliecarrelli("Buoni")
    End Sub

    Private Sub KeyMiddleRightButton_Click(sender As Object, e As EventArgs) Handles KeyMiddleRightButton.Click
        mettiamoicanaliecarrelli("Sconto")
    End Sub

    Private Sub KeyUpperLeftButton_Click(sender As Object, e As EventArgs) Handles KeyUpperLeftButton.Click
        mettiamoicanaliecarrelli("Conto1")
    End Sub

    Private Sub KeyUpperMiddleButton_Click(sender As Object, e As EventArgs) Handles KeyUpperMiddleButton.Click
        mettiamoicanaliecarrelli("Conto2")
    End Sub

    Private Sub KeyUpperRightButton_Click(sender As Object, e As EventArgs) Handles KeyUpperRightButton.Click
        mettiamoicanaliecarrelli("Conto2")
    End Sub

    Private Sub KeyTopLeftButton_Click(sender As Object, e As EventArgs) Handles KeyTopLeftButton.Click
        mettiamoicanaliecarrelli("Euro")
    End Sub

    Private Sub KeyTopMiddleButton_Click(sender As Object, e As EventArgs) Handles KeyTopMiddleButton.Click
        mettiamoicanaliecarrelli("Out")
    End Sub

    Private Sub KeyTopRightButton_Click(sender As Object, e As EventArgs) Handles KeyTopRightButton.Click
        mettiamoicanaliecarrelli("ZZZ")
    End Sub

    Private Sub KeyBottomLeftButton_Click(sender As Object, e As EventArgs) Handles KeyBottomLeftButton.Click
        mettiamoicanaliecarrelli("Cash")
    End Sub

    Private Sub KeyBottomMiddleButton_Click(sender As Object, e As EventArgs) Handles KeyBottomMiddleButton.Click
        mettiamoicanaliecarrelli("Carta")
    End Sub

    Private Sub EnterButton_Click(sender As Object, e As EventArgs) Handles EnterButton.Click
        ' Clearing makes somatit treat the tendered amount as 0, so with a total of 12.50 the
        ' remainder becomes -12.50.
        KeypadEdit.Text = String.Empty
        somatit()
    End Sub

    Private Sub AmountKeypadForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Restores the bounds that the FormClosed handler saved.
            FormLauncher.RestoreFormBounds(Me, 500, 500)
            ' The confirm caption is copied from the main form's apply button, and the window
            ' title copies it in turn.
            ConfirmButton.Text = ServiceRegistry.GetMainForm2().ApplyButton.Text
            Text = ConfirmButton.Text
            AmountEdit.EditValue = totalecarrello
            AmountEdit.EditValue = totalecarrello
            KeypadEdit.Text = totalecarrello
            somatit()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading failed, so the form is always translated and the keypad field
            ' has focus.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            KeypadEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Computes the remainder as tendered minus total. Empty text counts as 0, while a typed value
    ''' equal to 0 counts as the exact total. With a total of 20: "50" gives 30, "0" gives 0, and
    ''' empty gives -20. If conversion fails, an alert shows and the tendered amount stays 0 for the
    ''' display step.
    ''' </summary>
    Private Sub somatit()
        Dim nopagato As Decimal
        Try
            If KeypadEdit.Text.Length = 0 Then
                nopagato = 0
            Else
                nopagato = Convert.ToDecimal(KeypadEdit.Text)
                If nopagato = 0 Then
                    nopagato = AmountEdit.EditValue
                End If
            End If
            RemainderEdit.EditValue = nopagato - AmountEdit.EditValue
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        ' Kept in a separate Try so pole-display errors stay silent and never trigger an alert.
        Try
            ' Values are rounded to two places, away from zero, so 2.345 shows as 2.35. The total
            ' follows "Resto:" and the tendered amount follows "Incasso:".
            Dim resita_ As String = "Resto: " + Math.Round(AppHelper.ParseRoundedDecimal(AmountEdit.EditValue, 8), 2, MidpointRounding.AwayFromZero).ToString + " Incasso: " + Math.Round(nopagato, 2, MidpointRounding.AwayFromZero).ToString
            Dim tuttoit As String = TranslationModule.Translate("campopagtot") + " " + Math.Round(AppHelper.ParseRoundedDecimal(RemainderEdit.EditValue, 8), 2, MidpointRounding.AwayFromZero).ToString
            If ServiceRegistry.GetMainForm2().UsePoleDisplay Then
                ServiceRegistry.GetMainForm2().WriteTwoLines(resita_, tuttoit)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Disabling the button first stops repeat clicks while the save is awaited; only the
    ''' short-payment path turns it back on.
    ''' </summary>
    Private Async Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        Try
            ConfirmButton.Enabled = False
            Dim pagato As Decimal
            If KeypadEdit.Text.Length = 0 Then
                pagato = 0
            Else
                ' Unlike somatit, a typed 0 stays 0 here rather than becoming the total.
                pagato = Math.Round(Convert.ToDecimal(KeypadEdit.Text), 2, MidpointRounding.AwayFromZero)
            End If
            ' Both sides are rounded to two places, so a total of 10.004 is accepted with 10
            ' tendered.
            If pagato < Math.Round(Convert.ToDecimal(AmountEdit.EditValue), 2, MidpointRounding.AwayFromZero) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("datorestoinferiore") + AmountEdit.Text, TranslationModule.Translate("altezzaschedacodice"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ConfirmButton.Enabled = True
                Exit Sub
            End If
            Try
                ' The record is filled before PreparePayment and the save are called, in that
                ' order.
                ProcessingState.PrimaryRecord.TotalAmount = CDec(AmountEdit.EditValue)
                ProcessingState.PrimaryRecord.PaidAmount = pagato
                ServiceRegistry.GetMainForm2().PreparePayment()
                ' The flag passed to the save is True only for a positive CustomerId.
                Dim risky As Boolean = Await ServiceRegistry.GetMainForm2().SavePaymentAsync(IIf(ProcessingState.PrimaryRecord.CustomerId > 0, True, False))
                If Not risky Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("messaggio_non_salvato", "altezzaschedacodice", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exiting inside this Try still runs the Finally, so the form closes and the
                    ' main form is selected even when the save reports failure.
                    Exit Sub
                End If
                ProcessingState.PrimaryRecord.IsSaved = True
                If ProcessingState.PrimaryRecord.CustomerId > 0 Then
                    If ServiceRegistry.GetMainForm2() IsNot Nothing Then ServiceRegistry.GetMainForm2().RefreshCustomer(ProcessingState.PrimaryRecord.CustomerKey)
                End If
            Catch ex As Exception
                ' Save-path errors show the tendered text, and the Finally still closes the form.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("datoinserito") + KeypadEdit.Text, TranslationModule.Translate("altezzaschedacodice"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If ServiceRegistry.GetMainForm2() IsNot Nothing Then ServiceRegistry.GetMainForm2().Select()
                Close()
            End Try
        Catch ex As Exception
            ' Reached by failures before the inner Try, such as keypad text that is not a number;
            ' the form then stays open.
            GridHelper.ShowTimedAlert("errorerec" + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub KeyBottomRightButton_Click(sender As Object, e As EventArgs) Handles KeyBottomRightButton.Click
        mettiamoicanaliecarrelli("Bank")
    End Sub

    Private Sub BackspaceButton_Click(sender As Object, e As EventArgs) Handles BackspaceButton.Click
        Try
            ' Nothing happens on an empty field; otherwise the last character is dropped.
            If KeypadEdit.Text.Length > 0 Then
                KeypadEdit.Text = KeypadEdit.Text.Substring(0, KeypadEdit.Text.Length - 1)
                somatit()
            End If
        Catch
        End Try
    End Sub

    Private Sub KeypadEdit_EditValueChanged(sender As Object, e As EventArgs) Handles KeypadEdit.EditValueChanged
        Try
            ' Catches typed edits as well as programmatic ones, keeping the remainder current.
            somatit()
        Catch
        End Try
    End Sub

    Private Sub ExtraButton_Click(sender As Object, e As EventArgs) Handles ExtraButton.Click
        ' Hands the click to the main form's own keypad handler.
        ServiceRegistry.GetMainForm2().KeypadButton_Click(Nothing, Nothing)
    End Sub
End Class
