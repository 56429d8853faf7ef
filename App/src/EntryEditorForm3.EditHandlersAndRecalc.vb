' Handles the editor form's button, shortcut and edit events: opening owned child windows,
' selecting text on entry, tinting paired edits, and recomputing line amounts. Child windows
' follow one pattern: a new window is built only when FormLauncher.ActivateOwnedForm returns False
' for a key, then attached with AddOwnedForm before Show. Recalculation runs as a chain. A
' lookup-pair change calls ComputeLookupKey, which queries a decimal into a factor edit and then
' calls RecalculateTotal2 to sum four quantity-times-factor products. Every step of that chain is
' gated by _detailsVisible and reads shared form state: _rowIndex, _activeLineNumber, _activeEdit
' and _runningTotal.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditorForm3
    Inherits XtraForm

    ''' <summary>
    ''' The owner id passed to GridDataForm2 as a string comes from OwnerLookUp, with -1 given to
    ''' DataAccess2.ToIntOrDefault as the fallback. LookUpEdit05 is refreshed only after the new
    ''' window is shown, and not when the key check finds an existing one. Any exception is dropped
    ''' without a message.
    ''' </summary>
    Private Sub OpenFirstDetailForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144672727)) Then
                Dim AliszRechnungId As Integer = DataAccess2.ToIntOrDefault(OwnerLookUp.EditValue, -1)
                Dim frm As New GridDataForm2(CallerVerifier.GetString2(-1144124964), TranslationModule.Translate(CallerVerifier.GetString2(-1143385801)), CStr(AliszRechnungId), True, True, True, Nothing, Nothing, True)
                AddOwnedForm(frm)
                frm.Show()
                GridHelper.RefreshLookUpValue(LookUpEdit05)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenFirstDetailForm, but the id comes from UnitLookUp, the window is
    ''' RecordListForm16, and no lookup is refreshed afterwards.
    ''' </summary>
    Private Sub OpenSecondDetailForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144863676)) Then
                Dim AliszRechnungId As Integer = DataAccess2.ToIntOrDefault(UnitLookUp.EditValue, -1)
                Dim frm As New RecordListForm16(CallerVerifier.GetString2(-1144124964), TranslationModule.Translate(CallerVerifier.GetString2(-1144863709)), CStr(AliszRechnungId), True, True, True, Nothing, Nothing, True)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gives the calling search edit to a new ConfigurationEditForm. There is no ActivateOwnedForm
    ''' check here, so each call creates and shows another instance.
    ''' </summary>
    Private Sub ShowLookUpForm(AramaYapilanAdres As SearchLookUpEdit)
        Dim adres As New ConfigurationEditForm(True, 0, True, AramaYapilanAdres, False, False)
        AddOwnedForm(adres)
        adres.Show()
    End Sub

    ''' <summary>
    ''' Unlike ShowLookUpForm, this passes ProcessingState.PrimaryRecord.Id and no search edit. If
    ''' PrimaryRecord is Nothing, the exception is caught and nothing opens.
    ''' </summary>
    Private Sub OpenBlankForm()
        Try
            Dim adres As New ConfigurationEditForm(False, ProcessingState.PrimaryRecord.Id, False, Nothing, False, False)
            AddOwnedForm(adres)
            adres.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When ProductSearch passes GridHelper.ValidateSearchLookUpEdit, its EditValue is converted
    ''' with CInt and opened in the lookup search grid. Otherwise the call falls back to
    ''' ShowLookUpForm for the same edit.
    ''' </summary>
    Private Sub OpenFirstSelectedRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(ProductSearch.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ProductSearch, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                ShowLookUpForm(ProductSearch)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same branch as OpenFirstSelectedRecord, applied to SupplierSearch.
    ''' </summary>
    Private Sub OpenSecondSelectedRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(SupplierSearch.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SupplierSearch, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                ShowLookUpForm(SupplierSearch)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same branch as OpenFirstSelectedRecord, applied to WarehouseSearch.
    ''' </summary>
    Private Sub OpenThirdSelectedRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(WarehouseSearch.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, WarehouseSearch, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                ShowLookUpForm(WarehouseSearch)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F6, F7 and F8 call the toolbar handlers with Nothing for sender and args, so those handlers
    ''' must not read either. Alt+Shift+F10 re-captions ToolbarButton09 and sets _captionEdited,
    ''' which ShowRecordInfo later passes to PrintReportAsync.
    ''' </summary>
    Private Sub HandleKeyShortcuts(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F6 Then SaveAndReloadItem_ItemClick(Nothing, Nothing)
            If e.KeyCode = Keys.F7 Then PostRecordItemClick(Nothing, Nothing)
            If e.KeyCode = Keys.F8 Then OnRefreshItemClick(Nothing, Nothing)
            ' The three conditions are joined with the non-short-circuit And. Plain F10, or F10
            ' with only one modifier, does nothing.
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                ToolbarButton09.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143385838))
                _captionEdited = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Acts only for a positive _recordId, so a new or negative record id is ignored silently. The
    ''' flag set by the Alt+Shift+F10 shortcut is forwarded as the third argument.
    ''' </summary>
    Private Sub ShowRecordInfo(sender As Object, e As ItemClickEventArgs)
        Try
            If _recordId > 0 Then DataSetLoader.PrintReportAsync(Me, _recordId, _captionEdited, True, True, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ShowLookUpForFirstEdit(sender As Object, e As EventArgs)
        ShowLookUpForm(ProductSearch)
    End Sub

    Private Sub ShowLookUpForSecondEdit(sender As Object, e As EventArgs)
        ShowLookUpForm(SupplierSearch)
    End Sub

    Private Sub ShowLookUpForThirdEdit(sender As Object, e As EventArgs)
        ShowLookUpForm(WarehouseSearch)
    End Sub

    ''' <summary>
    ''' These five wrappers forward to toolbar item handlers with Nothing arguments, so those
    ''' handlers must work without a sender or ItemClickEventArgs.
    ''' </summary>
    Private Sub ActivateFirstItem(sender As Object, e As EventArgs)
        OnShowDetailsItemClick(Nothing, Nothing)
    End Sub

    Private Sub ActivateSecondItem(sender As Object, e As EventArgs)
        OnShowHistoryItemClick(Nothing, Nothing)
    End Sub

    Private Sub ActivateThirdItem(sender As Object, e As EventArgs)
        OnShowNotesItemClick(Nothing, Nothing)
    End Sub

    Private Sub ActivateFourthItem(sender As Object, e As EventArgs)
        OnShowAttachmentsItemClick(Nothing, Nothing)
    End Sub

    Private Sub ActivateFifthItem(sender As Object, e As EventArgs)
        OnShowLinksItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens MainForm8 only when ItemLookup holds a valid selection and the key check reports no
    ''' existing window. The Finally block resets the cursor to Arrow on every path, including an
    ''' exception or a run that opens nothing.
    ''' </summary>
    Private Sub OpenDocumentEditor(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143412743)) Then
                    Dim frm As New MainForm8(False, 0, CallerVerifier.GetString2(-1144101327), CInt(ItemLookup.EditValue), Nothing, Nothing, String.Empty)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            End If
        Catch ex As Exception
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Each edit pair below has two handlers making the identical call, so either handler can be
    ''' wired to a different event of the same control.
    ''' </summary>
    Private Sub RefreshByFirstPair(sender As Object, e As EventArgs)
        HighlightRequiredEdit(TextEdit33, TextEdit32)
    End Sub

    Private Sub RefreshByFirstPairAgain(sender As Object, e As EventArgs)
        HighlightRequiredEdit(TextEdit33, TextEdit32)
    End Sub

    Private Sub RefreshBySecondPair(sender As Object, e As EventArgs)
        HighlightRequiredEdit(CodeEdit, NoteEdit)
    End Sub

    Private Sub RefreshBySecondPairAgain(sender As Object, e As EventArgs)
        HighlightRequiredEdit(CodeEdit, NoteEdit)
    End Sub

    Private Sub RefreshByThirdPairOnChange(sender As Object, e As EventArgs)
        HighlightRequiredEdit(ReferenceValueEdit, ReferenceEdit)
    End Sub

    Private Sub RefreshByThirdPairOnEdit(sender As Object, e As EventArgs)
        HighlightRequiredEdit(ReferenceValueEdit, ReferenceEdit)
    End Sub

    ''' <summary>
    ''' Tints edit red on Moccasin when its value equals 0 while requiredEdit has text, and black on
    ''' white otherwise. For example, a value of 0 with a remark "abc" is flagged, while a value of
    ''' 5 or an empty remark clears the flag. EditValue is compared late-bound, so a value that
    ''' cannot convert to a number throws and shows the message as a 10000 timed alert.
    ''' </summary>
    Private Sub HighlightRequiredEdit(edit As TextEdit, requiredEdit As TextEdit)
        Try
            If edit.EditValue = 0 And requiredEdit.Text.Length > 0 Then
                edit.ForeColor = Color.Red
                edit.BackColor = Color.Moccasin
            Else
                edit.ForeColor = Color.Black
                edit.BackColor = Color.White
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Pairs NoteTextEdit with RemarksMemo; both handlers make the same call.
    ''' </summary>
    Private Sub HighlightFromLookupFirst(sender As Object, e As EventArgs)
        HighlightRequiredEdit(NoteTextEdit, RemarksMemo)
    End Sub

    Private Sub HighlightFromLookupSecond(sender As Object, e As EventArgs)
        HighlightRequiredEdit(NoteTextEdit, RemarksMemo)
    End Sub

    ''' <summary>
    ''' Each SelectAll handler selects the whole content of one fixed edit and ignores sender, so a
    ''' handler must be wired to the control it names.
    ''' </summary>
    Private Sub SelectAllInFirstEdit(sender As Object, e As EventArgs)
        FirstLineEdit.SelectAll()
    End Sub

    ''' <summary>
    ''' Has no body; any event wired here has no effect.
    ''' </summary>
    Private Sub EmptyHandler(sender As Object, e As EventArgs)
    End Sub

    Private Sub SelectAllInEdit01(sender As Object, e As EventArgs)
        TextEdit27.SelectAll()
    End Sub

    Private Sub SelectAllInEdit02(sender As Object, e As EventArgs)
        TextEdit29.SelectAll()
    End Sub

    Private Sub SelectAllInEdit03(sender As Object, e As EventArgs)
        TextEdit25.SelectAll()
    End Sub

    Private Sub SelectAllInEdit04(sender As Object, e As EventArgs)
        TextEdit23.SelectAll()
    End Sub

    Private Sub SelectAllInEdit05(sender As Object, e As EventArgs)
        TextEdit21.SelectAll()
    End Sub

    Private Sub SelectAllInEdit06(sender As Object, e As EventArgs)
        TextEdit19.SelectAll()
    End Sub

    Private Sub SelectAllInEdit07(sender As Object, e As EventArgs)
        TextEdit17.SelectAll()
    End Sub

    Private Sub SelectAllInEdit08(sender As Object, e As EventArgs)
        TextEdit15.SelectAll()
    End Sub

    Private Sub SelectAllInEdit09(sender As Object, e As EventArgs)
        TextEdit13.SelectAll()
    End Sub

    Private Sub SelectAllInEdit10(sender As Object, e As EventArgs)
        NoteTextEdit.SelectAll()
    End Sub

    Private Sub SelectAllInEdit11(sender As Object, e As EventArgs)
        TextEdit33.SelectAll()
    End Sub

    Private Sub SelectAllInEdit12(sender As Object, e As EventArgs)
        CodeEdit.SelectAll()
    End Sub

    Private Sub SelectAllInEdit13(sender As Object, e As EventArgs)
        ReferenceValueEdit.SelectAll()
    End Sub

    Private Sub SelectAllInEdit14(sender As Object, e As EventArgs)
        NoteTextBox.SelectAll()
    End Sub

    Private Sub SelectAllInEdit15(sender As Object, e As EventArgs)
        TextEdit10.SelectAll()
    End Sub

    Private Sub SelectAllInEdit16(sender As Object, e As EventArgs)
        TextEdit06.SelectAll()
    End Sub

    Private Sub SelectAllInEdit17(sender As Object, e As EventArgs)
        TextEdit02.SelectAll()
    End Sub

    Private Sub SelectAllInEdit18(sender As Object, e As EventArgs)
        TextEdit11.SelectAll()
    End Sub

    Private Sub SelectAllInEdit19(sender As Object, e As EventArgs)
        TextEdit09.SelectAll()
    End Sub

    Private Sub SelectAllInEdit20(sender As Object, e As EventArgs)
        TextEdit05.SelectAll()
    End Sub

    Private Sub SelectAllInEdit21(sender As Object, e As EventArgs)
        ReferenceCodeTextBox.SelectAll()
    End Sub

    ''' <summary>
    ''' A zero _recordId gets an exclamation box and stops before any query. A nonzero id, including
    ''' a negative one, is appended to a query string, and the returned integer decides the outcome.
    ''' A result of 0 gives a timed alert; otherwise MainForm receives the id as a string.
    ''' </summary>
    Private Sub ShowCalculationResult(sender As Object, e As ItemClickEventArgs)
        Try
            If _recordId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143386073)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim resultId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388611) & CStr(_recordId), DataAccess.Connection, 30)
            If resultId = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143388164)), 10000)
            ElseIf Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then
                Dim frm As New MainForm(CStr(resultId), True)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same query as ShowCalculationResult but opens SigningForm under a different key.
    ''' This method has no Try block, so a query or constructor exception reaches the caller.
    ''' </summary>
    Private Sub ShowCalculationSummary(sender As Object, e As ItemClickEventArgs)
        If _recordId = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143386073)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim resultId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388611) & CStr(_recordId), DataAccess.Connection, 30)
            If resultId = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143388164)), 10000)
            ElseIf Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144054665)) Then
                Dim frm As New SigningForm(resultId)
                AddOwnedForm(frm)
                frm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both handlers recompute InputTextBox08 from the UnitLookUp and OwnerLookUp pair through
    ''' ComputeLookupKey. That edit is the factor multiplied by NoteTextBox in RecalculateTotal2.
    ''' </summary>
    Private Sub HighlightTotalsFirst(sender As Object, e As EventArgs)
        ComputeLookupKey(UnitLookUp, OwnerLookUp, InputTextBox08)
    End Sub

    Private Sub HighlightTotalsSecond(sender As Object, e As EventArgs)
        ComputeLookupKey(UnitLookUp, OwnerLookUp, InputTextBox08)
    End Sub

    ''' <summary>
    ''' These four guard on _detailsVisible before RecalculateTotal2, which checks it again itself.
    ''' </summary>
    Private Sub RecalculateOnChangeFirst(sender As Object, e As EventArgs)
        If _detailsVisible Then RecalculateTotal2()
    End Sub

    Private Sub RecalculateOnChangeSecond(sender As Object, e As EventArgs)
        If _detailsVisible Then RecalculateTotal2()
    End Sub

    Private Sub RecalculateOnChangeThird(sender As Object, e As EventArgs)
        If _detailsVisible Then RecalculateTotal2()
    End Sub

    Private Sub RecalculateOnChangeFourth(sender As Object, e As EventArgs)
        If _detailsVisible Then RecalculateTotal2()
    End Sub

    ''' <summary>
    ''' The pairs map to factor edits as follows. LookUpEdit06/05 feeds InputTextBox07, which is
    ''' multiplied by TextEdit10. LookUpEdit04/03 feeds InputTextBox06, multiplied by TextEdit06.
    ''' LookUpEdit02/01 feeds InputTextBox05, multiplied by TextEdit02.
    ''' </summary>
    Private Sub RecalcPairFirst(sender As Object, e As EventArgs)
        ComputeLookupKey(LookUpEdit06, LookUpEdit05, InputTextBox07)
    End Sub

    Private Sub RecalcPairFirstAgain(sender As Object, e As EventArgs)
        ComputeLookupKey(LookUpEdit06, LookUpEdit05, InputTextBox07)
    End Sub

    Private Sub RecalcPairSecond(sender As Object, e As EventArgs)
        ComputeLookupKey(LookUpEdit04, LookUpEdit03, InputTextBox06)
    End Sub

    Private Sub RecalcPairSecondAgain(sender As Object, e As EventArgs)
        ComputeLookupKey(LookUpEdit04, LookUpEdit03, InputTextBox06)
    End Sub

    Private Sub RecalcPairThird(sender As Object, e As EventArgs)
        ComputeLookupKey(LookUpEdit02, LookUpEdit01, InputTextBox05)
    End Sub

    Private Sub RecalcPairThirdAgain(sender As Object, e As EventArgs)
        ComputeLookupKey(LookUpEdit02, LookUpEdit01, InputTextBox05)
    End Sub

    ''' <summary>
    ''' Tied to FirstLineEdit.EditValueChanged by Handles, not by runtime wiring.
    ''' </summary>
    Private Sub RecalcRowFromFirstEdit(sender As Object, e As EventArgs) Handles FirstLineEdit.EditValueChanged
        RecalcRowFromEdit(FirstLineEdit)
    End Sub

    ''' <summary>
    ''' Only the edit whose Tag equals _activeLineNumber has any effect. It applies only while
    ''' LookUpEdit06 has no valid selection, since a valid pair sets the factor through
    ''' ComputeLookupKey instead. With a line value of 120 and NoteTextBox at 4, InputTextBox08
    ''' becomes 30. With NoteTextBox at 0 or below it stays 120, which avoids a division by zero.
    ''' RecalculateTotal2 is not called here.
    ''' </summary>
    Private Sub RecalcRowFromEdit(edit As TextEdit)
        Try
            If Not _detailsVisible Then Exit Sub
            If edit.Tag = _activeLineNumber Then
                If Not GridHelper.ValidateLookUpEdit(LookUpEdit06, String.Empty, False, False) Then
                    If NoteTextBox.EditValue > 0 Then
                        InputTextBox08.EditValue = edit.EditValue / NoteTextBox.EditValue
                    Else
                        InputTextBox08.EditValue = edit.EditValue
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143385357) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' RecalcRowFromEdit01 to RecalcRowFromEdit09 are bound by Handles to their TextEdit. Each
    ''' passes its own edit, so only the one tagged with the active line number changes the factor.
    ''' </summary>
    Private Sub RecalcRowFromEdit01(sender As Object, e As EventArgs) Handles TextEdit27.EditValueChanged
        RecalcRowFromEdit(TextEdit27)
    End Sub

    Private Sub RecalcRowFromEdit02(sender As Object, e As EventArgs) Handles TextEdit29.EditValueChanged
        RecalcRowFromEdit(TextEdit29)
    End Sub

    Private Sub RecalcRowFromEdit03(sender As Object, e As EventArgs) Handles TextEdit25.EditValueChanged
        RecalcRowFromEdit(TextEdit25)
    End Sub

    Private Sub RecalcRowFromEdit04(sender As Object, e As EventArgs) Handles TextEdit23.EditValueChanged
        RecalcRowFromEdit(TextEdit23)
    End Sub

    Private Sub RecalcRowFromEdit05(sender As Object, e As EventArgs) Handles TextEdit21.EditValueChanged
        RecalcRowFromEdit(TextEdit21)
    End Sub

    Private Sub RecalcRowFromEdit06(sender As Object, e As EventArgs) Handles TextEdit19.EditValueChanged
        RecalcRowFromEdit(TextEdit19)
    End Sub

    Private Sub RecalcRowFromEdit07(sender As Object, e As EventArgs) Handles TextEdit17.EditValueChanged
        RecalcRowFromEdit(TextEdit17)
    End Sub

    Private Sub RecalcRowFromEdit08(sender As Object, e As EventArgs) Handles TextEdit15.EditValueChanged
        RecalcRowFromEdit(TextEdit15)
    End Sub

    Private Sub RecalcRowFromEdit09(sender As Object, e As EventArgs) Handles TextEdit13.EditValueChanged
        RecalcRowFromEdit(TextEdit13)
    End Sub

    ''' <summary>
    ''' Exits without touching targetEdit when details are hidden, when no row is set (_rowIndex =
    ''' 0), or when either lookup fails validation. The Or operator evaluates both validations every
    ''' time. Otherwise it builds the query by joining fixed pieces with the row index and both
    ''' lookup values, stores it in the shared Query field, writes the decimal result into
    ''' targetEdit, and recomputes the total.
    ''' </summary>
    Private Sub ComputeLookupKey(firstLookUp As LookUpEdit, secondLookUp As LookUpEdit, targetEdit As TextEdit)
        Try
            If Not _detailsVisible Then Exit Sub
            If _rowIndex = 0 Then Exit Sub
            If Not GridHelper.ValidateLookUpEdit(firstLookUp, String.Empty, False, False) Or Not GridHelper.ValidateLookUpEdit(secondLookUp, String.Empty, False, False) Then Exit Sub
            Query = CallerVerifier.GetString2(-1143385399) & CStr(_rowIndex) & CallerVerifier.GetString2(-1143385462) & firstLookUp.EditValue & CallerVerifier.GetString2(-1143385455) & secondLookUp.EditValue & CallerVerifier.GetString2(-1144100262)
            targetEdit.EditValue = DataAccess.QueryDecimalOnConnection(Query, DataAccess.Connection)
            RecalculateTotal2()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143385499) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Needs _activeEdit to be set and _activeLineNumber to be nonzero. The total is
    ''' NoteTextBox×InputTextBox08 + TextEdit10×InputTextBox07 + TextEdit06×InputTextBox06 +
    ''' TextEdit02×InputTextBox05. For example, 2×30 + 1×5 + 0×8 + 3×1 gives 68, which is written to
    ''' both InputTextBox04 and _activeEdit.
    ''' </summary>
    Private Sub RecalculateTotal2()
        Try
            If Not _detailsVisible Then Exit Sub
            If _activeEdit Is Nothing Or _activeLineNumber = 0 Then Exit Sub
            ' Resets before the sum, so a failure while evaluating the products leaves
            ' _runningTotal at 0. In that case neither target edit is updated and the error
            ' appears as a timed alert.
            _runningTotal = 0
            _runningTotal = CDec(NoteTextBox.EditValue * InputTextBox08.EditValue + TextEdit10.EditValue * InputTextBox07.EditValue + TextEdit06.EditValue * InputTextBox06.EditValue + TextEdit02.EditValue * InputTextBox05.EditValue)
            InputTextBox04.EditValue = _runningTotal
            _activeEdit.EditValue = _runningTotal
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143385486) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SelectAllInEdit22(sender As Object, e As EventArgs)
        ReferenceTextBox.SelectAll()
    End Sub

    Private Sub SelectAllInEdit23(sender As Object, e As EventArgs)
        TextEdit08.SelectAll()
    End Sub

    Private Sub SelectAllInEdit24(sender As Object, e As EventArgs)
        TextEdit04.SelectAll()
    End Sub

    Private Sub SelectAllInEdit25(sender As Object, e As EventArgs)
        ExtraTextBox.SelectAll()
    End Sub

    ''' <summary>
    ''' SetMode runs only after PostingService.PostStockIn returns without throwing. If posting
    ''' throws, the mode is not reset and the exception is discarded silently.
    ''' </summary>
    Private Sub ReloadRecord(sender As Object, e As ItemClickEventArgs)
        Try
            PostingService.PostStockIn(_recordId, True, False)
            SetMode(_recordId)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An invalid ProductSearch selection gets a Hand-icon message box and stops. Otherwise
    ''' RecordPickerForm2 opens with the selected id, 1024 and 728, and 1 as its last argument.
    ''' </summary>
    Private Sub OpenFirstReport(sender As Object, e As EventArgs)
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143385524), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144264870)) Then
                Dim frm As New RecordPickerForm2(CInt(ProductSearch.EditValue), 1024, 728, String.Empty, True, True, True, Nothing, CallerVerifier.GetString2(-1144101327), 1)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143385587) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenFirstReport for SupplierSearch, with 2 as the last argument. All three report
    ''' openers check the same ActivateOwnedForm key, so the result of that check does not depend on
    ''' which opener ran.
    ''' </summary>
    Private Sub OpenSecondReport(sender As Object, e As EventArgs)
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143385524), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144264870)) Then
                Dim frm As New RecordPickerForm2(CInt(SupplierSearch.EditValue), 1024, 728, String.Empty, True, True, True, Nothing, CallerVerifier.GetString2(-1144101327), 2)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143385587) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenFirstReport for WarehouseSearch, with 3 as the last argument.
    ''' </summary>
    Private Sub OpenThirdReport(sender As Object, e As EventArgs)
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143385524), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144264870)) Then
                Dim frm As New RecordPickerForm2(CInt(WarehouseSearch.EditValue), 1024, 728, String.Empty, True, True, True, Nothing, CallerVerifier.GetString2(-1144101327), 3)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143385587) & ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
