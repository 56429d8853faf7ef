' Handles this editor form's hotkeys, toolbar and lookup buttons, the date range and totals panel,
' and the main and detail grids of the current record, keyed by _currentId. Selecting TabPage2
' runs LoadTabData, which fills Date02 and Date01 and then has RecalculateTotals turn those dates
' into totals; _totalsCalculated stops the totals from being rebuilt until a caller clears it.
' Most report and child-form launchers act only when _currentId > 0 and fill the date range first
' if Date02 is still empty. In the grids, edits are posted and saved through
' GridHelper.SaveModifiedGridRows, and delete handlers gather keys into the same lists that save
' call receives. Many event handlers do nothing but set _isDirty.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each key is tested in its own If, but a KeyDown carries one key code, so at most one action
    ''' runs: F5 delete, F6 SaveChanges, F7 OnSaveClick, F9 an information box whose translated text
    ''' has the digit 1 appended, F10 a control preview of this form.
    ''' </summary>
    Private Sub HandleHotkeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then OnDeleteClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveChanges(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then OnSaveClick(Nothing, Nothing)
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 1, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        If e.KeyCode = Keys.F10 Then ReportHelper.ShowControlPreview(Me, String.Empty)
    End Sub

    ''' <summary>
    ''' Every MarkDirtyOn handler only sets _isDirty to True. Nothing in this file sets it back to
    ''' False.
    ''' </summary>
    Private Sub MarkDirtyOnTextChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnSelectionChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnValueChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnClosing(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnRowChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnColumnChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' If an owned form registered under this key already exists, it is activated and nothing new
    ''' opens. Otherwise a RecordGridForm17 opens for LookUp3's value, or -1 when that value cannot
    ''' be converted, and the LookUp3 control itself is passed along. Any exception is swallowed.
    ''' </summary>
    Private Sub OpenDetailReport(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144213632)) Then
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(LookUp3.EditValue, -1)
                Dim childForm As New RecordGridForm17(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143687366)), selectedId, True, True, True, LookUp3, Nothing)
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub ShowCurrentReport(sender As Object, e As EventArgs)
        ' A DBNull lookup value is passed as 0; IIf evaluates both branches, so LookUp4 is
        ' called twice.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142118407)), CallerVerifier.GetString2(-1143664605), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143664629)), LookUp4, 350, 600, IIf(IsDBNull(LookUp4.EditValue), 0, LookUp4.EditValue), Nothing, 38)
    End Sub

    ''' <summary>
    ''' Works like ShowCurrentReport but with LookUp5 and its own captions. IIf again reads
    ''' EditValue twice and maps DBNull to 0.
    ''' </summary>
    Private Sub ShowAlternateReport(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143633778)), CallerVerifier.GetString2(-1143664209), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144265982)), LookUp5, 350, 600, IIf(IsDBNull(LookUp5.EditValue), 0, LookUp5.EditValue), Nothing, 37)
    End Sub

    ''' <summary>
    ''' Runs only for a saved record (_currentId &gt; 0). The report query is the record id placed
    ''' between two fixed strings.
    ''' </summary>
    Private Sub ShowItemCount(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then FormLauncher.ShowReportPreview2(Me, CallerVerifier.GetString2(-1144847867) & _currentId.ToString & CallerVerifier.GetString2(-1142118468), CallerVerifier.GetString2(-1144847381), String.Empty)
    End Sub

    ''' <summary>
    ''' The preview title is a translated prefix followed by Text4Edit's current text. The id goes
    ''' into the filter string.
    ''' </summary>
    Private Sub ShowRecordInfo(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142118500)) & Text4Edit.Text, CallerVerifier.GetString2(-1142118587) & _currentId.ToString, False, False, False, False, True)
    End Sub

    ''' <summary>
    ''' The wait form is shown before the owned-form check and closed in Finally. It therefore
    ''' closes when an existing form is only activated and also when creating InvoiceEditForm
    ''' throws.
    ''' </summary>
    Private Sub OpenEntryEditor(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144859187)) Then
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(LookUp6.EditValue, -1)
                Dim childForm As New InvoiceEditForm(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144101327), String.Empty, selectedId, True, True, True, LookUp6, False)
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup-child pattern as ShowCurrentReport, driven by ComboBox4. A DBNull value becomes
    ''' 0.
    ''' </summary>
    Private Sub ShowCostReport(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), ComboBox4, 350, 600, IIf(IsDBNull(ComboBox4.EditValue), 0, ComboBox4.EditValue), Nothing, 70)
    End Sub

    Private Sub MarkDirtyOnLeave(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnEnter(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnDateChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnAmountChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnCodeChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnNoteChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Passes Text3Edit's text unchanged to AppHelper.OpenFileWithSplash. Nothing is copied here.
    ''' </summary>
    Private Sub CopyCurrentText(sender As Object, e As EventArgs)
        AppHelper.OpenFileWithSplash(Text3Edit.Text)
    End Sub

    ''' <summary>
    ''' Starts from a fixed parsed baseline date and runs three scalar queries, each built around
    ''' _currentId. It keeps the greatest non-DBNull result, because the test is a strict &gt;.
    ''' Example: if the results are DBNull, d1 and d2, and d2 is later than both d1 and the
    ''' baseline, Date01 gets d2. The query text goes through the shared DataAccess.ControlTypeName,
    ''' which is overwritten by each step. Any exception, including a failed CDate, leaves Date01
    ''' unchanged.
    ''' </summary>
    Public Sub LoadEarliestDate()
        Try
            Dim earliestDate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142118613) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            Dim queryResult As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If queryResult IsNot DBNull.Value Then
                ' The comparison is late-bound between Object values. A result equal to the
                ' current date is not taken.
                If queryResult > earliestDate Then earliestDate = queryResult
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142118250) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            queryResult = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If queryResult IsNot DBNull.Value Then
                If queryResult > earliestDate Then earliestDate = queryResult
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142117899) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            queryResult = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If queryResult IsNot DBNull.Value Then
                If queryResult > earliestDate Then earliestDate = queryResult
            End If
            ' Equality with the baseline means no query produced a later date. AliceBlue marks
            ' that fallback; Azure marks a date that came from the data.
            If earliestDate = CDate(CallerVerifier.GetString2(-1144842496)) Then
                Date01.BackColor = System.Drawing.Color.AliceBlue
            Else
                Date01.BackColor = System.Drawing.Color.Azure
            End If
            Date01.EditValue = earliestDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of LoadEarliestDate with its own baseline and three queries. It keeps the smallest
    ''' non-DBNull result through a strict &lt;, so Date02 ends up with the minimum and Date01 with
    ''' the maximum.
    ''' </summary>
    Public Sub LoadLatestDate()
        Try
            Dim latestDate As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142118030) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            Dim queryResult As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If queryResult IsNot DBNull.Value Then
                If queryResult < latestDate Then latestDate = queryResult
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142117699) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            queryResult = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If queryResult IsNot DBNull.Value Then
                If queryResult < latestDate Then latestDate = queryResult
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142117860) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            queryResult = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If queryResult IsNot DBNull.Value Then
                If queryResult < latestDate Then latestDate = queryResult
            End If

            ' AliceBlue means every query returned DBNull or nothing earlier than the baseline.
            If latestDate = CDate(CallerVerifier.GetString2(-1144841779)) Then
                Date02.BackColor = System.Drawing.Color.AliceBlue
            Else
                Date02.BackColor = System.Drawing.Color.Azure
            End If
            Date02.EditValue = latestDate
        Catch
        End Try
    End Sub

    Private Sub RecalculateTotals()
        Try
            ' _totalsCalculated is set in the Finally block, so after one pass, even a failed one, every later
            ' call returns here until a caller clears _totalsCalculated first.
            If _totalsCalculated Then Exit Sub
            ' Date02 is passed as the first bound and Date01 as the second, matching
            ' LoadLatestDate filling Date02 with the smallest date and LoadEarliestDate filling
            ' Date01 with the largest.
            Me.Text9Edit.EditValue = SalesReports.GetCombinedTotal(_currentId, AppHelper.FormatQuotedDate(Date02.Text), AppHelper.FormatQuotedDate(Date01.Text))
            Me.Text7Edit.EditValue = SalesReports.GetRoundedRawTotal(_currentId, AppHelper.FormatQuotedDate(Date02.Text), AppHelper.FormatQuotedDate(Date01.Text))
            ' Worked example: combined total 120 and rounded raw total 100 give ReferenceBox 20.
            Me.ReferenceBox.EditValue = Me.Text9Edit.EditValue - Me.Text7Edit.EditValue

            ' The two decimal queries share every fragment except the prefix: the same id, the
            ' same Date02..Date01 range and the same marker-wrapped value.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142117475) & _currentId.ToString() & CallerVerifier.GetString2(-1142117554) & AppHelper.FormatQuotedDate(Date02.Text) & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1144148117)) & CallerVerifier.GetString2(-1141979099) & AppHelper.FormatQuotedDate(Date01.Text) & CallerVerifier.GetString2(-1144051193)
            DescriptionBox.EditValue = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142117590) & _currentId.ToString() & CallerVerifier.GetString2(-1142117554) & AppHelper.FormatQuotedDate(Date02.Text) & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1144148117)) & CallerVerifier.GetString2(-1141979099) & AppHelper.FormatQuotedDate(Date01.Text) & CallerVerifier.GetString2(-1144051193)
            CodeBox.EditValue = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

            ' Continuing the example: Description 50 minus Code 30 gives AmountBox 20, and
            ' Text8Edit = 20 + 20 = 40. An exception at any step skips everything after it, and
            ' later boxes keep their old values.
            Me.AmountBox.EditValue = Me.DescriptionBox.EditValue - Me.CodeBox.EditValue
            Me.Text8Edit.EditValue = Me.AmountBox.EditValue + Me.ReferenceBox.EditValue

            ' These three boxes show formatted dates. The last two calls pass empty strings
            ' instead of the Date02/Date01 range used above.
            LastDateBox.Text = AppHelper.FormatDateOrEmpty(DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1142117606) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262)))
            QuantityBox.Text = AppHelper.FormatDateOrEmpty(SalesReports.GetEarliestEventDate(_currentId, String.Empty, String.Empty))
            NoteBox.Text = AppHelper.FormatDateOrEmpty(SalesReports.GetEarliestCycleDate(_currentId, String.Empty, String.Empty))

        Catch
        Finally
            ' The flag is set and the panel repainted even when a step above failed.
            _totalsCalculated = True
            TotalsPanel.Refresh()
        End Try
    End Sub

    ''' <summary>
    ''' Both loaders embed _currentId in their queries, so an unsaved record (id 0 or less) leaves
    ''' both dates untouched.
    ''' </summary>
    Private Sub LoadDateRange(sender As Object, e As EventArgs)
        If _currentId > 0 Then
            LoadLatestDate()
            LoadEarliestDate()
        End If
    End Sub

    ''' <summary>
    ''' Wired to an activation event. Each activation forces a full recalculation using whatever
    ''' dates Date02 and Date01 currently hold, without reloading them.
    ''' </summary>
    Private Sub RecalculateOnActivate(sender As Object, e As EventArgs)
        If _currentId > 0 Then
            Try
                ' _totalsCalculated must be cleared first or RecalculateTotals returns without doing anything.
                _totalsCalculated = False
                RecalculateTotals()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only TabPage2 triggers a load. Because LoadTabData clears _totalsCalculated, every selection
    ''' of that page reloads the dates and totals.
    ''' </summary>
    Private Sub OnTabPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles GetTabControl39.SelectedPageChanged
        Try
            If e.Page Is TabPage2 Then
                LoadTabData()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The inner Try/Finally closes the wait form even when loading fails. The outer Try covers
    ''' ShowForm and the caption call.
    ''' </summary>
    Private Sub LoadTabData()
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                SplashScreenManager.Default.SetWaitFormCaption(TranslationModule.Translate(CallerVerifier.GetString2(-1142117170)))
                Try
                    ' The dates are loaded before the totals because RecalculateTotals reads the
                    ' date controls' text, and _totalsCalculated is cleared so it does not exit early.
                    _totalsCalculated = False
                    LoadLatestDate()
                    LoadEarliestDate()
                    RecalculateTotals()
                Catch
                Finally
                    SplashScreenManager.CloseForm(False)
                End Try
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' An empty Date02 means the range was never loaded, so LoadDateRange fills both dates before
    ''' they go into the report query. Date01 is not checked separately because LoadDateRange fills
    ''' both together.
    ''' </summary>
    Private Sub ShowSummaryMessage(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then
            If Date02.Text.Length = 0 Then
                LoadDateRange(Nothing, Nothing)
            End If
            FormLauncher.ShowReportPreview2(Me, CallerVerifier.GetString2(-1142117213) & AppHelper.FormatQuotedDate(Date02.Text) & CallerVerifier.GetString2(-1144807920) & AppHelper.FormatQuotedDate(Date01.Text) & CallerVerifier.GetString2(-1142117242) & _currentId.ToString() & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144847381), String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' The shared pattern is: wait form, reuse of an existing owned form, the date range filled if
    ''' empty, then the Date02 and Date01 controls themselves handed to the child form. CloseForm in
    ''' Finally also runs when _currentId is 0 and no wait form was shown.
    ''' </summary>
    Private Sub OpenRowEditor(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661355)) Then
                    If Date02.Text.Length = 0 Then
                        LoadDateRange(Nothing, Nothing)
                    End If
                    Dim childForm As New ReportParametersForm2(_currentId, Date02, Date01, False)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenRowEditor with its own form key, opening DateRangeReportForm2.
    ''' </summary>
    Private Sub OpenItemList(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661367)) Then
                    If Date02.Text.Length = 0 Then
                        LoadDateRange(Nothing, Nothing)
                    End If
                    Dim childForm As New DateRangeReportForm2(_currentId, Date02, Date01)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenRowEditor with its own form key, opening ReportParametersForm6.
    ''' </summary>
    Private Sub OpenSummaryForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661411)) Then
                    If Date02.Text.Length = 0 Then
                        LoadDateRange(Nothing, Nothing)
                    End If
                    Dim childForm As New ReportParametersForm6(_currentId, Date02, Date01)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' If feature 1 is not allowed under this key, an error box with AppHelper.AppInfo appears.
    ''' Otherwise a Yes/No/Cancel prompt defaults to its second button, and only Yes continues.
    ''' </summary>
    Private Sub ConfirmAndDeleteAll(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Try
                If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 1 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197058)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1142117266)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144196496)), TranslationModule.Translate(CallerVerifier.GetString2(-1144196177)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        ' Flag5 and _isNewRecord are set before SaveChanges so that call sees
                        ' them. The outer Finally resets Flag5, so it is True only for this call,
                        ' but _isNewRecord is not reset here.
                        Flag5 = True
                        _isNewRecord = True
                        SaveChanges(Nothing, Nothing)
                    End If
                End If
            Catch
            End Try
        Finally
            Flag5 = False
        End Try
    End Sub

    Private Sub MarkDirtyOnCheck(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenPrintDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then
            ' Only a saved record opens this dialog. The id goes in with the fixed arguments 3, an
            ' empty string and 0.
            FormLauncher.ShowEditDialog(Me, 3, _currentId, String.Empty, 0)
        End If
    End Sub

    Private Sub AddNewMainRow(sender As Object, e As EventArgs)
        ' AddNewRow begins a new-row entry in the view. Nothing is written until the row is posted
        ' and saved.
        MainGridView.AddNewRow()
    End Sub

    Private Sub AddNewDetailRow(sender As Object, e As EventArgs)
        DetailGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' When the record has no id yet, the grid is not saved on its own and SaveChanges runs
    ''' instead.
    ''' </summary>
    Private Sub SaveMainGridRow(sender As Object, e As EventArgs)
        If _currentId = 0 Then
            SaveChanges(Nothing, Nothing)
        Else
            ' CloseEditor pushes the value in the open cell editor into the row, so
            ' UpdateCurrentRow posts the latest edit.
            MainGridView.CloseEditor()
            ' The grid is saved only when the row posts, so a row that fails ValidateGridRow2 is
            ' never written.
            If MainGridView.UpdateCurrentRow() Then
                SaveMainGrid(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' With reload True, a successful save reloads the primary data, then the status tag, then the
    ''' identifier field. Both callers in this file pass True. Exceptions are swallowed, so a failed
    ''' save reloads nothing.
    ''' </summary>
    Private Sub SaveMainGrid(reload As Boolean)
        Try
            ' The five lists and three texts are passed in a fixed order; the delete handlers pass
            ' the third list and third text (_mainDeletedKeys, _mainKeyColumn) and must stay paired with them.
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, _mainTable, _mainSelectSql, _mainKeyColumn, _mainColumns, _mainColumnNames, StringList4, _mainDeletedKeys, StringList9, StringList10, False) Then
                If reload Then
                    LoadPrimaryData()
                    UpdateStatusTag()
                    SyncIdentifierField()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as SaveMainGridRow for the detail view.
    ''' </summary>
    Private Sub SaveDetailGridRow(sender As Object, e As EventArgs)
        If _currentId = 0 Then
            SaveChanges(Nothing, Nothing)
        Else
            DetailGridView.CloseEditor()
            If DetailGridView.UpdateCurrentRow() Then
                SaveDetailGrid(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save only LoadSecondaryData runs; the status tag and identifier are not
    ''' refreshed.
    ''' </summary>
    Private Sub SaveDetailGrid(reload As Boolean)
        Try
            ' Mirrors SaveMainGrid with the detail grid's lists; _detailDeletedKeys and _detailKeyColumn are the
            ' pair the delete handlers use.
            If GridHelper.SaveModifiedGridRows(Me, DetailGridView, _detailTable, _detailSelectSql, _detailKeyColumn, _detailColumns, _detailColumnNames, StringList12, _detailDeletedKeys, StringList15, StringList16, False) Then
                If reload Then
                    LoadSecondaryData()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The prompt defaults to the second button. Only Yes collects the selected rows' keys into
    ''' _mainDeletedKeys, the list SaveMainGrid passes to SaveModifiedGridRows.
    ''' </summary>
    Private Sub DeleteMainGridRows(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, _mainDeletedKeys, _mainKeyColumn)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Detail counterpart of DeleteMainGridRows. Keys go into _detailDeletedKeys, using
    ''' _detailKeyColumn.
    ''' </summary>
    Private Sub DeleteDetailGridRows(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DetailGridView, _detailDeletedKeys, _detailKeyColumn)
            End If
        Catch
        End Try
    End Sub

    Private Sub IgnoreInvalidMainRow(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction suppresses the grid's own error message for a row that fails validation, so no
        ' dialog appears and the row is not posted.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Wired to the grid control's KeyDown, but it always acts on MainGridView. It uses the same
    ''' confirmation and key lists as DeleteMainGridRows.
    ''' </summary>
    Private Sub HandleMainGridKeys(sender As Object, e As KeyEventArgs) Handles GetMainGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, _mainDeletedKeys, _mainKeyColumn)
            End If
        End If
    End Sub

    Private Sub IgnoreInvalidDetailRow(sender As Object, e As InvalidRowExceptionEventArgs) Handles DetailGridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Detail-grid counterpart of HandleMainGridKeys, using DetailGridView and its key lists.
    ''' </summary>
    Private Sub HandleDetailGridKeys(sender As Object, e As KeyEventArgs) Handles GetDetailGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DetailGridView, _detailDeletedKeys, _detailKeyColumn)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects a detail row whose designated column is empty. Since IgnoreInvalidDetailRow sets
    ''' NoAction, the rejection shows no message box and leaves UpdateCurrentRow in
    ''' SaveDetailGridRow returning False.
    ''' </summary>
    Private Sub ValidateGridRow(sender As Object, e As ValidateRowEventArgs) Handles DetailGridView.ValidateRow
        Try
            ' The view is taken from sender rather than named.
            Dim view As GridView = DirectCast(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144484059), e, True)
        Catch
        End Try
    End Sub

End Class
