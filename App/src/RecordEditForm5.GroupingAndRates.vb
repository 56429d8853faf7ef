' Drives the main grid of the record editor: row and cell colouring, blocking edits on some rows,
' grouping and expand/collapse commands, opening related forms and reports, and bulk recalculation
' of grid columns. The row style and ShowingEditor handlers use the same test, so a row whose
' "fsorfoid" cell is positive is both highlighted and read-only. Each of the three bulk routines
' checks a divisor first, then shows a wait form and walks the data rows between
' MainGrid.BeginUpdate and EndUpdate. For each row it computes a value from that row's cells and
' the header editors and writes it back with SetRowCellValue. The handlers share _selectedId,
' which gates the detail and edit forms, and _isDirty, which the value-change handlers set.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Returns the scalar looked up for the row's "fsorfoid" value, or an empty string when that
    ''' cell is null or non-numeric. Any exception also gives an empty string, for example the Item
    ''' access failing when GetDataRow returns Nothing.
    ''' </summary>
    Private Function GetRowLabel(ByVal row As Integer) As String

        Try
            ' _currentRow is a form-level field, so each call also replaces the row that other
            ' code reads from it.
            _currentRow = MainGridView.GetDataRow(row)

            If (Not _currentRow.Item("fsorfoid") Is DBNull.Value) Then
                If (IsNumeric(_currentRow.Item("fsorfoid"))) Then
                    Return DataAccess2.ExecuteScalarString("foglalas|" & _currentRow.Item("fsorfoid") & "")
                End If
            End If

            Return String.Empty

        Catch
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Priority is fixed by the ElseIf chain. If "fsorfoid" is non-null it decides alone, so a row
    ''' with "fsorfoid" = 0 and a "sallapot" value gets no colour at all. The "sallapot" and
    ''' "ebirtokoskod" colours apply only when "fsorfoid" is null.
    ''' </summary>
    Private Sub ApplyRowStyle(sender As Object, e As RowStyleEventArgs) Handles MainGridView.RowStyle
        Try
            Dim View As GridView = CType(sender, GridView)

            ' Negative handles are group rows and other non-data rows, which keep their default
            ' look.
            If (e.RowHandle >= 0) Then
                '//--------------foglalas kiemelés---------------------- 
                If (Not View.GetRowCellValue(e.RowHandle, View.Columns("fsorfoid")) Is DBNull.Value) Then
                    ' The cell is converted implicitly to Integer; a non-numeric value throws, and
                    ' the empty Catch leaves the row unstyled.
                    Dim fsorid As Integer = View.GetRowCellValue(e.RowHandle, View.Columns("fsorfoid"))
                    If (fsorid > 0) Then
                        ' Both gradient colours are read by name from DataAccess.SettingsKey, so
                        ' changing those stored settings recolours highlighted rows without a code
                        ' change.
                        e.Appearance.BackColor = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517670), CallerVerifier.GetString2(-1144517714))))
                        e.Appearance.BackColor2 = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517703), CallerVerifier.GetString2(-1144517747))))
                    End If
                    '//--------------allapot---------------------- 
                ElseIf (Not View.GetRowCellValue(e.RowHandle, View.Columns("sallapot")) Is DBNull.Value) Then
                    e.Appearance.BackColor = Color.FromName(Text29)
                    e.Appearance.BackColor2 = Color.FromName(Text30)
                ElseIf (Not View.GetRowCellValue(e.RowHandle, View.Columns("ebirtokoskod")) Is DBNull.Value) Then
                    e.Appearance.BackColor = Color.FromName(Text31)
                    e.Appearance.BackColor2 = Color.FromName(Text32)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' GroupIndex 0 makes this column the first grouping level. ExpandAllGroups then keeps every
    ''' data row visible after regrouping.
    ''' </summary>
    Private Sub GroupByKeyColumn(sender As Object, e As EventArgs)
        MainGridView.Columns(CallerVerifier.GetString2(-1144745529)).GroupIndex = 0
        MainGridView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' GroupIndex -1 removes this column from grouping. CollapseAllGroups then acts only on any
    ''' groups formed by other columns.
    ''' </summary>
    Private Sub UngroupKeyColumn(sender As Object, e As EventArgs)
        MainGridView.Columns(CallerVerifier.GetString2(-1144745529)).GroupIndex = -1
        MainGridView.CollapseAllGroups()
    End Sub

    Private Sub OnExpandGroupsClick(sender As Object, e As EventArgs)
        MainGridView.ExpandAllGroups()
    End Sub

    Private Sub OnCollapseGroupsClick(sender As Object, e As EventArgs)
        MainGridView.CollapseAllGroups()
    End Sub

    ''' <summary>
    ''' Forwards to OnExportClick with Nothing for sender and e, so that handler must not read
    ''' either argument; the other forwarding handlers below follow the same rule.
    ''' </summary>
    Private Sub OnSelectGroupBarClick(sender As Object, e As ItemClickEventArgs)
        OnExportClick(Nothing, Nothing)
    End Sub

    Private Sub OnGroupByKeyBarClick(sender As Object, e As ItemClickEventArgs)
        GroupByKeyColumn(Nothing, Nothing)
    End Sub

    Private Sub OnUngroupBarClick(sender As Object, e As ItemClickEventArgs)
        UngroupKeyColumn(Nothing, Nothing)
    End Sub

    Private Sub OnExpandAllBarClick(sender As Object, e As ItemClickEventArgs)
        MainGridView.ExpandAllGroups()
    End Sub

    Private Sub OnCollapseAllBarClick(sender As Object, e As ItemClickEventArgs)
        MainGridView.CollapseAllGroups()
    End Sub

    Private Sub OpenHelp(sender As Object, e As EventArgs)
        FormLauncher.OpenSelectedItemForm(CategoryLookUp2)
    End Sub

    Private Sub OnOpenHelpClick(sender As Object, e As EventArgs)
        OpenHelp(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Works only when the focused row is a group row. It collects that group's leaf row handles,
    ''' makes them the whole selection and then calls OnDeleteRows, which acts on that selection.
    ''' Otherwise it shows a warning, and any exception is swallowed.
    ''' </summary>
    Private Sub SelectGroupRows(sender As Object, e As EventArgs)
        Try
            Dim rowHandles As New List(Of Integer)
            If MainGridView.IsGroupRow(MainGridView.FocusedRowHandle) Then
                GridHelper.CollectLeafRowHandles(MainGridView, MainGridView.FocusedRowHandle, rowHandles, True)
                ' Clearing first ensures that rows selected outside the group are not passed on to
                ' OnDeleteRows.
                MainGridView.ClearSelection()
                For i As Integer = 0 To rowHandles.Count - 1
                    MainGridView.SelectRow(rowHandles(i))
                Next
                OnDeleteRows(Nothing, Nothing)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142778549)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A positive _selectedId is required. A new ItemEditorForm is created only when
    ''' ActivateOwnedForm returns False, and the Finally block closes the wait form on every path
    ''' through the Try.
    ''' </summary>
    Private Sub OnOpenDetailClick(sender As Object, e As ItemClickEventArgs)
        If _selectedId > 0 Then
            Try
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142051006)) Then
                    Dim form As New ItemEditorForm(_selectedId)
                    ' Making it an owned form ties it to this form, so it closes and minimizes
                    ' with this form.
                    AddOwnedForm(form)
                    form.Show()
                End If
            Catch
            Finally
                SplashScreenManager.CloseForm(False)
            End Try
        Else
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If
    End Sub

    Private Sub OnOpenRecordClick(sender As Object, e As ItemClickEventArgs)
        If _selectedId > 0 Then FormLauncher.ShowEditDialog(Me, 1, _selectedId, String.Empty, 0)
    End Sub

    ''' <summary>
    ''' Both assignments run after ShowExportDialog returns, and each calls GetBatchProcessForm2
    ''' again. An exception in either is swallowed, leaving whatever was already set.
    ''' </summary>
    Private Sub CopyEditorValues(sender As Object, e As ItemClickEventArgs)
        Try
            FormLauncher.ShowExportDialog(Me)
            ServiceRegistry.GetBatchProcessForm2().CategoryLookUp.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1142081496))
            ServiceRegistry.GetBatchProcessForm2().ItemSearchLookUp.EditValue = ProductSearchLookUp.EditValue
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Checking shows AppHost.DetailForm owned by this form and loads details for the focused row.
    ''' Unchecking closes the form returned by ServiceRegistry.GetAllocationForm3.
    ''' </summary>
    Private Sub OnToggleDetailViewClick(sender As Object, e As ItemClickEventArgs) Handles DetailViewCheckItem.ItemClick
        If DetailViewCheckItem.Checked Then
            CType(AppHost.AppHost.DetailForm, Form).Show(Me)
            SelectRowDetails(MainGridView.FocusedRowHandle)
        Else
            CType(ServiceRegistry.GetAllocationForm3(), Form).Close()
        End If
    End Sub

    ''' <summary>
    ''' Cancels the in-place editor on rows with a positive "fsorfoid", the same rows ApplyRowStyle
    ''' highlights. The late-bound "&gt; 0" throws on a non-numeric value, and the Catch then leaves
    ''' editing allowed.
    ''' </summary>
    Private Sub CancelLockedRowEdit(sender As Object, e As CancelEventArgs) Handles MainGridView.ShowingEditor
        Try
            Dim fsorfoidColumn As GridColumn = MainGridView.Columns.ColumnByFieldName("fsorfoid")
            If (Not MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, fsorfoidColumn) Is DBNull.Value) Then
                If (MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, fsorfoidColumn) > 0) Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' CBool maps Unchecked (0) to False, and both Checked (1) and Indeterminate (2) to True, so an
    ''' indeterminate box shows the column.
    ''' </summary>
    Private Sub ToggleColumnVisibility(sender As Object, e As EventArgs) Handles CheckEditor01.CheckStateChanged
        MainGridView.Columns(CallerVerifier.GetString2(-1144309511)).Visible = CBool(CheckEditor01.CheckState)
    End Sub

    ''' <summary>
    ''' CustomizationForm exists only after ShowCustomization has run, so the caption, opacity and
    ''' border must be set after that call.
    ''' </summary>
    Private Sub ToggleCustomizationForm(sender As Object, e As EventArgs) Handles CheckEditor02.CheckedChanged
        If CheckEditor02.Checked Then
            MainGridView.ShowCustomization()
            Dim custform As DevExpress.XtraGrid.Views.Grid.Customization.CustomizationForm = MainGridView.CustomizationForm
            custform.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142657305))
            custform.Opacity = 0.9
            custform.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Else
            MainGridView.HideCustomization()
        End If
    End Sub

    ''' <summary>
    ''' This handler and the other value-change handlers below only set _isDirty; they do no
    ''' validation or recalculation.
    ''' </summary>
    Private Sub OnValueEditChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnRateEditChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnAmountEditChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Only a zero _selectedId is rejected here, while the detail and open handlers above require a
    ''' positive id. The id is passed to RecordGridForm10 as a string.
    ''' </summary>
    Private Sub OnEditRecordClick(sender As Object, e As ItemClickEventArgs) Handles ToolbarButton07.ItemClick
        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144845767)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144850761)) Then
                Dim form As New RecordGridForm10(CallerVerifier.GetString2(-1142778622), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144850798)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CStr(_selectedId))
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub OnPercentEditChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Each data row gets round(rate × cell / SupplierTextEdit, RoundingDigits), where rate is
    ''' MainCalcEdit. For example, rate 10, cell 3 and supplier value 4 give 7.5. A zero supplier
    ''' value stops the routine with an alert before anything is written, which prevents division by
    ''' zero.
    ''' </summary>
    Private Sub ApplyRateToRows()
        Try
            Dim i As Integer
            Dim rate As Decimal = AppHelper.ParseDecimalWithSeparators(CStr(MainCalcEdit.EditValue))
            If AppHelper.ParseDecimalWithSeparators(CStr(SupplierTextEdit.EditValue)) = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142154941)), 10000)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            MainGrid.BeginUpdate()
            Dim value As Decimal
            ' Row handles 0 to DataRowCount - 1 are the data rows. Focus moves to each row as it
            ' is written and ends on the last one.
            For i = 0 To MainGridView.DataRowCount - 1
                If Not MainGridView.IsGroupRow(i) Then
                    MainGridView.FocusedRowHandle = i
                    ' The cell is parsed to 8 decimals, and SupplierTextEdit is parsed again for
                    ' every row.
                    value = Math.Round(rate * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144010416))), 8) / AppHelper.ParseDecimalWithSeparators(CStr(SupplierTextEdit.EditValue)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    MainGridView.SetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144122903)), value)
                End If
            Next
        Catch ex As Exception
            ' The wait form is closed before the alert so the alert is not covered. The Finally
            ' block then calls CloseForm again and ends the grid update, which repaints the grid
            ' once.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142778139) & ex.Message.ToString(), 10000)
        Finally
            MainGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OnApplyRateClick(sender As Object, e As EventArgs)
        ApplyRateToRows()
    End Sub

    ''' <summary>
    ''' The prompt suggests MainCalcEdit × 1.24 rounded to 2 places, so 100 suggests 124.00. Per
    ''' row, the routine first computes target × first cell / QuantityTextEdit3, then divides by (1
    ''' + second cell / 100). For example, target 124, cell 2 and quantity 4 give 62, and a second
    ''' cell of 24 gives 62 / 1.24 = 50. The result goes to the same column ApplyRateToRows writes.
    ''' </summary>
    Private Sub ApplyMarkupToRows()
        Try
            ' A zero quantity would be the divisor below, so the routine stops before prompting.
            If AppHelper.ParseDecimalWithSeparators(CStr(QuantityTextEdit3.EditValue)) = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142778127)), 10000)
                Exit Sub
            End If
            Dim i As Integer
            Dim value As Decimal = CDec(Math.Round(MainCalcEdit.EditValue * 1.24, 2, MidpointRounding.AwayFromZero))
            Dim input As String = InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142778286)), TranslationModule.Translate(CallerVerifier.GetString2(-1142778339)), CStr(AppHelper.ParseRoundedDecimalNoNull(value, 2)), 300, 300)
            ' A cancelled, empty or non-positive entry is rejected before any row changes.
            If Not (AppHelper.ParseRoundedDecimal(input, 8) > 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142777858)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim quantity As Decimal = AppHelper.ParseDecimalWithSeparators(CStr(QuantityTextEdit3.EditValue))
            Dim target As Decimal = AppHelper.ParseDecimalWithSeparators(input)
            MainGrid.BeginUpdate()
            For i = 0 To MainGridView.DataRowCount - 1
                If Not MainGridView.IsGroupRow(i) Then
                    MainGridView.FocusedRowHandle = i
                    value = Math.Round(target * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144113078))), 8) / quantity, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    value = Math.Round(AppHelper.ParseRoundedDecimal(value, FormLauncher.RoundingDigits) / (1 + AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    MainGridView.SetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144122903)), value)
                End If
            Next
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142778011) & ex.Message.ToString(), 10000)
        Finally
            MainGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Rescales a column in place by target / QuantityTextEdit3, with the prompt defaulting to the
    ''' current quantity. For example, quantity 4, target 6 and a cell of 2 give 3. The column it
    ''' reads is the one it writes, so running it twice compounds the factor, and the same column
    ''' also feeds ApplyMarkupToRows.
    ''' </summary>
    Private Sub ApplyAdjustmentToRows()
        Try
            If AppHelper.ParseDecimalWithSeparators(CStr(QuantityTextEdit3.EditValue)) = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142778127)), 10000)
                Exit Sub
            End If
            Dim i As Integer
            Dim value As Decimal
            Dim input As String
            Dim quantity, target As Decimal
            ' QuantityTextEdit3.EditValue is used late-bound here; a value Math.Round cannot take
            ' throws, and the Catch reports it.
            value = CDec(Math.Round(QuantityTextEdit3.EditValue, 2, MidpointRounding.AwayFromZero))
            input = InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142777999)), TranslationModule.Translate(CallerVerifier.GetString2(-1142778339)), CStr(AppHelper.ParseRoundedDecimalNoNull(value, 2)), 300, 300)
            If Not (AppHelper.ParseRoundedDecimal(input, 8) > 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142777858)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            quantity = AppHelper.ParseDecimalWithSeparators(CStr(QuantityTextEdit3.EditValue))
            target = AppHelper.ParseDecimalWithSeparators(input)
            MainGrid.BeginUpdate()
            For i = 0 To MainGridView.DataRowCount - 1
                If Not MainGridView.IsGroupRow(i) Then
                    MainGridView.FocusedRowHandle = i
                    value = Math.Round(target * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144113078))), 8) / quantity, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    MainGridView.SetRowCellValue(i, MainGridView.Columns(CallerVerifier.GetString2(-1144113078)), value)
                End If
            Next
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142778066) & ex.Message.ToString(), 10000)
        Finally
            MainGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when EmailTextEdit holds a positive value. It sets TextEditor01 to
    ''' QuantityTextEdit3 minus EmailTextEdit, so 10 and 3 give 7, then calls RecalculateAmounts.
    ''' Parse errors are swallowed, leaving TextEditor01 unchanged.
    ''' </summary>
    Private Sub CalculateDifference(sender As Object, e As EventArgs)
        Try
            If EmailTextEdit.EditValue > 0 Then
                TextEditor01.EditValue = Convert.ToDecimal(QuantityTextEdit3.Text) - Convert.ToDecimal(EmailTextEdit.Text)
                RecalculateAmounts()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The preview opens only when ProductSearchLookUp passes validation, and its first argument is
    ''' built from that lookup's EditValue.
    ''' </summary>
    Private Sub OnPrintClick(sender As Object, e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
            FormLauncher.ShowReportPreview2(Me, CallerVerifier.GetString2(-1144847867) & ProductSearchLookUp.EditValue.ToString() & "", CallerVerifier.GetString2(-1144847381), String.Empty)
        End If
    End Sub

    Private Sub OnShowReportClick(sender As Object, e As EventArgs)
        ShowReport(CallerVerifier.GetString2(-1144745669), CallerVerifier.GetString2(-1142778054))
    End Sub

    Private Sub OnShowSummaryClick2(sender As Object, e As EventArgs)
        ShowReport(CallerVerifier.GetString2(-1143957337), CallerVerifier.GetString2(-1142778105))
    End Sub

    ''' <summary>
    ''' Builds a query from the column name (used twice) and _selectedId and stores it in the shared
    ''' DataAccess.ControlTypeName. It then joins the returned column values into one string. An
    ''' empty result shows a message with the caption filled into its format; otherwise the wrapped
    ''' list is sent to the print preview.
    ''' </summary>
    Private Sub ShowReport(ByVal column As String, ByVal caption As String)
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142777606) & column & CallerVerifier.GetString2(-1142777637) & CStr(_selectedId) & CallerVerifier.GetString2(-1142777698) & column & CallerVerifier.GetString2(-1142777742)
            Dim values As String = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            If values.Length > 0 Then
                values = CallerVerifier.GetString2(-1142777785) & values & CallerVerifier.GetString2(-1144051193)
                FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), values, False, False, False, False, True)
            Else
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142777820)), caption), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only cells of one column are coloured. Its display text is matched against three translated
    ''' strings in order, and the first match wins.
    ''' </summary>
    Private Sub ColorizeStatusCell(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)
        Try
            If e.Column.FieldName = CallerVerifier.GetString2(-1144123118) Then
                Dim View As GridView = CType(sender, GridView)
                Dim status As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns(CallerVerifier.GetString2(-1144123118)))
                If status.Contains(TranslationModule.Translate(CallerVerifier.GetString2(-1144236259))) Then
                    e.Appearance.BackColor = Color.DeepSkyBlue
                    e.Appearance.BackColor2 = Color.LightCyan
                ElseIf status.Contains(TranslationModule.Translate(CallerVerifier.GetString2(-1143022228))) Then
                    e.Appearance.BackColor = Color.DarkOrange
                    e.Appearance.BackColor2 = Color.LightYellow
                ElseIf status.Contains(TranslationModule.Translate(CallerVerifier.GetString2(-1144230570))) Then
                    e.Appearance.BackColor = Color.DeepPink
                    e.Appearance.BackColor2 = Color.LightCoral
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused row's status text into the shared DataAccess.ControlTypeName, which
    ''' overwrites any query ShowReport stored there. It then parses the characters between the
    ''' first and last occurrence of a delimiter as the id to open.
    ''' </summary>
    Private Sub OpenLinkedRecord(sender As Object, e As EventArgs)
        Try
            If Not MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123118))) Is DBNull.Value Then
                DataAccess.ControlTypeName = CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123118))))
                Dim startIndex As Integer = DataAccess.ControlTypeName.IndexOf(CallerVerifier.GetString2(-1144074046))
                Dim endIndex As Integer = DataAccess.ControlTypeName.LastIndexOf(CallerVerifier.GetString2(-1144074046))
                ' With delimiters at positions 3 and 6, Substring(4, 2) takes the two characters
                ' between them. If the delimiter is missing, both indexes are -1 and Substring
                ' throws; the same happens with only one occurrence. The empty Catch swallows the
                ' exception, and nothing opens.
                FormLauncher.OpenGridDetail(Me, CInt(DataAccess.ControlTypeName.Substring(startIndex + 1, endIndex - startIndex - 1)), Nothing, String.Empty, Nothing, True, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub
End Class
