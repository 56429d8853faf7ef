' A dialog that records one signed money amount, tied to a bank id or to 0, as a single inserted
' row. The constructor stores a sign flag and the bank id. Load checks feature 235, registers the
' form in ServiceRegistry and fills in the date, time and labels. OK builds the INSERT and runs it
' through DataAccess in local mode or DataAccess2 otherwise. Helper buttons open owned forms that
' write back into AmountInput or DescriptionMemo, and FormClosed clears the registration made in
' Load.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class EntryEditorForm

    ''' <summary>
    ''' Only the value -1 matters: OK then stores the entered amount negated.
    ''' </summary>
    Dim warehouse_amount As Integer
    ''' <summary>
    ''' Bank id. 0 means no bank; it names the account label in Load and fills the warehouse column
    ''' on insert.
    ''' </summary>
    Dim pos As Integer
    ''' <summary>
    ''' Fifteen values, indexes 0 to 14, one per extra column listed in OkButton_Click. The array is
    ''' public so a caller can fill it before OK, and entries left unset insert as 0.
    ''' </summary>
    Public price_array() As Decimal = New Decimal(14) {}

    Public Sub New(ByVal bakiye As Integer, Optional ByVal pos_ As Integer = 0)
        InitializeComponent()

        pos = pos_
        warehouse_amount = bakiye

    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub EntryEditorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetEntryEditorForm(Nothing)
    End Sub

    Private Sub EntryEditorForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' When feature 235 is not allowed, any splash screen is closed before the error
            ' message is shown, and then Close is requested.
            If Not MainMenuHelper.IsFeatureAllowed(235, "bank_deposit_form") Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Formu 'Bankaya Para Yatır' Özelliği Verilmemiş. No: ") & CStr(235) & " " & AppHelper.AppInfo, TranslationModule.Translate("Mesaj"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Paired with FormClosed, which resets the registry entry to Nothing.
            ServiceRegistry.SetEntryEditorForm(Me)

            DateInput.DateTime = CDate(AppHelper.GetTodayShortDate())
            TimeInput.EditValue = AppHelper.GetTimeOfDayText()

            If warehouse_amount = -1 Then
                HintLabel.Text = "Tutar Hes."
            Else
                HintLabel.Text = "Tutar Hes."
            End If

            If pos = 0 Then
                ErrorLabel.Text = "Banka Hesabına Yap."
            Else
                ' pos is an Integer, so only a number is concatenated into this lookup.
                ErrorLabel.Text = DataAccess2.ExecuteScalarString("SELECT bank_name FROM banks WHERE id = " + pos.ToString + ";")
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Mesaj"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even when Load throws, so the form's text is translated in every case.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Try
            Try
                Dim Colon_() As String
                Dim value_ As Decimal
                ' Empty text becomes 0 and is rejected just below. Non-numeric text throws and
                ' lands in the inner Catch.
                If AmountInput.Text.Length = 0 Then
                    value_ = 0
                Else
                    value_ = Convert.ToDecimal(AmountInput.Text)
                End If

                If value_ = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tutar sıfır olamaz."), TranslationModule.Translate("Mesaj"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' For example, with warehouse_amount = -1 an entry of 150 is stored as -150.
                If warehouse_amount = -1 Then
                    value_ = value_ * (-1)
                End If

                Dim kolon_sil As Integer
                Dim cvl As String
                Dim pri As String
                Dim query As String
                Dim kolonid As Integer = 0
                Colon_ = New String(14) {}
                Colon_(0) = "detail"
                Colon_(1) = "quantity"
                Colon_(2) = "total_amount"
                Colon_(3) = "tax_rate"
                Colon_(4) = "discount_rate"
                Colon_(5) = "barcode"
                Colon_(6) = "serial_code"
                Colon_(7) = "currency_type"
                Colon_(8) = "rate_"
                Colon_(9) = "price_pair"
                Colon_(10) = "price_pair_2"
                Colon_(11) = "price_pair_dsc"
                Colon_(12) = "amount_fark"
                Colon_(13) = "secim_liste"
                Colon_(14) = "serial_list"

                cvl = String.Empty
                pri = String.Empty

                ' Builds both lists in the same order, e.g. cvl ",[detail],[quantity],..." and pri
                ' ",0,0,..." for an untouched price_array. Both start with a comma, so they follow
                ' m_detail directly.
                For kolon_sil = 0 To 14
                    cvl = cvl + ",[" + Colon_(kolon_sil) + "]"
                    pri = pri + "," + AppHelper.NormalizeDecimalPoint(CStr(price_array(kolon_sil)))
                Next

                If DataAccess.IsLocalMode Then
                    ' Local mode quotes the date as a string, while the other branch wraps it in #
                    ' delimiters. Both format it as dd/MM/yyyy and then pass it through
                    ' SwapDayMonthFormat.
                    query = "INSERT INTO hesap_kisminda_ilk_script_calistiralim (tarih,saat,warehouse,amount,m_detail" + cvl + ") VALUES ('" + AppHelper.SwapDayMonthFormat(DateInput.DateTime.ToString("dd/MM/yyyy")) + "','" + AppHelper.EscapeQuotes(TimeInput.Text) + "'," & IIf(pos = 0, "0", pos.ToString) & "," & AppHelper.NormalizeDecimalPoint(CStr(value_)) & ",'" & AppHelper.EscapeQuotes(DescriptionMemo.Text) & "'" & pri & ")"
                    DataAccess.ExecuteNonQueryTransactionAt(query, DataAccess.ConnectionString, kolonid, 30)
                Else
                    query = "INSERT INTO hesap_kisminda_ilk_script_calistiralim (tarih,saat,warehouse,amount,m_detail" + cvl + ") VALUES (#" + AppHelper.SwapDayMonthFormat(DateInput.DateTime.ToString("dd/MM/yyyy")) + "#,'" + AppHelper.EscapeQuotes(TimeInput.Text) + "'," & IIf(pos = 0, "0", pos.ToString) & "," & AppHelper.NormalizeDecimalPoint(CStr(value_)) & ",'" & AppHelper.EscapeQuotes(DescriptionMemo.Text) & "'" & pri & ")"
                    DataAccess2.ExecuteNonQueryWithProgress(query, String.Empty, kolonid, 30)
                End If
                ' kolonid starts at 0, and the form closes only if it is above 0 after the insert
                ' call; otherwise the dialog stays open.
                If kolonid > 0 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                    Me.Close()
                End If

            Catch ex As Exception
                ' Reports conversion or insert failures together with the text the user typed. The
                ' outer Catch only sees errors raised inside this handler.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Yatırılan tutar kaydedilemedi : ") + AmountInput.Text, TranslationModule.Translate("Mesaj"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex2 As Exception
            GridHelper.ShowTimedAlert(ex2.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub NotesButton_Click(sender As Object, e As EventArgs) Handles NotesButton.Click
        Try
            ' A new NumberEntryForm is created only when ActivateOwnedForm returns False for this
            ' key. It receives AmountInput plus its current value, or 0 when the field is empty.
            If Not FormLauncher.ActivateOwnedForm(Me, "Tutar Hes.") Then
                Dim currency_list As New NumberEntryForm("Tutar", 0, String.Empty, "Tutar", 0, AmountInput, If(AmountInput.Text.Length = 0, 0D, CDec(AmountInput.EditValue)), Nothing, False, False)
                Me.AddOwnedForm(currency_list)
                currency_list.Show()
            End If

        Catch ex1 As System.Exception
            XtraMessageBox.Show(ex1.Message.ToString, TranslationModule.Translate("Mesaj"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DescriptionMemo_DoubleClick(sender As Object, e As EventArgs) Handles DescriptionMemo.DoubleClick
        Try

            ' Any error not handled inside align_form is swallowed here.
            align_form(DescriptionMemo, DescriptionMemo.Text, 0)

        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub align_form(ByVal textedit As TextEdit, ByVal right_text As String, ByVal edit_height As Integer)
        Try
            ' Opens an owned VirtualKeyboardForm bound to the given editor with its current text.
            ' Because it is shown modeless, this method returns at once.
            Dim ali As New VirtualKeyboardForm(textedit, right_text, False, Nothing, False, True, False, edit_height, False, Nothing)
            Me.AddOwnedForm(ali)
            ali.Show()
        Catch ex As System.Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Mesaj"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LookupButton_Click(sender As Object, e As EventArgs) Handles LookupButton.Click

        Try
            ' Same pattern as NotesButton, under the key "coin_counter". The CoinCounterForm
            ' receives AmountInput, and any exception is ignored.
            If Not FormLauncher.ActivateOwnedForm(Me, "coin_counter") Then

                Dim coin_counter As New CoinCounterForm(AmountInput, True)
                Me.AddOwnedForm(coin_counter)
                coin_counter.Show()

            End If
        Catch ex1 As System.Exception

        End Try
    End Sub

    Private Sub EntryEditorForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 only shows the feature number 235 as information, without AppInfo.
        If e.KeyCode = Keys.F9 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Formu 'Bankaya Para Yatır' Özelliği Verilmemiş. No: ") & CStr(235), TranslationModule.Translate("Mesaj"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
