' Handles the editor form's bar-item clicks, panel-enter events, cancelable validation events and
' copy actions, all keyed on the form's _recordId field. Posting items call a PostingService
' method for the record, then SetMode with the same id, so the form's mode is reapplied only after
' a post returns. Lookup items append _recordId to a fixed query prefix and read one integer
' through DataAccess.QueryIntOnConnection. A zero result usually shows a translated timed alert; a
' non-zero result goes to a FormLauncher window. All but the four panel-enter handlers wrap their
' bodies in a Try with an empty Catch, so a failure simply ends the handler.
Imports DevExpress.Data.Filtering
Imports DevExpress.Images

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel

Partial Public NotInheritable Class EntryEditorForm3
    Inherits XtraForm

    ''' <summary>
    ''' Posts a credit note for the current record with flags True, False, then reapplies the form
    ''' mode for that record.
    ''' </summary>
    Private Sub OnFirstStatusItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            ' If this call throws, the empty Catch skips SetMode, so the form keeps the mode it
            ' had before the click.
            PostingService.PostCreditNote(_recordId, True, False)

            ' Runs only after the post has returned, so the mode is computed from the record's
            ' state after posting.
            SetMode(_recordId)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same post-then-SetMode sequence as OnFirstStatusItemClick, but calls PostAdjustmentDebit
    ''' with the same flag pair.
    ''' </summary>
    Private Sub OnSecondStatusItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            PostingService.PostAdjustmentDebit(_recordId, True, False)

            SetMode(_recordId)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same post-then-SetMode sequence, calling PostAdjustmentCredit with flags True, False.
    ''' </summary>
    Private Sub OnThirdStatusItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            PostingService.PostAdjustmentCredit(_recordId, True, False)

            SetMode(_recordId)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a linked id for the current record and opens it in a grid detail window, or shows
    ''' an alert when there is none.
    ''' </summary>
    Private Sub OnReportPrintItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            ' The query text is the decoded prefix followed by the record id, so record 42 yields
            ' the prefix with "42" appended; 30 is passed as the last argument of every lookup in
            ' this class.
            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388611) & _recordId, DataAccess.Connection, 30)

            ' Zero is the "nothing linked" case here, whether the query returns zero or nothing
            ' convertible to a non-zero integer.
            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143388164)), 10000)

            Else

                ' OpenGridDetail receives the linked id, not _recordId, with the same trailing
                ' flags False, False, True used by every OpenGridDetail call in this class.
                FormLauncher.OpenGridDetail(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a linked id and opens a lookup search grid for it, using the same final text
    ''' argument as OnExportItemClick and OnPrintItemClick.
    ''' </summary>
    Private Sub OnPreviewItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            ' Unlike most lookups here, the result is not checked for zero, so a zero id is passed
            ' straight to OpenLookUpSearchGrid.
            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388351) & _recordId, DataAccess.Connection, 30)

            FormLauncher.OpenLookUpSearchGrid(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OnPreviewItemClick with a different query prefix: no zero check, and the result
    ''' goes to OpenLookUpSearchGrid.
    ''' </summary>
    Private Sub OnExportItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388405) & _recordId, DataAccess.Connection, 30)

            FormLauncher.OpenLookUpSearchGrid(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Like OnPreviewItemClick, but a zero id shows a timed alert instead of opening the search
    ''' grid.
    ''' </summary>
    Private Sub OnPrintItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387907) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387969)), 10000)

            Else

                FormLauncher.OpenLookUpSearchGrid(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a linked id; zero shows an alert, and a non-zero id opens the grid export dialog
    ''' rather than a detail window.
    ''' </summary>
    Private Sub OnMailItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388074) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387670)), 10000)

            Else

                ' ShowGridExportDialog takes one argument fewer than OpenLookUpSearchGrid and has
                ' no trailing flags.
                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same zero-check pattern as OnReportPrintItemClick, with its own query prefix and alert text;
    ''' a non-zero id opens a grid detail window.
    ''' </summary>
    Private Sub OnSaveCopyItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387789) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387856)), 10000)

            Else

                FormLauncher.OpenGridDetail(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Zero-check pattern with its own prefix and alert; a non-zero id opens a grid detail window.
    ''' </summary>
    Private Sub OnEmailItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387497) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387605)), 10000)

            Else

                FormLauncher.OpenGridDetail(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Zero-check pattern; a non-zero id goes to the grid export dialog. OnShowHistoryItemClick
    ''' reuses this query prefix.
    ''' </summary>
    Private Sub OnFaxItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387256) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387326)), 10000)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Zero-check pattern ending in the grid export dialog. OnShowNotesItemClick reuses this query
    ''' prefix.
    ''' </summary>
    Private Sub OnArchiveItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386971) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387016)), 10000)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Zero-check pattern with its own prefix and alert; a non-zero id opens a grid detail window.
    ''' </summary>
    Private Sub OnRestoreItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386669) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386731)), 10000)

            Else

                FormLauncher.OpenGridDetail(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Zero-check pattern; a non-zero id opens a grid detail window with the same flags as the
    ''' other detail openers.
    ''' </summary>
    Private Sub OnDeleteItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386382) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386485)), 10000)

            Else

                FormLauncher.OpenGridDetail(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Zero-check pattern ending in the grid export dialog. OnShowAttachmentsItemClick reuses this
    ''' query prefix.
    ''' </summary>
    Private Sub OnPurgeItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386602) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386195)), 10000)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Zero-check pattern ending in the grid export dialog. OnShowLinksItemClick reuses this query
    ''' prefix.
    ''' </summary>
    Private Sub OnLockItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386354) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143385914)), 10000)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same query prefix as OnMailItemClick, so both resolve the same linked id. Here a
    ''' zero falls back to opening the record's own entity form instead of showing an alert.
    ''' </summary>
    Private Sub OnShowDetailsItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388074) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                ' The fallback passes _recordId, because no linked id exists in this branch.
                FormLauncher.OpenEntityForm(Me, _recordId)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shares its query with OnFaxItemClick; a zero opens the record's entity detail, and a
    ''' non-zero id opens the export dialog.
    ''' </summary>
    Private Sub OnShowHistoryItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387256) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                FormLauncher.OpenEntityDetail(Me, _recordId)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shares its query with OnArchiveItemClick; a zero opens the entity edit window for the
    ''' record, and a non-zero id opens the export dialog.
    ''' </summary>
    Private Sub OnShowNotesItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386971) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                FormLauncher.OpenEntityEdit(Me, _recordId)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shares its query with OnPurgeItemClick; a zero opens the entity list for the record, and a
    ''' non-zero id opens the export dialog.
    ''' </summary>
    Private Sub OnShowAttachmentsItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386602) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                FormLauncher.OpenEntityList(Me, _recordId)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shares its query with OnLockItemClick; a zero opens the entity report for the record, and a
    ''' non-zero id opens the export dialog.
    ''' </summary>
    Private Sub OnShowLinksItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            Dim linkedId As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386354) & _recordId, DataAccess.Connection, 30)

            If linkedId = 0 Then

                FormLauncher.OpenEntityReport(Me, _recordId)

            Else

                FormLauncher.ShowGridExportDialog(Me, linkedId, Nothing, String.Empty, Nothing, False, Nothing, Nothing)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entity audit window for _recordId directly, with no lookup and no zero check.
    ''' </summary>
    Private Sub OnOpenItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            FormLauncher.OpenEntityAudit(Me, _recordId)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Posts a bulk transfer for the record, then reapplies the form mode.
    ''' </summary>
    Private Sub OnApproveItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            ' The flags are True, True here and in OnRejectItemClick, unlike the True, False pair
            ' used by the three status items.
            PostingService.PostBulkTransfer(_recordId, True, True)

            SetMode(_recordId)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Posts the bulk-transfer reversal with the same flags as OnApproveItemClick, then calls
    ''' SetMode; a throw skips SetMode.
    ''' </summary>
    Private Sub OnRejectItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            PostingService.PostBulkTransferReverse(_recordId, True, True)

            SetMode(_recordId)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entity export window for _recordId with no lookup.
    ''' </summary>
    Private Sub OnCloseItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            FormLauncher.OpenEntityExport(Me, _recordId)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entity import window for _recordId with no lookup.
    ''' </summary>
    Private Sub OnReopenItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            FormLauncher.OpenEntityImport(Me, _recordId)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a dashboard whose first argument is a fixed prefix followed by the record id, or shows
    ''' an alert when there is no record.
    ''' </summary>
    Private Sub OnCopyLinkItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            ' A _recordId of 0 shows the alert; negative ids are not excluded and go on to the
            ' dashboard call.
            If _recordId = 0 Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386073)), 10000)

            Else

                ' VB's & turns the integer into text, so record 7 produces the prefix followed by
                ' "7".
                FormLauncher.OpenDashboard(Me, CallerVerifier.GetString2(-1143385614) & _recordId, CallerVerifier.GetString2(-1143385662), String.Empty)

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' When the filter box holds any text, opens a child grid for the id stored in the box's Tag,
    ''' not for the typed text.
    ''' </summary>
    Private Sub OnFilterTextChanged(sender As Object, e As EventArgs)
        Try

            If InputTextBox01.Text.Length > 0 Then
                ' CInt on an empty Tag gives 0, while a non-numeric Tag throws; the empty Catch
                ' then ends the handler without opening anything.
                FormLauncher.OpenGridEntityChild(Me, CInt(InputTextBox01.Tag), Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Starts the asynchronous report print for the current record, passing _captionEdited along
    ''' with the flags True, True, False.
    ''' </summary>
    Private Sub OnRefreshItemClick(sender As Object, e As ItemClickEventArgs)

        Try
            ' The > 0 test skips unsaved or unset records, so a zero or negative id never reaches
            ' PrintReportAsync.
            If _recordId > 0 Then DataSetLoader.PrintReportAsync(Me, _recordId, _captionEdited, True, True, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Prefills the unit and owner lookups from stored settings when the panel's text edit already
    ''' has content, then sets NoteTextBox to 1.0.
    ''' </summary>
    Private Sub OnFirstPanelEnter(sender As Object, e As EventArgs)

        If FirstPanelTextEdit.Text.Length > 0 Then
            ' Reading with an empty-string default and comparing against it leaves the lookup
            ' unchanged when the setting is missing or blank; the value is read a second time to
            ' assign it.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703), String.Empty) <> String.Empty Then
                UnitLookUp.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748), String.Empty) <> String.Empty Then
                OwnerLookUp.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748))
            End If
            ' Set whenever the text edit is non-empty, even if neither setting was found.
            NoteTextBox.EditValue = 1.0
        End If
    End Sub

    ''' <summary>
    ''' Same prefill as OnFirstPanelEnter, using the same two setting names but triggered by
    ''' TextEdit11 and writing to LookUpEdit06, LookUpEdit05 and TextEdit10.
    ''' </summary>
    Private Sub OnSecondPanelEnter(sender As Object, e As EventArgs)

        If TextEdit11.Text.Length > 0 Then
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703), String.Empty) <> String.Empty Then
                LookUpEdit06.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748), String.Empty) <> String.Empty Then
                LookUpEdit05.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748))
            End If
            TextEdit10.EditValue = 1.0
        End If
    End Sub

    ''' <summary>
    ''' Same prefill, triggered by TextEdit07 and writing to LookUpEdit04, LookUpEdit03 and
    ''' TextEdit06.
    ''' </summary>
    Private Sub OnThirdPanelEnter(sender As Object, e As EventArgs)

        If TextEdit07.Text.Length > 0 Then
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703), String.Empty) <> String.Empty Then
                LookUpEdit04.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748), String.Empty) <> String.Empty Then
                LookUpEdit03.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748))
            End If
            TextEdit06.EditValue = 1.0
        End If
    End Sub

    ''' <summary>
    ''' Same prefill, triggered by TextEdit03 and writing to LookUpEdit02 and TextEdit02.
    ''' </summary>
    Private Sub OnFourthPanelEnter(sender As Object, e As EventArgs)

        If TextEdit03.Text.Length > 0 Then
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703), String.Empty) <> String.Empty Then
                LookUpEdit02.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385703))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748), String.Empty) <> String.Empty Then
                ' In this handler the second setting goes to TextBox26 instead of a lookup edit.
                TextBox26.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143385748))
            End If
            TextEdit02.EditValue = 1.0
        End If
    End Sub

    ''' <summary>
    ''' Cancels the event unless SupplierEdit holds one of three accepted texts, showing a
    ''' translated error box first.
    ''' </summary>
    Private Sub OnFirstClosingGuard(sender As Object, e As CancelEventArgs)
        Try

            ' Or evaluates all three comparisons with no short-circuit; the comparison is exact
            ' and case-sensitive, so an empty editor is rejected unless one of the accepted texts
            ' is empty.
            If Not (SupplierEdit.Text = CallerVerifier.GetString2(-1144101506) Or SupplierEdit.Text = CallerVerifier.GetString2(-1144118448) Or SupplierEdit.Text = CallerVerifier.GetString2(-1144116718)) Then

                DevExpress.XtraEditors.XtraMessageBox.Show _
                                 (TranslationModule.Translate(CallerVerifier.GetString2(-1143373915)),
                                  TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                ' Setting Cancel keeps the event from completing, for example keeping focus on the
                ' editor when this handles validation.
                e.Cancel = True

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same guard as OnFirstClosingGuard, applied to SupplierContactEdit with the same three
    ''' accepted texts and message.
    ''' </summary>
    Private Sub OnSecondClosingGuard(sender As Object, e As CancelEventArgs)
        Try

            If Not (SupplierContactEdit.Text = CallerVerifier.GetString2(-1144101506) Or SupplierContactEdit.Text = CallerVerifier.GetString2(-1144118448) Or SupplierContactEdit.Text = CallerVerifier.GetString2(-1144116718)) Then

                DevExpress.XtraEditors.XtraMessageBox.Show _
                                 (TranslationModule.Translate(CallerVerifier.GetString2(-1143373915)),
                                  TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                e.Cancel = True

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same guard applied to AccountEdit.
    ''' </summary>
    Private Sub OnThirdClosingGuard(sender As Object, e As CancelEventArgs)
        Try

            If Not (AccountEdit.Text = CallerVerifier.GetString2(-1144101506) Or AccountEdit.Text = CallerVerifier.GetString2(-1144118448) Or AccountEdit.Text = CallerVerifier.GetString2(-1144116718)) Then

                DevExpress.XtraEditors.XtraMessageBox.Show _
                                 (TranslationModule.Translate(CallerVerifier.GetString2(-1143373915)),
                                  TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                e.Cancel = True

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same guard applied to RemarksEdit.
    ''' </summary>
    Private Sub OnFourthClosingGuard(sender As Object, e As CancelEventArgs)
        Try

            If Not (RemarksEdit.Text = CallerVerifier.GetString2(-1144101506) Or RemarksEdit.Text = CallerVerifier.GetString2(-1144118448) Or RemarksEdit.Text = CallerVerifier.GetString2(-1144116718)) Then

                DevExpress.XtraEditors.XtraMessageBox.Show _
                                 (TranslationModule.Translate(CallerVerifier.GetString2(-1143373915)),
                                  TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                e.Cancel = True

            End If

        Catch
        End Try

    End Sub

#Region "Copia"
    ''' <summary>
    ''' Copies the contents of InputTextBox02 to the clipboard and shows a translated notice for
    ''' 5000; an empty box does nothing.
    ''' </summary>
    Private Sub OnCopyTextClick(sender As Object, e As EventArgs)

        Try

            If InputTextBox02.Text.Length > 0 Then
                ' The length check matters because Clipboard.SetText throws on an empty string;
                ' any clipboard failure is swallowed by the Catch.
                System.Windows.Forms.Clipboard.SetText(InputTextBox02.Text)
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143385732)), 5000)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Copies the split button's current caption to the clipboard and shows the same notice as
    ''' OnCopyTextClick.
    ''' </summary>
    Private Sub OnCopyCaptionItemClick(sender As Object, e As ItemClickEventArgs)
        Try

            ' No length check here, so an empty caption makes SetText throw, and the Catch ends
            ' the handler before the notice is shown.
            System.Windows.Forms.Clipboard.SetText(BarSplitButtonItem6.Caption)
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143385732)), 5000)
        Catch
        End Try
    End Sub

#End Region

End Class
