' Collects a date range and remarks for a customer chosen in a lookup, then runs a stored
' procedure that records an item of the note type given to the constructor. The constructor fills
' the lookup and keeps the note type. Load sets both dates to today, and stepper buttons move each
' date by one day while weekday labels follow every change. ValueMemo can also be filled through
' an on-screen keyboard. OK sends the customer id, note type, both dates and remarks, and closes
' the form only on a positive result.
Imports DevExpress.XtraEditors

Public NotInheritable Class DateRangeForm4
    Private noteType As Integer
    Sub New(choiceValue As Integer, noteTypeValue As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ChoiceLookup.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1142526007)) &
                    CallerVerifier.GetString2(-1142525244) & TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)) &
                    CallerVerifier.GetString2(-1143635082) & TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)) &
                    CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)) &
                    CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142526093)) &
                    CallerVerifier.GetString2(-1142526120) & TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)) &
                    CallerVerifier.GetString2(-1142526146) & TranslationModule.Translate(CallerVerifier.GetString2(-1143034668)) &
                    CallerVerifier.GetString2(-1142526180) & TranslationModule.Translate(CallerVerifier.GetString2(-1142525710)) &
                    CallerVerifier.GetString2(-1142525777) & TranslationModule.Translate(CallerVerifier.GetString2(-1142525811)) &
                    CallerVerifier.GetString2(-1144909988)
        ' Binds ChoiceLookup from the Tag text assembled above, which alternates fixed pieces with
        ' translated ones.
        GridHelper.BindLookUpFromFile(ChoiceLookup, CStr(ChoiceLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
        ' Set after binding, so choiceValue is matched against the loaded items.
        ChoiceLookup.EditValue = choiceValue
        Me.noteType = noteTypeValue
    End Sub

    ''' <summary>
    ''' Shows the keyboard modeless and owned by this form, bound to the given editor with the given
    ''' start text and mode; any failure is shown in a message box.
    ''' </summary>
    Private Sub ShowVirtualKeyboard(editor As TextEdit, initialText As String, mode As Integer)
        Try
            Dim keyboard As New VirtualKeyboardForm(editor, initialText, False, Nothing, False, True, False, mode, False, Nothing)
            Me.AddOwnedForm(keyboard)
            keyboard.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("MyApp"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ValueMemo_DoubleClick(sender As Object, e As EventArgs) Handles ValueMemo.DoubleClick
        Try
            ' Errors from here and from the F10 path are swallowed, though ShowVirtualKeyboard
            ' reports its own.
            ShowVirtualKeyboard(ValueMemo, ValueMemo.Text, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DateRangeForm4_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F10 Then
                ShowVirtualKeyboard(ValueMemo, ValueMemo.Text, 0)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub StartDateDownButton_Click(sender As Object, e As EventArgs) Handles StartDateDownButton.Click
        StartDate.DateTime = StartDate.DateTime.Date.AddDays(-1).Date
        StartDateLabel.Text = AppHelper.GetGreekWeekdayName(StartDate.DateTime)
    End Sub

    ''' <summary>
    ''' Start moves forward only while strictly before the end date, so the buttons cannot push it
    ''' past the end; with both on the same day nothing changes.
    ''' </summary>
    Private Sub StartDateUpButton_Click(sender As Object, e As EventArgs) Handles StartDateUpButton.Click
        If EndDate.DateTime.Date > StartDate.DateTime.Date Then
            StartDate.DateTime = StartDate.DateTime.Date.AddDays(1).Date
            StartDateLabel.Text = AppHelper.GetGreekWeekdayName(StartDate.DateTime)
        End If

    End Sub

    Private Sub EndDateDownButton_Click(sender As Object, e As EventArgs) Handles EndDateDownButton.Click
        ' End moves back only while after the start date, which keeps the same start-not-after-end
        ' rule.
        If EndDate.DateTime.Date > StartDate.DateTime.Date Then
            EndDate.DateTime = EndDate.DateTime.Date.AddDays(-1).Date
            EndDateLabel.Text = AppHelper.GetGreekWeekdayName(EndDate.DateTime)
        End If
    End Sub

    Private Sub EndDateUpButton_Click(sender As Object, e As EventArgs) Handles EndDateUpButton.Click
        ' Forward for end and backward for start have no limit, since they only widen the range.
        EndDate.DateTime = EndDate.DateTime.Date.AddDays(1).Date
        EndDateLabel.Text = AppHelper.GetGreekWeekdayName(EndDate.DateTime)
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub DateRangeForm4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Registers this form with ServiceRegistry, which FormClosed calls again with the same
            ' form.
            ServiceRegistry.SetDateRangeForm4(Me)
            ' Both dates start equal, so at first only StartDateDownButton and EndDateUpButton
            ' change anything.
            StartDate.DateTime = Today.Date
            EndDate.DateTime = Today.Date
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("MyApp"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Dim result As Integer
        Try
            ' Disabled while the call runs; Finally re-enables it on every path, including the
            ' early Return.
            OkButton.Enabled = False
            If ValueMemo.Text.Length = 0 Then
                XtraMessageBox.Show("Please Add Remarks.", "MyApp", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' Invariant parse of the lookup value; an empty or non-numeric choice throws and is
            ' shown in the Catch.
            Dim customerId As Long = Long.Parse(ChoiceLookup.EditValue.ToString, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture)
            ' DataAccess.ControlTypeName is a shared holder, so the call text is set right before
            ' it is executed.
            DataAccess.ControlTypeName = "sp_Insert_Debit_Credit_Note_Item @aCustomerId=" & customerId.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@aCreditDebitNote=" & noteType.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@aFromDate= " & AppHelper.FormatValueForQuery(StartDate.Text) & ",@aToDate= " & AppHelper.FormatValueForQuery(EndDate.Text) & ",@aRemarks=" & AppHelper.EscapeQuotes(ValueMemo.Text) & ""
            DataAccess2.ExecuteScalarIntWithMessage(DataAccess.ControlTypeName, result, True, True)
            ' On zero or a negative result the form stays open, keeping the entered values for
            ' another try.
            If result > 0 Then
                Me.Close()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("MyApp"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            OkButton.Enabled = True
        End Try
    End Sub

    Private Sub DateRangeForm4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ServiceRegistry.SetDateRangeForm4(Me)
    End Sub

    Private Sub ValueMemo_EditValueChanged(sender As Object, e As EventArgs) Handles ValueMemo.EditValueChanged
        ' OK is enabled only while remarks are present, the same condition OkButton_Click checks.
        If ValueMemo.Text.Length > 0 Then
            OkButton.Enabled = True
        Else
            OkButton.Enabled = False
        End If
    End Sub

    Private Sub StartDate_EditValueChanged(sender As Object, e As EventArgs) Handles StartDate.EditValueChanged
        ' Runs for every change of the date, including those made by the stepper buttons.
        StartDateLabel.Text = AppHelper.GetGreekWeekdayName(StartDate.DateTime)
    End Sub

    Private Sub EndDate_EditValueChanged(sender As Object, e As EventArgs) Handles EndDate.EditValueChanged
        EndDateLabel.Text = AppHelper.GetGreekWeekdayName(EndDate.DateTime)
    End Sub
End Class
