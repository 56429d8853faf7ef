' A numeric keypad dialog: the digit, comma and backspace buttons build a number in TextEdit6, and
' Submit routes it by the constructor's mode and flags. Depending on the mode, the number goes to
' a caller's TextEdit, to a column of the focused row in MainForm2's ItemsGridView, or to a button
' on ItemSelectionForm or ItemPickerForm4. Load registers the form in ServiceRegistry and
' pre-fills the display; FormClosed clears that slot and saves the window bounds. In bonus mode,
' the CheckEdit1/CheckEdit3 pair chooses between two pricing paths and between two captions.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class NumberEntryForm

    Public InitialValue As Integer
    ' The currency whose stored divisor QuotientForm loads (0: none, nothing sets it).
    Public SelectedId As Integer
    Private customerName As String
    ''' <summary>
    ''' Selects the Submit branch: -1 writes to targetEdit, 0 to 11 pick grid columns, price paths
    ''' or picker buttons.
    ''' </summary>
    Private operationMode As Integer
    Private targetEdit As TextEdit
    Private initialText As String
    Private sourceButton As SimpleButton
    Private sourceLabel As String
    Private sourceValue As String
    ''' <summary>
    ''' Starts false so the first keypad press replaces the pre-filled text instead of extending it.
    ''' </summary>
    Private IsClear As Boolean = False
    Private captionText As String
    Private titleText As String
    Private bonusMode As Boolean = False
    Private directMode As Boolean = False

    ''' <summary>
    ''' The caption is stored translated in captionText for UpdateModeDisplay to restore, while
    ''' LabelControl1 gets it untranslated until TranslateForm runs in Load. The bonus flag only
    ''' makes the two check boxes visible here; their state is loaded in Load.
    ''' </summary>
    Public Sub New(title As String, Optional invoiceId As Integer = 0, Optional customer As String = "", Optional caption As String = "", Optional mode As Integer = 0, Optional target As TextEdit = Nothing, Optional value As Decimal = 0D, Optional source As SimpleButton = Nothing, Optional bonus As Boolean = False, Optional direct As Boolean = False)
        InitializeComponent()
        captionText = TranslationModule.Translate(caption)
        titleText = title
        Text = title
        operationMode = mode
        InitialValue = invoiceId
        customerName = customer
        LabelControl1.Text = caption
        targetEdit = target
        initialText = CStr(value)
        sourceButton = source
        bonusMode = bonus
        directMode = direct
        If bonus Then
            CheckEdit3.Visible = True
            CheckEdit1.Visible = True
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A second comma is refused, so at most one decimal separator is typed. Any other key replaces
    ''' a lone "0", so "0" then "5" gives "5" rather than "05". Exceptions are swallowed.
    ''' </summary>
    Private Sub AppendInput(ByVal constituent As String)
        Try
            Select Case constituent
                Case ","
                    If TextEdit6.Text.Contains(",") Then
                        Exit Sub
                    End If
                Case Else
                    If TextEdit6.Text = "0" Then TextEdit6.Text = String.Empty
            End Select
            If Not IsClear Then 'Reseteaza variabila IsClear cand se apasa o tasta
                TextEdit6.Text = String.Empty
                IsClear = True
            End If
            TextEdit6.Text = TextEdit6.Text & constituent
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each digit button passes its own digit to AppendInput; the button numbers do not follow
    ''' digit order.
    ''' </summary>
    Private Sub SimpleButton35_Click(sender As Object, e As EventArgs) Handles SimpleButton35.Click
        AppendInput("9")
    End Sub

    Private Sub SimpleButton34_Click(sender As Object, e As EventArgs) Handles SimpleButton34.Click
        AppendInput("8")
    End Sub

    Private Sub SimpleButton33_Click(sender As Object, e As EventArgs) Handles SimpleButton33.Click
        AppendInput("7")
    End Sub

    Private Sub SimpleButton38_Click(sender As Object, e As EventArgs) Handles SimpleButton38.Click
        AppendInput("6")
    End Sub

    Private Sub SimpleButton37_Click(sender As Object, e As EventArgs) Handles SimpleButton37.Click
        AppendInput("5")
    End Sub

    Private Sub SimpleButton36_Click(sender As Object, e As EventArgs) Handles SimpleButton36.Click
        AppendInput("4")
    End Sub

    Private Sub SimpleButton42_Click(sender As Object, e As EventArgs) Handles SimpleButton42.Click
        AppendInput("3")
    End Sub

    Private Sub SimpleButton40_Click(sender As Object, e As EventArgs) Handles SimpleButton40.Click
        AppendInput("2")
    End Sub

    Private Sub SimpleButton39_Click(sender As Object, e As EventArgs) Handles SimpleButton39.Click
        AppendInput("1")
    End Sub

    Private Sub SimpleButton32_Click(sender As Object, e As EventArgs) Handles SimpleButton32.Click
        AppendInput("0")
    End Sub

    Private Sub SimpleButton31_Click(sender As Object, e As EventArgs) Handles SimpleButton31.Click
        AppendInput(",")
    End Sub

    ''' <summary>
    ''' Clears the display but leaves IsClear as it is, so the next key appends to the empty text.
    ''' </summary>
    Private Sub SimpleButton41_Click(sender As Object, e As EventArgs) Handles SimpleButton41.Click
        TextEdit6.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Saving CheckEdit1 under "vl21" pairs with the load of the same key in NumberEntryForm_Load,
    ''' so the bonus choice persists between openings.
    ''' </summary>
    Private Sub NumberEntryForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try

            If bonusMode = True Then
                AppHelper.SaveCheckEditFlag(CheckEdit1, "vl21")

            End If

        Catch ex As Exception
        Finally
            ' In Finally, so the bounds are saved and the NumberEntryForm slot is cleared even when saving the flag
            ' throws.
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetNumberEntryForm(Nothing)
        End Try
    End Sub

    Private Sub NumberEntryForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            FormLauncher.RestoreFormBounds(Me, 480, 565)
            ' Registering here, and clearing the slot in FormClosed, lets other code reach the
            ' open form through ServiceRegistry.
            ServiceRegistry.SetNumberEntryForm(Me)

            Try
                SimpleButton29.Visible = False
                ' Both conditions are evaluated because And does not short-circuit. SimpleButton29
                ' and the label of SimpleButton50 change only when "vl0" is non-empty and "vl1" is
                ' at least 0.
                If DataAccess.RegistryStore.GetValue("vl0", String.Empty).ToString.Length > 0 And Convert.ToInt32(DataAccess.RegistryStore.GetValue("vl1", -1)) > -1 Then
                    If operationMode = 3 Or operationMode = 9 Or operationMode = 10 Then
                        SimpleButton29.Visible = True
                        SimpleButton50.Text = "Anulare"
                    Else
                        SimpleButton50.Text = "Adaugare"

                    End If

                End If

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

            ' A positive InitialValue fills the header fields; otherwise GroupControl4, which
            ' holds them, is hidden.
            If InitialValue > 0 Then
                TextEdit2.[Text] = CStr(InitialValue)
                TextEdit8.[Text] = DataAccess2.ExecuteScalarString(String.Format("#{0}", InitialValue))
                TextEdit4.[Text] = customerName
            Else
                GroupControl4.Visible = False

            End If

            If initialText.Length > 0 Or directMode Then
                TextEdit6.[Text] = initialText
            End If

            ' Runs after the initial value is written, so a parsed button value overrides it.
            If sourceButton IsNot Nothing Then
                ParseSourceButton()
            End If

            If bonusMode = True Then
                GridHelper.LoadCheckEditFlag(CheckEdit1, "vl21")
                ' The direct call syncs CheckEdit3 and the captions with the loaded flag even when
                ' loading did not raise CheckedChanged.
                CheckEdit1_CheckedChanged(Nothing, Nothing)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare:" + ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ' Runs in Finally after every pre-fill, so an empty or "0" display always opens
            ' showing "9", with focus on the entry box.
            If TextEdit6.Text = String.Empty Or TextEdit6.Text = "0" Then TextEdit6.Text = "9"
            TextEdit6.Select()

        End Try
    End Sub

    ''' <summary>
    ''' Public, so code outside this form can also trigger it, not only SimpleButton1. Empty text
    ''' counts as 0. Convert.ToDecimal uses the current culture, so whether the keypad comma reads
    ''' as a decimal separator depends on that culture.
    ''' </summary>
    Public Sub Submit()
        Try
            If operationMode = -1 Then
                targetEdit.[Text] = TextEdit6.[Text]
                Me.Close()
            ElseIf directMode = True Then
                Dim amount As Decimal
                Try
                    If TextEdit6.Text.Length = 0 Then
                        amount = 0
                    Else : amount = Convert.ToDecimal(TextEdit6.Text)
                    End If

                Catch ex As Exception
                    XtraMessageBox.Show(TranslationModule.Translate("Valoarea introdusa eronata:") & TextEdit6.Text, TranslationModule.Translate("Eroare"), MessageBoxButtons.OK, MessageBoxIcon.[Error])

                End Try

                targetEdit.[Text] = TextEdit6.[Text]
                Me.Close()
            Else
                Dim _Grid As GridView = Nothing

                ' Modes below 8, 9 and 10 fetch the grid; in the others _Grid stays Nothing.
                If operationMode < 8 Or operationMode = 9 Or operationMode = 10 Then
                    _Grid = ServiceRegistry.GetMainForm2().ItemsGridView
                    ServiceRegistry.GetMainForm2().askn = False
                End If

                Try
                    Dim amount, currentValue As Decimal
                    ' On a parse error the message is shown and no mode runs.
                    Try
                        If TextEdit6.Text.Length = 0 Then
                            amount = 0
                        Else : amount = Convert.ToDecimal(TextEdit6.Text)
                        End If

                    Catch ex As Exception
                        XtraMessageBox.Show(TranslationModule.Translate("Valoarea introdusa eronata:") & TextEdit6.Text, TranslationModule.Translate("Eroare"), MessageBoxButtons.OK, MessageBoxIcon.[Error])
                        ' Exit Sub still passes through the outer Finally, so after a parse error
                        ' the grid is reselected in modes below 8 and the form closes.
                        Exit Sub

                    End Try
                    ' Modes 8 and 11 have no grid, so they skip reading the focused row's CNTVAL,
                    ' which cases 1 and 2 need.
                    If (operationMode <> 8) And (operationMode <> 11) Then
                        currentValue = CDec(_Grid.GetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("CNTVAL")))
                    End If

                    Select Case operationMode
                        Case 0
                            targetEdit.[Text] = TextEdit6.[Text]
                        Case 1 'adunare
                            ' Example: CNTVAL 3 and an entry of 2 give 5 here, 1 in case 2 and 2
                            ' in case 3; ApplyQuantityPrice is then called for the same row.
                            _Grid.SetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("CNTVAL"), currentValue + amount)
                            ServiceRegistry.GetMainForm2().ApplyQuantityPrice(_Grid.FocusedRowHandle, True)
                        Case 2   'scadere
                            _Grid.SetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("CNTVAL"), currentValue - amount)
                            ServiceRegistry.GetMainForm2().ApplyQuantityPrice(_Grid.FocusedRowHandle, True)
                        Case 3
                            _Grid.SetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("CNTVAL"), amount)
                            ServiceRegistry.GetMainForm2().ApplyQuantityPrice(_Grid.FocusedRowHandle, True)
                        Case 4

                            ' CheckEdit1 picks ApplyPriceWithTax over SetNetPrice for the focused line.
                            If CheckEdit1.Checked Then
                                ServiceRegistry.GetMainForm2().ApplyPriceWithTax(amount, _Grid.FocusedRowHandle)
                            Else
                                ServiceRegistry.GetMainForm2().SetNetPrice(amount, _Grid.FocusedRowHandle)
                            End If
                        Case 5

                            ' The amount goes through ProcessingState rather than as an argument,
                            ' and DistributeAmount reads it back. Unchecked CheckEdit1 gives a
                            ' proportional split with SetNetPrice; checked gives the same amount
                            ' to each row with ApplyPriceWithTax.
                            ProcessingState.Current.Amount = amount
                            DistributeAmount(Not CheckEdit1.Checked)

                        Case 6
                            _Grid.SetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("gr5"), amount)
                        Case 7
                            _Grid.SetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("PRVANDPRF"), amount)


                        Case 8
                            ' The count goes onto the button that opened the dialog, then that
                            ' button's state and the form totals are refreshed in that order.
                            ServiceRegistry.GetItemSelectionForm().SetButtonCount(sourceButton, amount)
                            ServiceRegistry.GetItemSelectionForm().ApplyButtonState(sourceButton)
                            ServiceRegistry.GetItemSelectionForm().UpdateTotals()


                        Case 9
                            _Grid.SetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("sernrdc"), amount)

                        Case 10
                            _Grid.SetRowCellValue(_Grid.FocusedRowHandle, _Grid.Columns("PRF"), amount)


                        Case 11

                            ServiceRegistry.GetItemPickerForm4().SetItemCount(sourceButton, amount)
                            ServiceRegistry.GetItemPickerForm4().ApplyButtonStyle(sourceButton)
                            ServiceRegistry.GetItemPickerForm4().UpdateTotal()

                    End Select
                Catch ex As Exception
                    ' An exception inside a mode only shows a timed alert; the Finally still
                    ' closes the form.
                    GridHelper.ShowTimedAlert("Eroare! OK" + ex.Message.ToString, 10000)
                Finally
                    ' Reselection is limited to modes below 8.
                    If operationMode < 8 Then
                        _Grid.ClearSelection()
                        _Grid.SelectRow(_Grid.FocusedRowHandle)
                        ServiceRegistry.GetMainForm2().ItemsGrid.Select()
                    End If
                    Me.Close()
                End Try
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare de procesare! Reincercati." + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Submit()
    End Sub

    ''' <summary>
    ''' Splits the button caption at its last slash and drops the final character. Example:
    ''' "Cola/3x" has length 7 and the slash at 4, so the label is "Cola" and Substring(5, 1) gives
    ''' "3". With no slash, the value is "0" and the display is left unchanged. With nothing after
    ''' the slash, the length is negative and the exception is swallowed.
    ''' </summary>
    Private Sub ParseSourceButton()
        Try
            Dim lastPos As Integer = sourceButton.Text.LastIndexOf("/")
            If lastPos >= 0 Then
                sourceLabel = sourceButton.Text.Substring(0, lastPos)
                sourceValue = sourceButton.Text.Substring(lastPos + 1, sourceButton.Text.Length - lastPos - 2)
                TextEdit6.[Text] = sourceValue
            Else
                sourceLabel = sourceButton.Text
                sourceValue = "0"
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Visits each data row, skipping group rows, and moves the focus to it because SetNetPrice and
    ''' ApplyPriceWithTax receive the focused handle; the focus ends on the last row visited.
    ''' Proportional example: amount 100, OPERC_cant 2, Divisor 8, RoundingDigits 2 gives 100 * 2 /
    ''' 8 = 25.00. A zero Divisor stops before any row is changed.
    ''' </summary>
    Private Sub DistributeAmount(proportional As Boolean)
        Try
            Dim _Grid_View As GridView = ServiceRegistry.GetMainForm2().ItemsGridView
            Dim i As Integer
            Dim newValue As Decimal
            Dim amount As Decimal = AppHelper.ParseDecimalWithSeparators(CStr(ProcessingState.Current.Amount))
            If ProcessingState.Current.Divisor = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Valoarea curenta a lucrarii este 0."), TranslationModule.Translate("Eroare"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' BeginUpdate/EndUpdate hold redraws until every row is processed; EndUpdate sits in
            ' Finally so a failing row cannot leave the grid frozen.
            ServiceRegistry.GetMainForm2().ItemsGrid.BeginUpdate()
            For i = 0 To _Grid_View.DataRowCount - 1
                If _Grid_View.IsGroupRow(i) = True Then
                Else
                    _Grid_View.FocusedRowHandle = i

                    If proportional = True Then

                        ' OPERC_cant is rounded to 8 places before the multiply, and the result
                        ' uses the configured digits with midpoint values rounded away from zero.
                        newValue = Math.Round(amount * AppHelper.ParseRoundedDecimal(_Grid_View.GetRowCellValue(i, _Grid_View.Columns("OPERC_cant")), 8) / ProcessingState.Current.Divisor, CInt(FormLauncher.RoundingDigits), MidpointRounding.AwayFromZero)
                        ServiceRegistry.GetMainForm2().SetNetPrice(newValue, _Grid_View.FocusedRowHandle)
                    Else
                        newValue = amount
                        ServiceRegistry.GetMainForm2().ApplyPriceWithTax(newValue, _Grid_View.FocusedRowHandle)
                    End If
                End If
            Next i
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare procesare:" + ex.Message.ToString, 10000)
        Finally
            ServiceRegistry.GetMainForm2().ItemsGrid.EndUpdate()
        End Try

    End Sub

    Private Sub SimpleButton30_Click(sender As Object, e As EventArgs) Handles SimpleButton30.Click
        ' "+" goes through the non-comma branch, so it also replaces a lone "0" and is not checked
        ' for duplicates.
        AppendInput("+")
    End Sub

    Private Sub SimpleButton52_Click(sender As Object, e As EventArgs) Handles SimpleButton52.Click

        Try
            ' The length check keeps Substring from receiving -1 on an empty display.
            If TextEdit6.Text.Length > 0 Then TextEdit6.Text = TextEdit6.Text.Substring(0, TextEdit6.Text.Length - 1)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Bold type on the selected box, plus the red label and "Calcul Bonificatie" title when
    ''' CheckEdit1 is on, show which pricing path Submit will take. The unchecked state restores the
    ''' caption and title kept from the constructor.
    ''' </summary>
    Private Sub UpdateModeDisplay()
        Try
            If CheckEdit1.Checked = True Then
                LabelControl1.Text = TranslationModule.Translate("Cantitate")

                Me.[Text] = TranslationModule.Translate("Calcul Bonificatie")
                LabelControl1.ForeColor = Color.Red
                CheckEdit1.Font = New Drawing.Font("Tahoma", 14, FontStyle.Bold)
                CheckEdit3.Font = New Drawing.Font("Tahoma", 12)
            Else
                LabelControl1.Text = captionText
                Me.[Text] = titleText
                LabelControl1.ForeColor = Color.Blue
                CheckEdit1.Font = New Drawing.Font("Tahoma", 12)
                CheckEdit3.Font = New Drawing.Font("Tahoma", 14, FontStyle.Bold)
            End If
        Catch
        End Try
    End Sub

    Private Sub CheckEdit3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit3.CheckedChanged
        ' Each handler sets the other box to the opposite value, so the two act as one exclusive
        ' choice; the display is refreshed after each flip.
        CheckEdit1.Checked = Not CheckEdit3.Checked
        UpdateModeDisplay()
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        CheckEdit3.Checked = Not CheckEdit1.Checked
        UpdateModeDisplay()
    End Sub

    Private Sub SimpleButton29_Click(sender As Object, e As EventArgs) Handles SimpleButton29.Click
        Try
            ' Sends a request through MainForm2's ScaleDevice; any exception is ignored. The
            ' button is shown only in modes 3, 9 and 10.
            ServiceRegistry.GetMainForm2().ScaleDevice.SendRequest()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton50_Click(sender As Object, e As EventArgs) Handles SimpleButton50.Click
        ' The QuotientForm is shown owned by this dialog, so it stays in front of it.
        AppHost.AppHost.GetQuotientForm().Show(Me)
    End Sub


    Private Sub TextEdit6_DoubleClick(sender As Object, e As EventArgs) Handles TextEdit6.DoubleClick
        ' An already open owned VirtualKeyboardForm is activated instead of opening a second one.
        ' A new keyboard is bound to TextEdit6 and added as an owned form so the next double-click
        ' can find it.
        If Not FormLauncher.ActivateOwnedForm(Me, "VirtualKeyboardForm") Then
            Dim keyboard = New VirtualKeyboardForm(TextEdit6, CStr(TextEdit6.EditValue), False, Nothing, False, True, False, 0, False, Nothing)
            AddOwnedForm(keyboard)
            keyboard.Show()
        End If
    End Sub
End Class
