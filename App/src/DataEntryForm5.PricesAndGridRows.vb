' Keeps the form's price fields in step, links three lookups so that a choice in one narrows or
' fills the others, and handles the two editable grids, ItemsView and SummaryView, along with
' several report and editor windows. The four recalculation handlers and the three lookup handlers
' share the _isUpdating flag. Each one sets it before writing into other controls, so change
' events raised by those writes return early instead of recomputing or clearing what was just set.
' Every handler that edits values also sets _isDirty. Grid rows are saved only once the record has
' an id; while _currentId is 0, the save buttons save the whole record instead.
Imports System.IO

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm5
    Inherits XtraForm

    ''' <summary>
    ''' Handed to GridHelper.SaveModifiedGridRows together with the other master-grid lists when
    ''' ItemsView rows are saved.
    ''' </summary>
    Private MasterRecordCountValues As List(Of String)

    ''' <summary>
    ''' Re-entry guard. It is held while a handler writes into other controls, so handlers reached
    ''' through the change events of those writes stop at their guard.
    ''' </summary>
    Private _isUpdating As Boolean

    ''' <summary>
    ''' Derives the first sell price from SixthTextEdit and the percentage in SecondLookUp's column
    ''' named by ExportHelper.GetDatabaseProviderName. For example, 100 at 10 gives 100 + 100 * 10 /
    ''' 100 = 110.
    ''' </summary>
    Private Sub RecalculateSellPrice(ByVal sender As Object, ByVal e As EventArgs)
        ' Set before the guard, so even changes made while loading or updating mark the record as
        ' edited.
        _isDirty = True
        Try
            If _isLoading Or _isUpdating Then Exit Sub
            _isUpdating = True

            ' The texts become numbers through Visual Basic's late-bound arithmetic. The format
            ' string ends in the four zeros produced by PadLeft on an empty string. If a text is
            ' not numeric, the exception skips every later step, and the Finally block still runs.
            NameBox.Text = Convert.ToDecimal(SixthTextEdit.Text + (SixthTextEdit.Text * (SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName()) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, "0"c))
            If KeepMarginCheck.Checked = False Then
                ' Margin in percent of SixthTextEdit over SeventhTextEdit, for example (125 / 100
                ' - 1) * 100 = 25. If SeventhTextEdit is 0, the division gives infinity, which
                ' Convert.ToDecimal rejects, and NameBox keeps the value already written above.
                RemarkBox.Text = Convert.ToDecimal(((CDbl(SixthTextEdit.Text) / CDbl(SeventhTextEdit.Text)) - 1) * 100).ToString(CallerVerifier.GetString2(-1144198871))
            End If

            _isUpdating = False
            ' Reached only when both calculations succeed.
            IsPendingReload = True
        Catch
        Finally
            UpdateFirstStatusIcon() 'on exit
            ' Cleared again here because the early reset is skipped whenever an exception jumps to
            ' Catch.
            _isUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Same calculation as RecalculateSellPrice, for the second price pair: DateBox feeds
    ''' AmountBox, and the margin goes to NoteBox.
    ''' </summary>
    Private Sub RecalculateSecondarySellPrice(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        Try
            If _isLoading Or _isUpdating Then Exit Sub
            _isUpdating = True
            'sequence important

            AmountBox.Text = Convert.ToDecimal(DateBox.Text + (DateBox.Text * (SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName()) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, "0"c))

            If KeepMarginCheck.Checked = False Then
                ' The margin compares against SeventhTextEdit, the same divisor used by
                ' RecalculateSellPrice.
                NoteBox.Text = Convert.ToDecimal(((CDbl(DateBox.Text) / CDbl(SeventhTextEdit.Text)) - 1) * 100).ToString(CallerVerifier.GetString2(-1144198871))
            End If

            _isUpdating = False
            IsPendingReload = True
        Catch
        Finally
            UpdateSecondStatusIcon()
            _isUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Inverse of RecalculateSellPrice: the cost is worked back from the sell price in NameBox, for
    ''' example 110 / (1 + 10 / 100) = 100.
    ''' </summary>
    Private Sub RecalculateCostPrice(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        Try
            If _isLoading Or _isUpdating Then Exit Sub
            _isUpdating = True
            'sequence important
            SixthTextEdit.Text = Convert.ToDecimal(NameBox.Text / (1 + (SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName()) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, "0"c))

            If KeepMarginCheck.Checked = False Then
                ' Here the margin uses NameBox over CodeBox, not SixthTextEdit over
                ' SeventhTextEdit, for example (110 / 100 - 1) * 100 = 10.
                RemarkBox.Text = Convert.ToDecimal(((CDbl(NameBox.Text) / CDbl(CodeBox.Text)) - 1) * 100).ToString(CallerVerifier.GetString2(-1144198871))
            End If

            _isUpdating = False
            IsPendingReload = True
        Catch
        Finally
            ' The flag is cleared before UpdateFirstStatusIcon runs, the reverse of the order in
            ' RecalculateSellPrice.
            _isUpdating = False
            UpdateFirstStatusIcon()
        End Try
    End Sub

    ''' <summary>
    ''' Second-pair counterpart of RecalculateCostPrice: AmountBox is divided back into DateBox, and
    ''' the margin goes to NoteBox.
    ''' </summary>
    Private Sub RecalculateSecondaryCostPrice(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        Try
            If _isLoading Or _isUpdating Then Exit Sub
            _isUpdating = True
            'sequence important
            DateBox.Text = Convert.ToDecimal(AmountBox.Text / (1 + (SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName()) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, "0"c))

            If KeepMarginCheck.Checked = False Then
                NoteBox.Text = Convert.ToDecimal(((CDbl(AmountBox.Text) / CDbl(CodeBox.Text)) - 1) * 100).ToString(CallerVerifier.GetString2(-1144198871))
            End If

            _isUpdating = False
            IsPendingReload = True
        Catch
        Finally
            _isUpdating = False
            UpdateSecondStatusIcon()
            ' The only recalculation that also calls RecalculateTotals. It runs on success and on
            ' failure, after the guard is cleared.
            RecalculateTotals()
        End Try
    End Sub

    ''' <summary>
    ''' Opens RecordEditorForm4 focused on the current RegionLookUp value and passes the lookup
    ''' control itself to the form.
    ''' </summary>
    Private Sub OpenPrimaryEditor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' When FormLauncher.ActivateOwnedForm returns True, no new window is created.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144198853)) Then Exit Sub
            ' An empty or non-numeric selection becomes -1.
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(RegionLookUp.EditValue, -1)
            Dim editForm As RecordEditorForm4 = New RecordEditorForm4(CallerVerifier.GetString2(-1144101327), String.Empty, selectedId, True, True, True, RegionLookUp, Nothing)
            ' As an owned form, it is minimized and closed together with this form.
            AddOwnedForm(editForm)
            editForm.Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenPrimaryEditor, but it opens DataGridForm32 for OwnerLookUp with a
    ''' translated caption.
    ''' </summary>
    Private Sub OpenSecondaryEditor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144198909)) Then Exit Sub
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(OwnerLookUp.EditValue, -1)
            Dim gridForm As DataGridForm32 = New DataGridForm32(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144198417)), selectedId, True, True, True, OwnerLookUp, Nothing)
            AddOwnedForm(gridForm)
            gridForm.Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Top of the lookup cascade. Choosing a region rebinds the owner list to that region and
    ''' clears both dependent lookups. An invalid or empty region resets the owner and filter lists
    ''' to their unrestricted forms.
    ''' </summary>
    Private Sub ApplyPrimarySelection(ByVal sender As Object, ByVal e As EventArgs) Handles RegionLookUp.EditValueChanged
        _isDirty = True
        ' Placed outside the Try, so _isDirty is still set when the handler returns here.
        If _isLoading Or _isUpdating Then Exit Sub
        Try
            ' Raised before the dependent lookups are cleared, so their EditValueChanged handlers
            ' exit early and don't write back into RegionLookUp.
            _isUpdating = True
            If GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then
                ' The Tag holds the text that GridHelper.BindLookUpFromFile reads. The selected
                ' region value is concatenated into it between fixed pieces.
                OwnerLookUp.Tag = CallerVerifier.GetString2(-1144198436) & RegionLookUp.EditValue & CallerVerifier.GetString2(-1144198236) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144243930)
                GridHelper.BindLookUpFromFile(OwnerLookUp, OwnerLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144231946), False, 12)

                OwnerLookUp.EditValue = DBNull.Value
                FilterLookUp.EditValue = DBNull.Value
            Else
                OwnerLookUp.Tag = CallerVerifier.GetString2(-1144244136) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144243930)
                FilterLookUp.Tag = CallerVerifier.GetString2(-1144243465) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243279), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144243299)
                GridHelper.BindLookUpFromFile(OwnerLookUp, OwnerLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144231946), False, 12)
                GridHelper.BindLookUpFromFile(FilterLookUp, FilterLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144258319), False, 12)

                OwnerLookUp.EditValue = DBNull.Value
                FilterLookUp.EditValue = DBNull.Value
            End If
            _isUpdating = False
        Catch
        Finally
            _isUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Middle of the cascade. A valid owner restricts the filter list to that owner and fills
    ''' RegionLookUp from a scalar lookup on the owner. An invalid owner resets the filter list and
    ''' clears the region.
    ''' </summary>
    Private Sub ApplyDetailSelection(ByVal sender As Object, ByVal e As EventArgs) Handles OwnerLookUp.EditValueChanged
        _isDirty = True
        If _isLoading Or _isUpdating Then Exit Sub
        Try
            If GridHelper.ValidateLookUpEdit(OwnerLookUp, String.Empty, False, False) Then
                ' Set before RegionLookUp is assigned, so ApplyPrimarySelection returns at its
                ' guard and does not clear the owner just chosen.
                _isUpdating = True
                FilterLookUp.Tag = CallerVerifier.GetString2(-1144198221) & OwnerLookUp.EditValue & CallerVerifier.GetString2(-1144100262) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243279), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144243299)
                ' ExecuteScalarInt receives text with the owner value concatenated between two
                ' fixed pieces, and its integer result becomes the region.
                RegionLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144198026) & OwnerLookUp.EditValue & CallerVerifier.GetString2(-1144253922))
                GridHelper.BindLookUpFromFile(FilterLookUp, FilterLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144258319), False, 12)
                _isUpdating = False
            Else
                _isUpdating = True
                FilterLookUp.Tag = CallerVerifier.GetString2(-1144243465) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243279), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144243299)
                GridHelper.BindLookUpFromFile(FilterLookUp, FilterLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144258319), False, 12)
                RegionLookUp.EditValue = DBNull.Value
                _isUpdating = False
            End If
        Catch
        Finally
            _isUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Bottom of the cascade, working upward: a filter choice fills the owner and region from two
    ''' chained scalar lookups. It checks only _isLoading, so it also runs when the other handlers
    ''' change FilterLookUp.
    ''' </summary>
    Private Sub ApplySecondarySelection(ByVal sender As Object, ByVal e As EventArgs) Handles FilterLookUp.EditValueChanged
        _isDirty = True
        If _isLoading Then Exit Sub
        Try
            If GridHelper.ValidateLookUpEdit(FilterLookUp, String.Empty, False, False) Then
                _isUpdating = True
                ' The owner list is first reset to its unrestricted form, so the owner id looked
                ' up next is present in it.
                OwnerLookUp.Tag = CallerVerifier.GetString2(-1144244136) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144243930)
                GridHelper.BindLookUpFromFile(OwnerLookUp, OwnerLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144231946), False, 12)

                Dim ownerId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144198129) & FilterLookUp.EditValue & CallerVerifier.GetString2(-1144253922))
                ' The region is looked up from the owner id just found, with the same text pieces
                ' that ApplyDetailSelection uses.
                Dim regionId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144198026) + ownerId.ToString + CallerVerifier.GetString2(-1144253922))
                ' Both assignments happen under _isUpdating, so the other two handlers exit early
                ' and don't rebind or clear anything.
                OwnerLookUp.EditValue = ownerId
                RegionLookUp.EditValue = regionId

                _isUpdating = False
            Else
                ' Here _isUpdating is not set, so ApplyDetailSelection runs for this change.
                OwnerLookUp.EditValue = DBNull.Value
            End If
        Catch
        Finally
            _isUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenPrimaryEditor, but it opens LookupGridForm2 for FilterLookUp.
    ''' </summary>
    Private Sub OpenDetailEditor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144197682)) Then Exit Sub
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(FilterLookUp.EditValue, -1)
            Dim lookupForm As LookupGridForm2 = New LookupGridForm2(CallerVerifier.GetString2(-1144243279), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144197718)), selectedId, True, True, True, FilterLookUp, Nothing)
            AddOwnedForm(lookupForm)
            lookupForm.Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works only for a record that has an id. The preview title is translated text followed by
    ''' SecondTextEdit, and _currentId is inserted between two fixed pieces of the third argument.
    ''' </summary>
    Private Sub ShowRecordInfo(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then
            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144197729)) + SecondTextEdit.Text, CallerVerifier.GetString2(-1144197800) + _currentId.ToString + CallerVerifier.GetString2(-1144245696), False, False, False, False, True)
        End If
    End Sub

    Private Sub BrowseFileFolder(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The starting folder is read from DataAccess.SettingsKey, with a fixed default when
            ' no value is stored.
            TotalBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144197401), TotalBox.Text, False, CallerVerifier.GetString2(-1144197463), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144197486), CallerVerifier.GetString2(-1144055172)))
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144197486), Path.GetDirectoryName(TotalBox.Text))
            'pertahankan lokasi terakhir membuka file
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads the file named in TotalBox into PreviewPicture, or clears the picture when no file
    ''' exists at that path.
    ''' </summary>
    Private Sub PreviewImageFile(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        Dim previousImage As Image = PreviewPicture.Image
        If File.Exists(TotalBox.Text) Then
            PreviewPicture.Image = Image.FromFile(TotalBox.Text)
        Else
            PreviewPicture.Image = Nothing
        End If
        ' The old image is disposed only after the new one is assigned, so the control never holds
        ' a disposed image.
        If previousImage IsNot Nothing Then previousImage.Dispose()
    End Sub

    Private Sub AddPrimaryRow(ByVal sender As Object, ByVal e As EventArgs)
        ItemsView.AddNewRow()
    End Sub

    Private Sub DeletePrimaryRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The default button is the second one. Both No and Cancel leave the rows untouched;
            ' only Yes deletes.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(ItemsView, MasterRowLabels, _keyColumn)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key gives the same confirm-then-delete path as the button, without the Try.
    ''' </summary>
    Private Sub DeletePrimaryOnKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ItemsView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(ItemsView, MasterRowLabels, _keyColumn)
        End If
    End Sub

    ''' <summary>
    ''' Saves the focused ItemsView row. A record without an id is saved whole first, and this row
    ''' is not saved in that call.
    ''' </summary>
    Private Sub SavePrimaryRow(ByVal sender As Object, ByVal e As EventArgs)
        If _currentId = 0 Then
            SaveCurrentRecord(Nothing, Nothing)
            Exit Sub
        End If

        ' Commits the cell being edited. UpdateCurrentRow then raises ValidateRow and returns
        ' False when validation fails, so the save is skipped.
        ItemsView.CloseEditor()
        If ItemsView.UpdateCurrentRow Then
            SavePrimaryData(True)
        End If
    End Sub

    ''' <summary>
    ''' Writes the changed ItemsView rows through GridHelper.SaveModifiedGridRows with the master
    ''' key, command and column lists. Only after a successful save does it log the record's status
    ''' and, when asked, reload the grid.
    ''' </summary>
    Private Sub SavePrimaryData(ByVal refreshAfter As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, ItemsView, MasterKey, ListCommand, _keyColumn, MasterData, MasterColumnNames, MasterFieldNames, MasterRowLabels, MasterFieldList, MasterRecordCountValues, False) Then
                ExportHelper.LogItemStatus(_currentId)
                If refreshAfter Then
                    LoadMasterGrid()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub ValidatePrimaryRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles ItemsView.ValidateRow
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            ' Both columns must be filled before the row is accepted.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144126548), e, True)
        Catch
        End Try
    End Sub

    Private Sub HandlePrimaryInvalidRow(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles ItemsView.InvalidRowException
        ' NoAction suppresses the grid's own error message. The row still fails, so the editing
        ' stays on it.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' For SummaryView, one column is required.
    ''' </summary>
    Private Sub ValidateDetailRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles SummaryView.ValidateRow
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144246930), e, True)
        Catch
        End Try
    End Sub

    Private Sub HandleDetailInvalidRow(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles SummaryView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub AddDetailRow(ByVal sender As Object, ByVal e As EventArgs)
        SummaryView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Detail counterpart of SavePrimaryRow, with the same rule for a record without an id.
    ''' </summary>
    Private Sub SaveDetailRow(ByVal sender As Object, ByVal e As EventArgs)
        If _currentId = 0 Then
            SaveCurrentRecord(Nothing, Nothing)
            Exit Sub
        End If

        SummaryView.CloseEditor()
        If SummaryView.UpdateCurrentRow Then
            SaveDetailData(True)
        End If
    End Sub

    ''' <summary>
    ''' Same as SavePrimaryData but with the detail lists. It logs no status and optionally calls
    ''' LoadDetailGrid.
    ''' </summary>
    Private Sub SaveDetailData(ByVal refreshAfter As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, SummaryView, DetailKey, DetailCommand, _detailKeyColumn, DetailData, DetailColumnNames, DetailFieldNames, DetailRowLabels, DetailFieldList, RecordCountValues, False) Then
                If refreshAfter Then LoadDetailGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub DeleteDetailRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(SummaryView, DetailRowLabels, _detailKeyColumn)
        Catch
        End Try
    End Sub

    Private Sub DeleteDetailOnKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles SummaryView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(SummaryView, DetailRowLabels, _detailKeyColumn)
        End If
    End Sub

    ''' <summary>
    ''' When the editor opens on the one SearchLookUpEdit column, this builds its popup columns,
    ''' hides the first one, and sizes the popup to fit.
    ''' </summary>
    Private Sub ConfigureLookupEditor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144246930) AndAlso TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                ' If the popup view has no columns, this index throws, and the Catch leaves the
                ' editor as it was.
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a report only when ExportHelper.CollectIdChain returns a non-empty string for the
    ''' record. An unsaved record and an empty result both show the same warning.
    ''' </summary>
    Private Sub ShowRecordReport(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If _currentId > 0 Then
                ' The result is stored in the shared DataAccess.ControlTypeName and then passed on
                ' to the report window.
                DataAccess.ControlTypeName = ExportHelper.CollectIdChain(CallerVerifier.GetString2(-1144197126), _currentId)
                If DataAccess.ControlTypeName.Length > 0 Then
                    FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144197176)) + SecondTextEdit.Text, DataAccess.ControlTypeName)
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197269)) + SecondTextEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197269)) + SecondTextEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' For a saved record only, this opens one BalanceSummaryForm with the record id and
    ''' SecondTextEdit text.
    ''' </summary>
    Private Sub OpenHistoryForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144197338)) Then Exit Sub
                Dim historyForm As BalanceSummaryForm = New BalanceSummaryForm(_currentId, SecondTextEdit.Text)
                AddOwnedForm(historyForm)
                historyForm.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds text with _currentId between two fixed pieces, stores it in
    ''' DataAccess.ControlTypeName, and opens an HTML preview whose title is the translated template
    ''' with SecondTextEdit filled in as the first argument.
    ''' </summary>
    Private Sub ExportReport2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144197365) + _currentId.ToString + CallerVerifier.GetString2(-1144196908)
                FormLauncher.OpenHtmlPreview(Me, String.Empty, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144196977)), SecondTextEdit.Text), DataAccess.ControlTypeName)
            End If
        Catch
        End Try
    End Sub

End Class
