' Reacts to focus moves in DetailGridView, feeds the focused detail row to the allocation form
' from ServiceRegistry, and hands the header fields and detail ids to FormLauncher.OpenReportList
' on save. When focus moves, the row being left is checked first, and then in Finally the new
' row's details, the totals and any open data viewer are refreshed. _isLoading turns off most
' handlers, and _isDirty is set on edits. _isNewRecord2 gates SaveRecord and OpenChildForm in
' opposite ways: saving needs a record that is no longer new, and the tree child opens only for a
' new one.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sign multiplier used in the balance check of OnFocusedRowChanged and in UpdateTotalForRow,
    ''' where it decides whether a row's value is added or subtracted.
    ''' </summary>
    Public DocumentSign As Short
    ''' <summary>
    ''' What TreeSelectionForm hands back when it saves: the category ids its user checked, with
    ''' ReplaceExisting set (and the root category in TextEdit1), before it calls
    ''' ProcessCategories. The code that applied them is not in the source, so ProcessCategories
    ''' does nothing here and that job stops at what the tree form itself does.
    ''' </summary>
    Public ReplaceExisting As Boolean
    Public CategoryIds As List(Of String)

    Public Sub ProcessCategories()
    End Sub

#Region "EVENTS"

    ''' <summary>
    ''' Validates the row that is losing focus (e.PrevFocusedRowHandle), not the newly focused one.
    ''' Focus has already moved, so the messages only warn and never keep the user on the row. Any
    ''' exception is swallowed without a message.
    ''' </summary>
    Private Sub OnFocusedRowChanged(
            ByVal sender As System.Object,
            ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs
        )
        Try
            ' Exit Sub inside Try still runs Finally, so CalculateTotals and the viewer reload
            ' happen during loading too. SelectRowDetails returns on its own _isLoading check.
            If _isLoading Then Exit Sub

            ' A Nothing or DBNull value here leaves the whole method, so the Code05 check below is
            ' skipped for that row as well.
            If Code04 = 1 Then
                If DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144113078))) Is Nothing Then Exit Sub
                If DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144113078))) Is DBNull.Value Then Exit Sub
                If AppHelper.ParseRoundedDecimal(DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144113078))), 8) = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142782545)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            If Code05 = 1 Then
                ' Any of these three empty cells skips the balance check. The third cell is the
                ' key used in the name and price queries below.
                If DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144126548))) Is Nothing Then Exit Sub
                If DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144126548))) Is DBNull.Value Then Exit Sub
                If DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144315611))) Is DBNull.Value Then Exit Sub

                Dim VrvsaVozilaNaziv As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225659) & DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1144100262))

                ' Reset for every check, so a value from an earlier row is never reused. For a new
                ' record, or when the key cell is DBNull, it stays 0.
                Amount12 = 0

                If _isNewRecord2 = False Then
                    If Not DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                        Amount12 = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142782300) & DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))).ToString & CallerVerifier.GetString2(-1144100262))
                    End If
                End If

                Dim VrvsaVozilaCena As Decimal = 0
                ' The per-region query is used when RegionLookUp2 validates, and the general query
                ' otherwise.
                If GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False) Then
                    VrvsaVozilaCena = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142773346) & DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1142773413) & RegionLookUp2.EditValue & CallerVerifier.GetString2(-1144100262))
                Else
                    VrvsaVozilaCena = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) & DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1144100262))
                End If

                Dim VrvsaVozilaKoef As Decimal = AppHelper.ParseRoundedDecimal(DetailGridView.GetRowCellValue(e.PrevFocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144126548))), 8)
                ' Worked example: price 2, column value 5, Amount12 2, DocumentSign -1 gives 2 -
                ' ((5 - 2) * -1 * -1) = -1, which is below 0, so the message appears. With
                ' DocumentSign 1 the same inputs give 2 + 3 = 5 and no message. Rounding to 3
                ' places away from zero turns -0.0004 into 0, which is silent, but -0.0005 into
                ' -0.001, which warns.
                If Math.Round(VrvsaVozilaCena - ((VrvsaVozilaKoef - Amount12) * DocumentSign * -1), 3, MidpointRounding.AwayFromZero) < 0 Then
                    If GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False) Then
                        ' Fills the region part of the message, and is left empty when no region
                        ' is chosen.
                        DataAccess.ControlTypeName = TranslationModule.Translate(CallerVerifier.GetString2(-1142782393)) & CallerVerifier.GetString2(-1144118488) & RegionLookUp2.Text
                    Else
                        DataAccess.ControlTypeName = String.Empty
                    End If
                    ' The arguments go to the translated format in this order: name, region text,
                    ' price, row value, and the unrounded difference as text.
                    XtraMessageBox.Show(
                        String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142782432)),
                        VrvsaVozilaNaziv,
                        DataAccess.ControlTypeName, VrvsaVozilaCena,
                        VrvsaVozilaKoef,
                        (VrvsaVozilaCena - ((VrvsaVozilaKoef - Amount12) * DocumentSign * -1)).ToString),
                        TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch
        Finally
            ' Runs after every path, including early exits and swallowed errors: details for the
            ' new row first, then totals, then the viewer reload.
            SelectRowDetails(e.FocusedRowHandle)
            CalculateTotals()
            If ServiceRegistry.GetDataViewerForm() IsNot Nothing Then ServiceRegistry.GetDataViewerForm().ReloadData()
        End Try
    End Sub

    ''' <summary>
    ''' Sets TextBox06 to TextBox04 minus (-1 * DocumentSign * row value). For example, 10,
    ''' DocumentSign 1 and 4 give 10 + 4 = 14. Group rows are skipped, and a missing allocation form
    ''' or any error changes nothing.
    ''' </summary>
    Private Sub UpdateTotalForRow(ByVal focusedrowhandlle As Integer)
        Try
            If _isLoading Then Exit Sub
            If ServiceRegistry.GetAllocationForm3() Is Nothing Then Exit Sub
            If DetailGridView.IsGroupRow(focusedrowhandlle) = False Then
                ServiceRegistry.GetAllocationForm3().TextBox06.EditValue = ServiceRegistry.GetAllocationForm3().TextBox04.EditValue - (-1 * DocumentSign * DetailGridView.GetRowCellValue(focusedrowhandlle, DetailGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A group row is resolved to a data row through GetDataRowHandleByGroupRowHandle, and that
    ''' data row's id and type are loaded into the allocation form. A plain data row only triggers
    ''' LoadEntry. Errors are swallowed.
    ''' </summary>
    Private Sub SelectRowDetails(ByVal focusedrowhandlle As Integer)
        Try
            If _isLoading Then Exit Sub
            If ServiceRegistry.GetAllocationForm3() Is Nothing Then Exit Sub
            If DetailGridView.IsGroupRow(focusedrowhandlle) Then
                Dim rowhandle As Integer = DetailGridView.GetDataRowHandleByGroupRowHandle(focusedrowhandlle)
                Dim columnVrvsaVozila As GridColumn = DetailGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
                Dim columnVrsta As GridColumn = DetailGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144745529))
                ' With no id, only TextBox11 is set and the method stops before Itm and TargetId
                ' are touched, so those keep their earlier values.
                If DetailGridView.GetRowCellValue(rowhandle, columnVrvsaVozila) Is DBNull.Value Then
                    ServiceRegistry.GetAllocationForm3().TextBox11.Text = CallerVerifier.GetString2(-1143014879)
                    Exit Sub
                End If
                ServiceRegistry.GetAllocationForm3().Itm = rowhandle
                ServiceRegistry.GetAllocationForm3().TargetId = CInt(DetailGridView.GetRowCellValue(rowhandle, columnVrvsaVozila))
                ServiceRegistry.GetAllocationForm3().TextBox11.Text = CStr(DetailGridView.GetRowCellValue(rowhandle, columnVrsta))
                ServiceRegistry.GetAllocationForm3().LoadEditors()
                ServiceRegistry.GetAllocationForm3().LoadBatchGrid()
                ServiceRegistry.GetAllocationForm3().TabControl01.SelectedTabPage = ServiceRegistry.GetAllocationForm3().TabPage03
            Else
                ServiceRegistry.GetAllocationForm3().LoadEntry()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The gates run in this order, and each stops the save with a warning: the record must not be
    ''' new, CodeTextEdit must not block, both lookups must validate, the category's boolean query
    ''' must return True, and its integer query must return a non-zero code.
    ''' </summary>
    Private Sub SaveRecord(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _isNewRecord2 = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142782178)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If CodeTextEdit.Text.Length > 0 And CodeTextEdit.Text <> CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142781831)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143903901)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If Not GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141968989)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim uso As Boolean = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1142781450) & CategoryLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
            If uso = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142781560)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim NoviKod As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142781681) & CategoryLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
            If NoviKod = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142781245)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The returned string is discarded. This query runs before the list is built, so it
            ' has already executed if a later step throws.
            DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142781322) & NoviKod.ToString & CallerVerifier.GetString2(-1144100262))
            ' Same 45-slot positional layout as in ExportAndClose, but some slots take other
            ' sources. Slot 0 gets NoviKod instead of CategoryLookUp2, slot 2 gets _selectedId
            ' instead of an empty string, and slots 11, 15, 29, 32, 35, 37 and 40 read different
            ' editors.
            Dim newlist As New List(Of String)
            newlist.Add(NoviKod.ToString)
            newlist.Add(IIf(GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False), ProductSearchLookUp.EditValue, String.Empty))
            newlist.Add(_selectedId.ToString)
            newlist.Add(PhoneTextEdit.EditValue)
            newlist.Add(EmailTextEdit3.EditValue)
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(LookupEditor01, String.Empty, False, False), LookupEditor01.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False), RegionLookUp.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False), StatusLookUp.EditValue, String.Empty))
            newlist.Add(EmailTextEdit.EditValue)
            newlist.Add(TextEditor01.EditValue)
            newlist.Add(MemoEditor01.EditValue)
            newlist.Add(DescriptionTextEdit.EditValue)
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False), CategoryLookUp.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False), RegionLookUp2.EditValue, String.Empty))
            newlist.Add(NoteTextEdit.EditValue)
            newlist.Add(ShortTextEdit.EditValue)
            newlist.Add(ColorTextEdit.EditValue)
            newlist.Add(BarcodeTextEdit.EditValue)
            newlist.Add(SkuTextEdit.EditValue)
            newlist.Add(ReferenceTextEdit.EditValue)
            newlist.Add(RemarksTextEdit.EditValue)
            newlist.Add(CodeTextEdit2.EditValue)
            newlist.Add(UnitPriceTextEdit.EditValue)
            newlist.Add(QuantityTextEdit2.EditValue)
            newlist.Add(DiscountTextEdit.EditValue)
            newlist.Add(TaxTextEdit.EditValue)
            newlist.Add(AmountTextEdit.EditValue)
            newlist.Add(EmailTextEdit2.EditValue)
            newlist.Add(ContactTextEdit.EditValue)
            newlist.Add(ClassTextEdit.EditValue)
            newlist.Add(LengthTextEdit.EditValue)
            newlist.Add(DepthTextEdit.EditValue)
            newlist.Add(WidthTextEdit.EditValue)
            newlist.Add(HeightTextEdit.EditValue)
            newlist.Add(WeightTextEdit.EditValue)
            newlist.Add(ItemIdTextEdit.EditValue)
            newlist.Add(CommentMemoEdit.EditValue)
            newlist.Add(OptionEdit.EditValue)
            newlist.Add(DueDateEdit.Text)
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(BillingLookUp, String.Empty, False, False), BillingLookUp.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(GroupLookUp, String.Empty, False, False), GroupLookUp.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(LookupEditor01, String.Empty, False, False), LookupEditor01.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(LookUp1, String.Empty, False, False), LookUp1.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(LookUp2, String.Empty, False, False), LookUp2.EditValue, String.Empty))
            newlist.Add(IIf(GridHelper.ValidateLookUpEdit(ProfileLookUp, String.Empty, False, False), ProfileLookUp.EditValue, String.Empty))

            ' Ids come from the data rows of DetailGridView, whereas ExportAndClose reads
            ' MainGridView.
            Dim Listaboza As New List(Of String)
            For I As Integer = 0 To DetailGridView.DataRowCount - 1
                Listaboza.Add(DetailGridView.GetRowCellValue(I, DetailGridView.Columns(CallerVerifier.GetString2(-1144101327))))
            Next
            ' Unlike ExportAndClose, this passes Me, the current id and True, and it does not
            ' close the form afterwards.
            FormLauncher.OpenReportList(Me, newlist, Listaboza, CStr(_selectedId), True, False, False, False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142781437) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the tree selection only for a record that is still new, and passes the validated
    ''' product and category ids as integers.
    ''' </summary>
    Private Sub OpenChildForm(
           ByVal sender As System.Object,
           ByVal e As DevExpress.XtraBars.ItemClickEventArgs
        )
        Try
            If _isNewRecord2 = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142781414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1141968989)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142781123)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The splash screen is closed in Finally, so an exception while building the child
            ' does not leave it on screen.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143565854)) = False Then
                Dim xf As TreeSelectionForm = New TreeSelectionForm(CInt(ProductSearchLookUp.EditValue), CInt(CategoryLookUp2.EditValue))
                ' Making the new form an owned form ties its lifetime and z-order to this one.
                Me.AddOwnedForm(xf)
                xf.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the record dirty even when no value changes. When RegionLookUp validates, rounding is
    ''' applied only if EmailTextEdit's text fails Decimal.TryParse under the current culture or
    ''' parses to 0, so "abc" or "0" triggers it and "12.5" does not. RecalculateAmounts runs only
    ''' in the other branch.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        If _isLoading Then Exit Sub
        Try
            _isDirty = True
            If GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then
                Dim emailValue As Decimal = 0
                If Not Decimal.TryParse(EmailTextEdit.Text, emailValue) OrElse emailValue = 0 Then ApplyRoundingToEdit(Nothing, Nothing)
                UpdateButtonEnabled(RegionLookUp, BrowseButton)
            Else
                BrowseButton.Enabled = False
                RecalculateAmounts()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The button is enabled only when the column value of the lookup's selected row parses to an
    ''' integer greater than 0. If reading it throws, the button keeps its previous state.
    ''' </summary>
    Private Sub UpdateButtonEnabled(
           ByVal lookUp As DevExpress.XtraEditors.LookUpEdit,
           ByVal button As DevExpress.XtraEditors.SimpleButton
        )
        Try
            If AppHelper.ParseIntOrZero(lookUp.GetColumnValue(CallerVerifier.GetString2(-1144027907))) > 0 Then
                button.Enabled = True
            Else
                button.Enabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The button state is updated before RecalculateAmounts, which runs whether or not the lookup
    ''' validates.
    ''' </summary>
    Private Sub OnLookUpChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles StatusLookUp.EditValueChanged
        _isDirty = True
        If GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
            UpdateButtonEnabled(StatusLookUp, ClearButton)
        Else
            ClearButton.Enabled = False
        End If
        RecalculateAmounts()
    End Sub

    Private Sub OnFieldChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        _isDirty = True
        RecalculateAmounts()
    End Sub

    Private Sub OnValueChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        _isDirty = True
        RecalculateAmounts()
    End Sub

    ''' <summary>
    ''' A DBNull or non-numeric EditValue makes CInt throw. The exception is swallowed, so nothing
    ''' opens and no message is shown. The same holds for OpenSecondaryRecord with NameTextEdit.
    ''' </summary>
    Private Sub OpenPrimaryRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FormLauncher.OpenGridDetail(Me, CInt(CodeTextEdit.EditValue), Nothing, String.Empty, Nothing, True, Nothing, False, False, True)
        Catch
        End Try
    End Sub

    Private Sub OpenSecondaryRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FormLauncher.OpenGridDetail(Me, CInt(NameTextEdit.EditValue), Nothing, String.Empty, Nothing, True, Nothing, False, False, True)
        Catch
        End Try
    End Sub

#End Region
End Class
