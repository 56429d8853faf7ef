' Event handlers for a data entry form: they copy and derive numeric editor values, rerun shared
' total calculations, open text-entry child windows, block a lookup choice when a count is above
' one, and run an optional load-then-print sequence. Most handlers wrap their work in Try blocks,
' so a failure leaves the form's editors as they were. StartLoadAsync shares StatusPanel, the
' check boxes and the item lookup between its load phase and its print phase, and it runs the load
' phase before the print phase.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Them, sua, xoa"
    Private Sub CopyEditValue(sender As Object, e As EventArgs) Handles CopyButton.Click
        ' The button is disabled only while the synchronous assignment runs, and it is enabled
        ' again before any further click can be handled.
        CopyButton.Enabled = False
        TaxText.EditValue = RemarksText.EditValue
        CopyButton.Enabled = True
    End Sub

    Private Sub DivideEditValues2(sender As Object, e As EventArgs)
        Try
            ' This derives a per-unit value, so a Code of 100 with a Quantity of 4 puts 25 into
            ' NameText. If the late-bound division throws, the exception is swallowed and NameText
            ' keeps its previous value.
            NameText.EditValue = CodeText.EditValue / QuantityText.EditValue
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler and the next run the same MultiplyValues call with the same three editors, so
    ''' the result is the same whichever event triggers them.
    ''' </summary>
    Private Sub RecalculateTotals(sender As Object, e As EventArgs)
        MultiplyValues(QuantityText, NameText, CodeText)
    End Sub

    Private Sub RecalculateTotalsOnChange(sender As Object, e As EventArgs)
        MultiplyValues(QuantityText, NameText, CodeText)
    End Sub

    ''' <summary>
    ''' This handler and RefreshSummaryOnChange both run AddAmounts, so the summary is recomputed
    ''' from either event.
    ''' </summary>
    Private Sub RefreshSummary(sender As Object, e As EventArgs)
        AddAmounts()
    End Sub

    Private Sub ExportSelectedRows(sender As Object, e As EventArgs)
        Try
            ' With no selected ids nothing happens, so the preview is never opened with an empty
            ' list.
            If selectedIds.Count > 0 Then
                ' The ids are joined into one string and placed between two fixed fragments to
                ' form the last argument of ShowChartPreview.
                Dim idList As String = GridHelper.JoinIntegerList(selectedIds, CallerVerifier.GetString2(-1144066343), True)
                FormLauncher.ShowChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144843258), CallerVerifier.GetString2(-1143545091) & idList & CallerVerifier.GetString2(-1144100262))
            End If
        Catch ex As Exception
            ' Any failure from joining the ids or opening the preview is reported through
            ' ShowTimedAlert, with 10000 as its second argument.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143545624) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' This check applies only when CountSpin is above 1. With a count of 2, a True result from
    ''' ValidateLookUpEdit shows a warning and cancels the event. With a count of 1, the lookup is
    ''' not checked.
    ''' </summary>
    Private Sub CheckSingleSelection(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            If CountSpin.EditValue > 1 Then
                If GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) = True Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143545127), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Setting Cancel stops the event being handled from completing.
                    e.Cancel = True
                End If
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' This has the same rule as CheckSingleSelection but shows a different message. Any exception,
    ''' such as a non-numeric CountSpin value, is swallowed, and e.Cancel stays unchanged.
    ''' </summary>
    Private Sub CheckSingleSelectionDetail(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            If CountSpin.EditValue > 1 Then
                If GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) = True Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143545278), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Cancel = True
                End If
            End If
        Catch

        End Try

    End Sub


    ''' <summary>
    ''' This has the same logic and message as CheckSingleSelectionDetail.
    ''' </summary>
    Private Sub CheckSingleSelectionStrict(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Try
            If CountSpin.EditValue > 1 Then
                If GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) = True Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143545278), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Cancel = True
                End If
            End If
        Catch

        End Try

    End Sub


    Private Sub HandleInvalidValueFirst(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        ' Ignore makes the editor discard the invalid entry instead of raising or displaying an
        ' error.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
    End Sub

    ''' <summary>
    ''' This has the same effect as HandleInvalidValueFirst.
    ''' </summary>
    Private Sub HandleInvalidValueSecond(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
    End Sub


    Private Sub InitializeLookupGrid(sender As Object, e As EventArgs)
        Try
            ' The Tag string is assembled from fixed fragments, DataAccess.DefaultBackgroundPath
            ' repeated six times, and one FormatLabelText result. Tag then serves as the data
            ' source text for the binding below.
            ItemSearchLookUp.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144214641) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)

            ' If building the text or binding fails, the exception is swallowed and the lookup
            ' stays unbound.
            GridHelper.BindSearchLookUpFromDatabase(ItemSearchLookUp, ItemSearchLookUp.Properties.View, ItemSearchLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144213896), True, True)
            ' The auto filter row is turned on only after binding, so it applies to the bound
            ' view.
            ItemSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each OpenChildForm handler opens a TextEntryForm for one editor on this form. AddOwnedForm
    ''' ties the child's lifetime and z-order to this form, and Show keeps the child modeless so
    ''' this form stays usable.
    ''' </summary>
    Private Sub OpenChildForm1(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293231), Memo7, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub

    Private Sub OpenChildForm2(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293231), Memo51, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub

    Private Sub OpenChildForm3(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293231), CommentMemo, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub

    Private Sub OpenChildForm4(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293231), TextBox5, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub

    Private Sub OpenChildForm5(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293231), TextBox46, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub

    Private Sub OpenChildForm6(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293231), FilterText, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub
    Private Sub OpenChildForm7(sender As Object, e As EventArgs)
        Try
            ' OpenChildForm7 through OpenChildForm10 pass a different first argument from the
            ' other child-form handlers.
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293204), DetailMemo, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub
    Private Sub OpenChildForm8(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293204), TextBox41, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub
    Private Sub OpenChildForm9(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293204), SearchText, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub
    Private Sub OpenChildForm10(sender As Object, e As EventArgs)
        Try
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293204), TextBox3, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub

    Private Sub OpenChildForm11(sender As Object, e As EventArgs)
        Try
            ' This works the same way as OpenChildForm1 but targets TextBox44.
            Dim entryForm = New TextEntryForm(CallerVerifier.GetString2(-1144293231), TextBox44, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch

        End Try
    End Sub


    Private Sub HandleInvalidValueThird(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        ' This has the same effect as HandleInvalidValueFirst.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
    End Sub

    Private Sub RefreshSummaryOnChange(sender As Object, e As EventArgs)
        AddAmounts()
    End Sub

#End Region

    ''' <summary>
    ''' As an Async Sub, this cannot be awaited by its caller, so every exception is handled inside.
    ''' The wait form stays up until the Finally block closes it.
    ''' </summary>
    Private Async Sub StartLoadAsync(firstId As Integer, secondId As Integer)
        ' The same flag holds the result of each load in turn.
        Dim isLoaded As Boolean
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FirstCheck.Checked Then
                StatusPanel.Text = CallerVerifier.GetString2(-1143593902)
                ' The form is repainted before each await so the new status text is visible while
                ' the load runs.
                Me.Refresh()
                isLoaded = Await DataImporter.RunFormWithOptionsAsync(Me, False, firstId, False, False, Nothing, Nothing, True, Nothing, 2, Nothing, False, False, 0)
                ' The number label is filled only when the load reports success. The scalar query
                ' is built from fixed fragments, a qualified path and the id.
                If isLoaded Then FirstNumberLabel.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144346273) & CStr(firstId))
                ' The second load is nested inside FirstCheck, so it runs only when both boxes are
                ' checked.
                If SecondCheck.Checked Then
                    StatusPanel.Text = CallerVerifier.GetString2(-1143593499)
                    Me.Refresh()
                    isLoaded = Await DataImporter.RunFormWithOptionsAsync(Me, False, secondId, False, False, Nothing, Nothing, True, Nothing, 2, Nothing, False, False, 0)
                    If isLoaded Then SecondNumberLabel.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144346273) & CStr(secondId))
                End If
                Me.Refresh()
            End If
            ' The print phase is checked separately from FirstCheck, so it can run even when the
            ' load phase was skipped.
            If PrintCheck.Checked Then
                StatusPanel.ForeColor = Color.Red
                ' The first id is printed only when ValidateSearchLookUpEdit returns False for the
                ' item lookup.
                If Not GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                    StatusPanel.Text = CallerVerifier.GetString2(-1143593546)
                    ReportContext.PrintJobRunner.RunPrintJob(Me, firstId, False, False, True, Decimal.Zero, Decimal.Zero, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                    FirstStatusImage.Image = ImageResources.GetBitmap1113()
                    Me.Refresh()
                End If
                ' The second print depends only on SecondCheck, not on whether the first print
                ' ran.
                If SecondCheck.Checked Then
                    StatusPanel.Text = CallerVerifier.GetString2(-1143593649)
                    ReportContext.PrintJobRunner.RunPrintJob(Me, secondId, False, False, True, Decimal.Zero, Decimal.Zero, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                    SecondStatusImage.Image = ImageResources.GetBitmap1113()
                    Me.Refresh()
                End If
            End If
        Catch ex As Exception
            ' Errors from any load or print are reported once, and the remaining steps are
            ' skipped.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144346048) & ex.Message.ToString, 10000)
        Finally
            ' The Finally block always resets the status colour and text and closes the wait form,
            ' even after an error.
            StatusPanel.ForeColor = Color.Black
            StatusPanel.Text = CallerVerifier.GetString2(-1144346018)
            Me.Refresh()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
