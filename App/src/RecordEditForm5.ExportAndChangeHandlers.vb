' Code-behind handlers for a record-editing form: export the header fields plus one grid column to
' a report list, add grid lines by typed code or by comma-separated ids, look up a product by
' code, and track unsaved edits. Many of the change handlers only raise the shared _isDirty flag.
' The add, reload and code-entry handlers branch on _isNewRecord2. The two key-down handlers clear
' or keep their text box depending on the outcome. Most handlers catch their own exceptions and
' report them through a message box or a timed alert rather than letting them reach the form.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Newtonsoft.Json.Linq

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read only by the code-entry handler: when it is 0, a successful add by code stops after the
    ''' grid is updated and skips the row-edit and reload steps.
    ''' </summary>
    Public RecordType As Short
    ''' <summary>
    ''' Passed unchanged into ExportHelper.AddItemByCode each time a code is entered in the search
    ''' box.
    ''' </summary>
    Public IncludeExtra As Boolean

    Private Sub OpenSelectedRow(sender As Object, e As EventArgs)
        Try
            ' The focused row's value in one grid column must be non-null before it is converted
            ' with CInt and handed to the grid search launcher; any exception is swallowed and the
            ' user sees nothing.
            If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144506837))) IsNot DBNull.Value Then
                FormLauncher.OpenGridSearch(Me, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144506837)))), MainGrid, String.Empty, Nothing, False, Nothing,
                       MainGridView, Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Like the other one-line change handlers in this file, this only sets _isDirty to True;
    ''' nothing in this file sets it back to False.
    ''' </summary>
    Private Sub OnEditorChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub


    Private Sub OnValueEdited(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Refuses to export a record flagged as new, or one whose name or code box holds text other
    ''' than a fixed comparison string; each refusal shows a translated warning and returns before
    ''' any data is gathered.
    ''' </summary>
    Private Sub ExportAndClose(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try

            If _isNewRecord2 = True Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142777385)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' And is not short-circuiting, so both sides are always evaluated; with a non-empty
            ' Text this is simply a comparison against the fixed string.
            If NameTextEdit.Text.Length > 0 And NameTextEdit.Text <> CallerVerifier.GetString2(-1144099316) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142777542)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If CodeTextEdit.Text.Length > 0 And CodeTextEdit.Text <> CallerVerifier.GetString2(-1144099316) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142777199)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The entries are positional with no keys, so inserting, removing or reordering a line
            ' shifts every later value the report list receives.
            Dim mdata As New List(Of String)
            mdata.Add(CategoryLookUp2.EditValue)
            ' Each lookup is validated first; an invalid lookup contributes an empty string
            ' instead of its EditValue, so the position is still filled.
            mdata.Add(IIf(GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False), ProductSearchLookUp.EditValue, String.Empty))
            ' The third position is always an empty string.
            mdata.Add(String.Empty)
            mdata.Add(PhoneTextEdit.EditValue)
            mdata.Add(EmailTextEdit3.EditValue)
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(LookupEditor01, String.Empty, False, False), LookupEditor01.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False), RegionLookUp.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False), StatusLookUp.EditValue, String.Empty))
            mdata.Add(EmailTextEdit.EditValue)
            mdata.Add(TextEditor01.EditValue)
            mdata.Add(MemoEditor01.EditValue)
            mdata.Add(OptionEdit.EditValue)
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False), CategoryLookUp.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False), RegionLookUp2.EditValue, String.Empty))
            mdata.Add(NoteTextEdit.EditValue)
            mdata.Add(SizeTextEdit.EditValue)
            mdata.Add(ColorTextEdit.EditValue)
            mdata.Add(BarcodeTextEdit.EditValue)
            mdata.Add(SkuTextEdit.EditValue)
            mdata.Add(ReferenceTextEdit.EditValue)
            mdata.Add(RemarksTextEdit.EditValue)
            mdata.Add(CodeTextEdit2.EditValue)
            mdata.Add(UnitPriceTextEdit.EditValue)
            mdata.Add(QuantityTextEdit2.EditValue)
            mdata.Add(DiscountTextEdit.EditValue)
            mdata.Add(TaxTextEdit.EditValue)
            mdata.Add(AmountTextEdit.EditValue)
            mdata.Add(EmailTextEdit2.EditValue)
            mdata.Add(ContactTextEdit.EditValue)
            mdata.Add(WidthTextEdit.EditValue)
            mdata.Add(LengthTextEdit.EditValue)
            mdata.Add(DepthTextEdit.EditValue)
            mdata.Add(VolumeEdit.EditValue)
            mdata.Add(HeightTextEdit.EditValue)
            mdata.Add(WeightTextEdit.EditValue)
            mdata.Add(PackageTextEdit.EditValue)
            mdata.Add(CommentMemoEdit.EditValue)
            mdata.Add(OriginTextEdit.EditValue)
            ' The date goes in as the editor's displayed Text, so it follows the editor's display
            ' format rather than being a raw date value.
            mdata.Add(DueDateEdit.Text)
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(BillingLookUp, String.Empty, False, False), BillingLookUp.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(ShippingLookUp, String.Empty, False, False), ShippingLookUp.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(LookupEditor01, String.Empty, False, False), LookupEditor01.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(LookUp1, String.Empty, False, False), LookUp1.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(LookUp2, String.Empty, False, False), LookUp2.EditValue, String.Empty))
            mdata.Add(IIf(GridHelper.ValidateLookUpEdit(ProfileLookUp, String.Empty, False, False), ProfileLookUp.EditValue, String.Empty))

            Dim i As Integer
            Dim cels As New List(Of String)
            ' DataRowCount covers data rows only, and handles 0 through count-1 are read in view
            ' order, so the list follows the grid's current sorting and filtering.
            For i = 0 To Me.MainGridView.DataRowCount - 1
                cels.Add(Me.MainGridView.GetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144101327))))
            Next

            ' The form closes only after OpenReportList returns without an exception; any failure
            ' jumps to the Catch, and the form stays open.
            FormLauncher.OpenReportList(Nothing, mdata, cels, String.Empty, False, False, False, False, True)

            Close()


        Catch ex As Exception
            ' Failures are shown as a timed alert built from a fixed prefix plus the exception
            ' message, not as a modal box.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142778139) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The event arguments are not used by ExportAndClose, so passing Nothing is enough to reuse it
    ''' from a non-bar button.
    ''' </summary>
    Private Sub OnExportClicked(sender As Object, e As EventArgs)
        ExportAndClose(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Despite its name, this handler calls SubmitSelectedRows and nothing else.
    ''' </summary>
    Private Sub OnRefreshClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        SubmitSelectedRows()
    End Sub

    Private Sub OnAmountChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnDateValueChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnQuantityChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnStatusChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnCommentChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnCategoryChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnOwnerChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnRegionChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnTypeChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnLevelChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnGroupChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnReferenceChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnNoteChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnTagChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnUnitChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnSourceChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnTotalChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnCountChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnRateChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnWeightChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnHeightChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnWidthChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnLengthChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnPriceChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnDiscountChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnTaxChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnFeeChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Makes twelve text editors writable; nothing in this file sets them back to read-only.
    ''' </summary>
    Private Sub UnlockEditors(sender As Object, e As EventArgs)
        SizeTextEdit.Properties.ReadOnly = False
        ColorTextEdit.Properties.ReadOnly = False
        BarcodeTextEdit.Properties.ReadOnly = False
        SkuTextEdit.Properties.ReadOnly = False
        ReferenceTextEdit.Properties.ReadOnly = False
        RemarksTextEdit.Properties.ReadOnly = False
        EmailTextEdit2.Properties.ReadOnly = False
        ContactTextEdit.Properties.ReadOnly = False
        WidthTextEdit.Properties.ReadOnly = False
        LengthTextEdit.Properties.ReadOnly = False
        PackageTextEdit.Properties.ReadOnly = False
        OriginTextEdit.Properties.ReadOnly = False
    End Sub


    ''' <summary>
    ''' Runs only on Enter; the Finally block empties and refocuses the search box on every path,
    ''' including the early Exit Sub returns, so each code is entered fresh.
    ''' </summary>
    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs) Handles SearchTextEdit.KeyDown
        If e.KeyCode = Keys.Enter Then

            Try

                If SearchTextEdit.Text.Trim.Length = 0 Then Exit Sub

                ' Entry is refused with an error when a shared value equals a specific constant
                ' and the first code character matches a fixed string; both values come from
                ' elsewhere.
                If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144099316) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023683)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If


                ' Both ids default to 0 when their lookup fails validation, so AddItemByCode
                ' always receives an integer for each.
                Dim custid, bankid As Integer
                custid = 0
                If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) = True Then custid = CType(ProductSearchLookUp.EditValue, Integer)

                bankid = 0
                If GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) = True Then bankid = CType(CategoryLookUp2.EditValue, Integer)


                ' AddItemByCode returns True only when it reports success; the follow-up runs only
                ' then, and only when the first code character matches another fixed string.
                If ExportHelper.AddItemByCode(MainGrid, MainGridView, SearchTextEdit.Text, DocumentName, ResolveCaption(), False, True, True, custid, bankid, FormLauncher.LineCount, 2, IncludeExtra, CallerVerifier.GetString2(-1144315611), StartDateEdit.DateTime, _defaultAmount, Amount17, Number20, Number21, Flag32,
                               Number25, Text28, 0, String.Empty, CategoryCode, CByte(Number18), 0) Then
                    If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then
                        ' Same sequence as the reload handlers below: EditRow(-1), then either
                        ' OpenRowEditor for a new record or RunReportWithSplash for an existing
                        ' one, here also gated by RecordType.
                        EditRow(-1)

                        If RecordType <> 0 Then
                            If _isNewRecord2 = True Then
                                OpenRowEditor(-1)
                            Else
                                RunReportWithSplash()
                            End If
                        End If
                    End If
                End If


            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028824) + ex.Message.ToString, 10000)
            Finally

                SearchTextEdit.Text = String.Empty
                SearchTextEdit.Select()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Recalculates selected grid rows via CalculateRow; group rows are skipped by the IsGroupRow
    ''' test.
    ''' </summary>
    Private Sub SelectAllRows(sender As Object, e As EventArgs)
        Try
            For i As Integer = 0 To MainGridView.DataRowCount - 1
                ' Only rows whose column value is empty or equals 0 are recalculated. An exception
                ' stops the loop at that row and suppresses the alert without any message.
                Dim cellValue As Object = MainGridView.GetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)))
                If (AppHelper.IsNullOrEmptyValue(cellValue) OrElse cellValue = 0) And Not MainGridView.IsGroupRow(i) Then CalculateRow(i)
            Next
            ' The translated alert follows the loop whether or not any row was recalculated.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144010461)), 5000)
        Catch
        End Try
    End Sub

    Private Sub OnSelectAllClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        SelectAllRows(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Resolves a code typed in the filter box to an id through a scalar query and puts that id
    ''' into ProductSearchLookUp.
    ''' </summary>
    Private Sub LookupByCode(sender As Object, e As KeyEventArgs) Handles FilterTextEdit.KeyDown

        If e.KeyCode = Keys.Enter Then
            Try

                If FilterTextEdit.Text.Trim.Length = 0 Then Exit Sub

                ' The typed text goes through AppHelper.EscapeQuotes and is placed between two
                ' fixed fragments to build the query string.
                Dim sq As String = CallerVerifier.GetString2(-1142776886) + AppHelper.EscapeQuotes(FilterTextEdit.Text) + CallerVerifier.GetString2(-1144101318)

                Dim vagodikala As Integer = DataAccess2.ExecuteScalarInt(sq)

                ' A result of 0 is treated as no match: the error names the typed text and leaves
                ' it in the box for correction, while a match clears the box.
                If vagodikala = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143022310)) & FilterTextEdit.Text & CallerVerifier.GetString2(-1144031885), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ProductSearchLookUp.EditValue = vagodikala
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143022022)), 5000)
                    FilterTextEdit.Text = String.Empty
                End If
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub OnAddClicked(sender As Object, e As EventArgs)
        ' Adding is blocked while the record is flagged as new; the bar-item handler below applies
        ' the same check and the same message.
        If _isNewRecord2 = False Then OpenDetailForm() Else DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142776900)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Hand)
    End Sub

    Private Sub OnAddItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        If _isNewRecord2 = False Then OpenDetailForm() Else DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142776900)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Hand)

    End Sub

    ''' <summary>
    ''' Used as a refresh: for a new record it reopens the row editor; otherwise it reruns the
    ''' report, both after EditRow(-1).
    ''' </summary>
    Private Sub OnReloadRequested(sender As Object, e As EventArgs)
        EditRow(-1)

        If _isNewRecord2 = True Then
            OpenRowEditor(-1)
        Else
            RunReportWithSplash()
        End If
    End Sub

    Private Sub OnReloadItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        EditRow(-1)

        If _isNewRecord2 = True Then
            OpenRowEditor(-1)
        Else
            RunReportWithSplash()
        End If
    End Sub

    Private Sub OnGridEdited(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Appends one grid row per comma-separated id, all with the same amount asked for once through
    ''' an InputBox, then recalculates totals.
    ''' </summary>
    Public Sub ImportRowIds(idList As String)
        Try
            ' A Nothing argument throws on Length and is reported by the Catch box instead of this
            ' message.
            If idList.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144310963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            Dim index As Integer
            ' The InputBox is prefilled with a fixed string and placed at 300, 300.
            Dim amountText As String = InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142777083)), TranslationModule.Translate(CallerVerifier.GetString2(-1142776582)), CallerVerifier.GetString2(-1144101506), 300, 300)

            ' The amount must parse and round, to 8 places, to a value above zero; otherwise the
            ' import stops before any row is added.
            If Not AppHelper.ParseRoundedDecimal(amountText, 8) > 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142777858)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' For example "12,,15" becomes the ids 12 and 15, giving two AppendRow calls with the
            ' same amount.
            Dim ids() As String = idList.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim rowIds() As Integer = Array.ConvertAll(ids, Function(s) CInt(s))
            For index = 0 To rowIds.Length - 1
                ' Each row receives CDec of the raw text, not the value tested above. Empty ids
                ' are skipped, and every id is converted before the first row is appended, so a
                ' non-numeric id appends no rows.
                AppendRow(rowIds(index), CDec(amountText), -1D)
            Next

            ' Reached only when every AppendRow call completed, so an exception part-way leaves
            ' any rows already appended in place without recalculating totals.
            _isDirty = True
            CalculateTotals()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143023552) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Finally also runs after the early Exit Sub returns and after the Catch, so the
            ' focused row's details are refreshed on every path.
            SelectRowDetails(MainGridView.FocusedRowHandle)
        End Try
    End Sub

End Class
