' These are the button handlers of a coin-counting form, working on one set of counter controls in
' three ways. Eight handlers each add one to a single counter. A reset handler sets every counter
' held in _editBoxes back to zero. Fifteen handlers each open a modeless number-entry window for
' one counter, passing it the control and its current value. Counters are reached either as fields
' or through methods such as TenCentSpin(), and the increment and entry handlers reach the same
' controls by different names and numbers.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class CoinCounterForm
    Inherits XtraForm

    ''' <summary>
    ''' Each plus-button handler raises one counter by one; the handler number does not match the
    ''' counter number, so check the event wiring before reusing a handler for another counter.
    ''' </summary>
    Private Sub IncrementSpinEdit1(sender As Object, e As EventArgs)
        ' EditValue is typed Object, so the + 1 is resolved at run time from the type of the
        ' stored value; a Decimal 3 becomes Decimal 4.
        With SpinEdit08
            .EditValue = .EditValue + 1
        End With
    End Sub

    ''' <summary>
    ''' The offset continues here: handlers 1 to 4 raise counters 08 to 11 (handler n raises counter
    ''' n + 7). Handlers 5 to 8 raise the counters returned by the four coin methods.
    ''' </summary>
    Private Sub IncrementSpinEdit2(sender As Object, e As EventArgs)
        With SpinEdit09
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementSpinEdit3(sender As Object, e As EventArgs)
        ' VB identifiers are case-insensitive, so the lower-case spelling here does not change
        ' which member is referenced.
        With spinEdit10
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementSpinEdit4(sender As Object, e As EventArgs)
        With spinEdit11
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementSpinEdit5(sender As Object, e As EventArgs)
        ' With evaluates TenCentSpin() once, so the read and the write of EditValue both act on
        ' the same returned control.
        With TenCentSpin()
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementSpinEdit6(sender As Object, e As EventArgs)
        ' Like the ten-cent handler, this calls FiveCentSpin() only once for both the read and the
        ' write.
        With FiveCentSpin()
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementSpinEdit7(sender As Object, e As EventArgs)
        With TwoCentSpin()
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementSpinEdit8(sender As Object, e As EventArgs)
        ' IncrementSpinEdit8 raises the counter that OpenSpinDetail15 edits, so the one-cent count
        ' can change from either path.
        With OneCentSpin()
            .EditValue = .EditValue + 1
        End With
    End Sub

    ''' <summary>
    ''' Sets every box in _editBoxes to zero. An empty array changes nothing, and any counter not in
    ''' the array keeps its count.
    ''' </summary>
    Private Sub ResetEditValues(sender As Object, e As EventArgs)
        ' With Length 0 the loop runs from 0 To -1, so the body never executes and _currentEdit
        ' keeps its earlier value.
        For i As Integer = 0 To _editBoxes.Length - 1
            ' On return, _currentEdit is left pointing at the last box in the array.
            _currentEdit = _editBoxes(i)
            ' Each box is zeroed through the shared _currentEdit field rather than a local
            ' variable, so the field changes once per pass.
            _currentEdit.EditValue = 0
        Next
    End Sub

    ''' <summary>
    ''' Opens the number-entry window for counter 01. All fifteen OpenSpinDetail handlers check the
    ''' same window key, so only one entry window can be open at a time across all counters.
    ''' Clicking another counter while one is open brings the existing window forward instead of
    ''' opening a second.
    ''' </summary>
    Private Sub OpenSpinDetail1(sender As Object, e As EventArgs)
        Try
            ' The new window is created and shown only when ActivateOwnedForm returns False.
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' The counter control itself is passed in, together with its current value
                ' converted to Decimal. If the value cannot be converted, CDec throws and no
                ' window opens.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit01, CDec(SpinEdit01.EditValue), Nothing, False, False)
                ' As an owned form, the entry window stays in front of this form, minimizes with
                ' it and closes when it closes.
                AddOwnedForm(entryForm)
                ' Show is modeless, so this handler returns at once and the entry window takes its
                ' input on its own.
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handlers 2 to 15 repeat handler 1 step for step. They differ only in the counter control
    ''' passed to NumberEntryForm and the counter whose value is converted.
    ''' </summary>
    Private Sub OpenSpinDetail2(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' CDec(Nothing) returns 0, so a counter with no value still opens the window
                ' showing 0. A DBNull value throws instead and is swallowed by the empty Catch.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit02, CDec(SpinEdit02.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail3(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit03, CDec(SpinEdit03.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail4(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit04, CDec(SpinEdit04.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail5(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit05, CDec(SpinEdit05.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail6(sender As Object, e As EventArgs)
        Try
            ' The window key checked here is the same one for all fifteen handlers, so clicking
            ' counter 06 while counter 02's window is open only brings that window forward.
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit06, CDec(SpinEdit06.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail7(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit07, CDec(SpinEdit07.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail8(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' Here the handler number matches the counter: SpinEdit08 is the counter that
                ' IncrementSpinEdit1 raises, so both handlers change the same count.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit08, CDec(SpinEdit08.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail9(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' SpinEdit09 is the counter that IncrementSpinEdit2 raises.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, SpinEdit09, CDec(SpinEdit09.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail10(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' spinEdit10 is the counter that IncrementSpinEdit3 raises.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, spinEdit10, CDec(spinEdit10.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail11(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' spinEdit11 is the counter that IncrementSpinEdit4 raises.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, spinEdit11, CDec(spinEdit11.EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail12(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' TenCentSpin() is called twice on this line, once for the control and once for
                ' its value, unlike the With blocks that call it once. Both calls must return the
                ' same control, or the window would show one counter's value while holding another
                ' counter.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, TenCentSpin(), CDec(TenCentSpin().EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail13(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' FiveCentSpin() is likewise called twice here, for the control argument and for
                ' the value converted by CDec.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, FiveCentSpin(), CDec(FiveCentSpin().EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail14(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' TwoCentSpin() is called twice; IncrementSpinEdit7 raises the same counter
                ' through a single call in its With block.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, TwoCentSpin(), CDec(TwoCentSpin().EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSpinDetail15(sender As Object, e As EventArgs)
        Try
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509))) = False Then
                ' This is the last of the fifteen entry handlers. The One-cent counter is passed
                ' by calling OneCentSpin() twice, the same pattern as the other coin-method
                ' handlers.
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144272835), 0, String.Empty, CallerVerifier.GetString2(-1144272876), 0, OneCentSpin(), CDec(OneCentSpin().EditValue), Nothing, False, False)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
