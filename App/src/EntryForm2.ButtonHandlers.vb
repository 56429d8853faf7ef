' Handles the form's buttons, keys and grid events: it opens lookup and print-preview screens
' through FormLauncher, stamps the start date and time with the current clock, and shows or hides
' a group of controls as AutoSaveCheck changes. It also confirms row deletion in KeyGrid, numbers
' grid row indicators, and checks the entry fields in a fixed order before they are used.
' _savedIdsText is read by the print handler, and _modeText is written by UpdateStatusText.
Partial Public NotInheritable Class EntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnEditRecordClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' When the product lookup passes validation, its value is converted with CInt and used
            ' to open the grid search for that record. Otherwise the plain lookup search opens so
            ' the user can pick one. Any exception is swallowed by the empty Catch.
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) = True Then

                FormLauncher.OpenLookUpSearchGrid(Me, CInt(ProductSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ProductSearchLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, ProductSearchLookUp, False, Nothing, 3)
            End If

        Catch

        End Try
    End Sub

    Private Sub OnPrintClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        Try
            ' The report opens only when _savedIdsText has text. Otherwise the user gets a warning instead
            ' of an empty preview.
            If Me._savedIdsText.Length > 0 Then
                ' The query text for the preview is _savedIdsText placed between two fixed strings
                ' from CallerVerifier.GetString2.
                FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1144295069) + Me._savedIdsText + CallerVerifier.GetString2(-1144100262), False, True, False, False, True)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295101)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            ' Only the caption is translated here; the exception message is shown as it is.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub OnSendEmailClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This makes the same preview call as OnPrintClick, but the middle text is
        ' StatusLookUp.EditValue joined with &, so Nothing becomes an empty string. There is no
        ' Try, so errors reach the caller.
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1143392531) & StatusLookUp.EditValue & CallerVerifier.GetString2(-1144100262), False, True, False, False, True)
    End Sub

    Private Sub OnSendSmsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This is identical to OnSendEmailClick except that the value comes from RegionLookUp.
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1143392531) & RegionLookUp.EditValue & CallerVerifier.GetString2(-1144100262), False, True, False, False, True)
    End Sub


    Private Sub OnStampNowClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' GetDataRow returns Nothing when the focused handle has no data row, for example an
            ' empty grid or a group row.
            Dim row As DataRow = Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle)
            If row Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143392573), CallerVerifier.GetString2(-1144101147), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Both editors read Now separately, so the date and the time can differ slightly if
            ' the clock ticks between the two calls.
            StartDateEdit.DateTime = Now
            StartTimeEdit.Time = Now
        Catch ex As Exception
            ' Errors appear in a timed alert with 10000 passed, not in a modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' This does the same stamping as OnStampNowClick, but without the focused-row check or error
    ''' handling.
    ''' </summary>
    Private Sub SetCurrentDateTime(ByVal sender As Object, ByVal e As System.EventArgs)
        StartDateEdit.DateTime = Now
        StartTimeEdit.Time = Now
    End Sub

    ''' <summary>
    ''' In this file, _modeText is written only by UpdateStatusText.
    ''' </summary>
    Private _modeText As String
    Private Sub UpdateStatusText(ByVal sender As Object, ByVal e As System.EventArgs)
        ' EditValue is an Object, so the comparison is late-bound. A Nothing value compares as 0,
        ' which is not 1, so it takes the Else branch.
        If ModeLookUp.EditValue = 1 Then
            Me._modeText = CallerVerifier.GetString2(-1144010948)
        Else
            Me._modeText = CallerVerifier.GetString2(-1144130682)
        End If
    End Sub

    ''' <summary>
    ''' A single flag drives all seven controls, so they always show or hide together.
    ''' </summary>
    Private Sub SetControlsVisible(ByVal visible As Boolean)
        AlertLabel.Visible = visible
        WarningLabel.Visible = visible
        KeyGrid.Visible = visible
        InfoLabel.Visible = visible
        IntervalSpin.Visible = visible
        LimitSpin.Visible = visible
        VersionLabel.Visible = visible
    End Sub


    Private Sub OnDeleteKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeyGrid.KeyDown
        ' Only the Delete key is handled; all other keys pass through untouched.
        If e.KeyCode = Keys.Delete Then
            ' The default button is Button2 (No), so pressing Enter does not delete. Only Yes
            ' removes the selected rows; No and Cancel leave them.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(Me.KeyGridView)
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub OnCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoSaveCheck.CheckedChanged
        ' Unchecking hides the controls, and checking shows them again.
        Me.SetControlsVisible(Me.AutoSaveCheck.Checked)
    End Sub
    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ConfigureRefreshTimer()
    End Sub
    Private Sub OnRowIndicatorCustomDraw(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs)
        ' Row handles start at zero, so handle 0 shows "1" and handle 4 shows "5". Negative
        ' handles keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    ''' <summary>
    ''' Fields are checked in the order region, status, product, start date, type. The first failure
    ''' shows that field's message and returns False. Any exception also returns False, but without
    ''' a message.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try

            If GridHelper.ValidateLookUpEdit(Me.RegionLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143392660)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateLookUpEdit(Me.StatusLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143392311)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateSearchLookUpEdit(Me.ProductSearchLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143392412)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If

            ' IsDate fails for Nothing or for any value that cannot be read as a date.
            If IsDate(Me.StartDateEdit.EditValue) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143392477)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateLookUpEdit(Me.TypeLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144340721)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If

            Return True
        Catch

            Return False
        End Try

    End Function

End Class
