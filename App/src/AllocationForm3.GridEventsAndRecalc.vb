' Drives an allocation dialog that edits rows of the main grid of the form returned by
' ServiceRegistry.GetRecordEditForm5, limited to rows whose key column equals TargetId. Changing
' SpinBox27 rescales each matching row's value column from the stored figure to the new one.
' Changing SpinBox25 redistributes amounts into the result column. Both handlers then call
' LoadEditors, which refreshes the totals and writes the spin values back under guard flags so
' those writes do not start the handlers again. Other handlers copy side-grid values into the
' focused main-grid row, open detail forms, load tab contents on demand and color cells.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class AllocationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Link value placed into the query text that ConfigureGrid builds, so it must be set before
    ''' that call.
    ''' </summary>
    Public LinkId As Integer
    ''' <summary>
    ''' Appended to the group caption text by ConfigureGrid.
    ''' </summary>
    Public TitleSuffix As String
    ''' <summary>
    ''' Set by LoadEditors around its own write to SpinBox25, so OnAmountEditChanged can skip the
    ''' change that write raises.
    ''' </summary>
    Public IgnoreAmountChange As Boolean
    ''' <summary>
    ''' Written into the query text as a number next to LinkId; nothing here assigns it, so the
    ''' query uses whatever value it holds at that point.
    ''' </summary>
    Private DocumentType As Int16
    ''' <summary>
    ''' Fills GridView45 from a query built out of DocumentType and LinkId, then hides the "2074"
    ''' column and sets number formats and widths. If any step throws, the steps after it are
    ''' skipped without a message.
    ''' </summary>
    Public Sub ConfigureGrid()

        Try
            Group43.Text = CallerVerifier.GetString2(-1142797190) & TitleSuffix
            ' The query text is stored in DataAccess.BaseUrl before FillDataTable receives it.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142797277) & DocumentType.ToString & " and a.BaglantiId=" & LinkId.ToString & CallerVerifier.GetString2(-1142728005)
            Grid44.DataSource = DataAccess2.FillDataTable(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144099859))
            ' The "2074" column stays in the data but is hidden, because the open handlers and
            ' ApplyFocusedValue read the row id from it.
            GridView45.Columns("2074").Visible = False
            GridHelper.FormatAlternateNumericColumn(GridView45, CallerVerifier.GetString2(-1144234618))
            GridHelper.FormatNumericColumnRight(GridView45, CallerVerifier.GetString2(-1144795576))
            GridHelper.FormatNumericColumnRight(GridView45, CallerVerifier.GetString2(-1142462952))
            GridHelper.FormatNumericColumnRight(GridView45, CallerVerifier.GetString2(-1143361819))
            ' Column auto width is turned on before the fixed widths are set, so those widths act
            ' as relative proportions rather than exact pixels.
            GridView45.OptionsView.ColumnAutoWidth = True
            GridView45.Columns("2387").Width = 190
            GridView45.Columns("2052").Width = 65
            GridView45.Columns(CallerVerifier.GetString2(-1144234618)).Width = 60
            GridView45.Columns(CallerVerifier.GetString2(-1144795576)).Width = 70
            GridView45.Columns(CallerVerifier.GetString2(-1142462952)).Width = 70
            GridView45.Columns("agjt").Width = 50
            GridView45.Columns(CallerVerifier.GetString2(-1143361819)).Width = 52
        Catch ex As Exception

        End Try

    End Sub
#Disable Warning BC42105, BC42106 ' Fonksiyonun tüm yollarında değer döndürülmedi
#Disable Warning BC42105, BC42106 ' Fonksiyonun tüm yollarında değer döndürülmedi
    ''' <summary>
    ''' Runs when the user changes SpinBox27. If LoadEditors raised the change, the flag is cleared
    ''' and nothing is recalculated. Otherwise the matching rows are rescaled first, and the editors
    ''' are then reloaded from the updated grid.
    ''' </summary>
    Private Sub OnEditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinBox27.EditValueChanged
        If IgnoreEditChange = True Then
            IgnoreEditChange = False
            Exit Sub
        End If
        RecalcRowsForTarget()
        LoadEditors()
    End Sub
    ''' <summary>
    ''' Rescales the value column of each main-grid row whose key equals TargetId. Each value is
    ''' divided by the factor stored for TargetId, then multiplied by the new SpinBox27 value, with
    ''' rounding after each step. Example: value 200, stored factor 2, new spin value 2.5 gives
    ''' 200/2 = 100, then 100*2.5 = 250.
    ''' </summary>
    Private Sub RecalcRowsForTarget()
        Dim rowIndex As Integer
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim keyColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
            Dim valueColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
            Dim linkColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
            ' BeginUpdate stops the grid from redrawing after each cell write. The matching
            ' EndUpdate sits in Finally, so it still runs after an exception.
            ServiceRegistry.GetRecordEditForm5().MainGrid.BeginUpdate()
            Dim roundedValue As Decimal
            For rowIndex = 0 To ServiceRegistry.GetRecordEditForm5().MainGridView.DataRowCount - 1
                ' Rows with a DBNull key are skipped before the comparison with TargetId.
                If ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowIndex, keyColumn) Is DBNull.Value Then Continue For
                If ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowIndex, keyColumn) = TargetId Then
                    roundedValue = Math.Round(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowIndex, valueColumn) / ServiceRegistry.GetRecordEditForm5().GetStoredValue(TargetId), FormLauncher.RoundingDigits)
                    ServiceRegistry.GetRecordEditForm5().MainGridView.SetRowCellValue(rowIndex, valueColumn, Math.Round(roundedValue * AppHelper.ParseRoundedDecimal(SpinBox27.EditValue, 8), FormLauncher.RoundingDigits))
                End If
            Next
        Catch
        Finally
            ' The new factor is stored only after the loop, because each row still needs the old
            ' stored factor as its divisor. Since this is in Finally, the new factor is stored
            ' even if the loop failed partway.
            ServiceRegistry.GetRecordEditForm5().StoreValue(TargetId, AppHelper.ParseRoundedDecimal(SpinBox27.EditValue, 8))
            ServiceRegistry.GetRecordEditForm5().MainGrid.EndUpdate()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the result column for each main-grid row whose key equals TargetId, then has the
    ''' owning form recalculate that row.
    ''' </summary>
    Private Sub RedistributeRows()
        Dim rowIndex As Integer
        Dim newValue As Decimal
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim keyColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
            Dim resultColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144212035))
            Dim valueColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
            Dim linkColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
            Dim amountColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144010416))
            ServiceRegistry.GetRecordEditForm5().MainGrid.BeginUpdate()
            For rowIndex = 0 To ServiceRegistry.GetRecordEditForm5().MainGridView.DataRowCount - 1
                If ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowIndex, keyColumn) Is DBNull.Value Then Continue For
                If ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowIndex, keyColumn) = TargetId Then
                    ' TextBox21/SpinBox27 is the SpinBox25 value that LoadEditors last set, so
                    ' this scales the row amount by the new SpinBox25 over the previous one.
                    ' Example: TextBox21 100, SpinBox27 2 gives a previous value of 50. With a new
                    ' value of 60, an amount of 50 becomes 50*60/50 = 60.
                    newValue = Math.Round(Math.Round(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowIndex, amountColumn) * AppHelper.ParseRoundedDecimal(SpinBox25.EditValue, 8), FormLauncher.RoundingDigits) / (TextBox21.EditValue / SpinBox27.EditValue), FormLauncher.RoundingDigits)
                    ' The scaled amount is divided by the row's value column. Continuing the
                    ' example, a value of 3 stores 20 in the result column.
                    newValue = Math.Round(newValue / ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowIndex, valueColumn), FormLauncher.RoundingDigits)
                    ServiceRegistry.GetRecordEditForm5().MainGridView.SetRowCellValue(rowIndex, resultColumn, newValue)
                    ServiceRegistry.GetRecordEditForm5().RecalculateRow(rowIndex)
                End If
            Next
        Catch

        Finally
            ServiceRegistry.GetRecordEditForm5().MainGrid.EndUpdate()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' Sums five main-grid columns over rows whose key equals TargetId into the text boxes. It then
    ''' sets SpinBox27 to the stored factor and SpinBox25 to TextBox21 divided by that factor.
    ''' RedistributeRows depends on that quotient.
    ''' </summary>
    Public Sub LoadEditors()
        Try
            TextBox21.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm5().MainGridView, CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144506837), TargetId.ToString(), True)
            TextBox23.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm5().MainGridView, CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144506837), TargetId.ToString(), True)
            TextBox15.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm5().MainGridView, CallerVerifier.GetString2(-1144011206), CallerVerifier.GetString2(-1144506837), TargetId.ToString(), True)
            TextBox19.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm5().MainGridView, CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144506837), TargetId.ToString(), True)
            TextBox17.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm5().MainGridView, CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144506837), TargetId.ToString(), True)
            ' The flag is cleared again after the write because EditValueChanged does not fire
            ' when the value is unchanged. Without this, the flag would stay set and swallow the
            ' user's next edit.
            IgnoreEditChange = True
            SpinBox27.EditValue = ServiceRegistry.GetRecordEditForm5().GetStoredValue(TargetId)
            IgnoreEditChange = False
            IgnoreAmountChange = True
            ' Example: a TextBox21 total of 100 with a factor of 4 shows 25. SpinBox27 must be set
            ' first because its new value is the divisor here.
            SpinBox25.EditValue = Math.Round(TextBox21.EditValue / SpinBox27.EditValue, FormLauncher.RoundingDigits)
            IgnoreAmountChange = False
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors OnEditValueChanged for SpinBox25: a change raised by LoadEditors is skipped, and a
    ''' user change redistributes the rows and then reloads the editors.
    ''' </summary>
    Private Sub OnAmountEditChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinBox25.EditValueChanged
        If IgnoreAmountChange = True Then
            IgnoreAmountChange = False
            Exit Sub
        End If
        RedistributeRows()
        LoadEditors()
    End Sub
    ''' <summary>
    ''' Opens the record whose id is in the hidden "2074" column of the focused GridView45 row.
    ''' Nothing happens when that cell is DBNull.
    ''' </summary>
    Private Sub OpenFocusedRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GridView45.GetRowCellValue(GridView45.FocusedRowHandle, GridView45.Columns("2074")) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, GridView45.GetRowCellValue(GridView45.FocusedRowHandle, GridView45.Columns("2074")), Nothing, String.Empty, Nothing, False, Nothing, GridView45, Nothing, Nothing)
    End Sub
    Private Sub OnOpenRowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFocusedRow(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Returns True when the focused main-grid row's key is greater than 0. When the key is DBNull
    ''' nothing is assigned, so the function returns its default, False. Any exception also gives
    ''' False.
    ''' </summary>
    Private Function HasPositiveSelection() As Boolean
        Try
            Dim keyColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
            If Not ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, keyColumn) Is DBNull.Value Then If ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, keyColumn) > 0 Then HasPositiveSelection = True Else HasPositiveSelection = False
        Catch
            HasPositiveSelection = False
        End Try
    End Function
    ''' <summary>
    ''' Links the focused main-grid row to the focused GridView45 row by writing the "2074" id into
    ''' the link column. It also rewrites the row's value column rounded to
    ''' FormLauncher.RoundingDigits. A row that already has a positive key gets a translated error
    ''' message and is left unchanged.
    ''' </summary>
    Private Sub ApplyFocusedValue(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim roundedValue As Decimal
            If HasPositiveSelection() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142796345)), TranslationModule.Translate("1969"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            End If
            Dim linkColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
            Dim valueColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
            ' CInt throws on a DBNull id. The empty Catch then ends the method before any cell is
            ' written.
            Dim selectedId As Integer = CInt(GridView45.GetRowCellValue(GridView45.FocusedRowHandle, GridView45.Columns("2074")))
            roundedValue = Math.Round(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, valueColumn), FormLauncher.RoundingDigits)
            ServiceRegistry.GetRecordEditForm5().MainGridView.SetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, linkColumn, selectedId)
            ServiceRegistry.GetRecordEditForm5().MainGridView.SetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, valueColumn, roundedValue)
        Catch
        End Try
    End Sub
#Enable Warning BC42105, BC42106 ' Fonksiyonun tüm yollarında değer döndürülmedi
#Enable Warning BC42105, BC42106 ' Fonksiyonun tüm yollarında değer döndürülmedi
    ''' <summary>
    ''' Loads each tab's content only when that tab is selected, so the tabs are not all filled when
    ''' the form opens.
    ''' </summary>
    Private Sub OnTabPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControl01.SelectedPageChanged
        Try
            If e.Page Is TabPage12 Then
                RefreshDetails()
            ElseIf e.Page Is TabPage02 Then
                LoadEntry()
            ElseIf e.Page Is TabPage57 Then
                OnRefreshClick(Nothing, Nothing)
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Opens a detail form for the id in column "2074" of the focused GridView39 row, and exits
    ''' when that cell is DBNull.
    ''' </summary>
    Private Sub OpenSecondGridRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GridView39.GetRowCellValue(GridView39.FocusedRowHandle, GridView39.Columns("2074")) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenGridDetail(Me, GridView39.GetRowCellValue(GridView39.FocusedRowHandle, GridView39.Columns("2074")), Nothing, String.Empty, Nothing, False, GridView39, False, False, True)
    End Sub
    Private Sub OnSecondGridRowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSecondGridRow(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Same as OpenSecondGridRow, but reads the id from GridView45, while GridView39 is still the
    ''' view passed to OpenGridDetail.
    ''' </summary>
    Private Sub OpenFirstGridRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GridView45.GetRowCellValue(GridView45.FocusedRowHandle, GridView45.Columns("2074")) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenGridDetail(Me, GridView45.GetRowCellValue(GridView45.FocusedRowHandle, GridView45.Columns("2074")), Nothing, String.Empty, Nothing, False, GridView39, False, False, True)
    End Sub
    Private Sub OnFirstGridRowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFirstGridRow(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Opens the focused GridView48 row using its "agjn" value. Rows whose "agkb" equals 4 go to
    ''' the export dialog and all others go to the detail form. A failed cast or a missing row is
    ''' caught without a message.
    ''' </summary>
    Private Sub OnOpenRowDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim row As DataRow = GridView48.GetDataRow(GridView48.FocusedRowHandle)
            If row("agkb") = 4 Then
                FormLauncher.ShowGridExportDialog(Me, row("agjn"), Grid47, String.Empty, Nothing, False, Nothing, GridView48)
            Else
                FormLauncher.OpenGridDetail(Me, row("agjn"), Grid47, String.Empty, Nothing, False, GridView48, False, False, True)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Delegates to OnOpenRowDetail with no sender or arguments.
    ''' </summary>
    Private Sub OnRecalcClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OnOpenRowDetail(Nothing, Nothing)
    End Sub
    Private Sub OnValidateAndOpen(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The search form opens only when ValidateSearchLookUpEdit accepts the current
            ' ProductSearchLookUp value on the owning form.
            If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "2074", Nothing)
            End If
        Catch
        End Try

    End Sub
    Private Sub OnGridRowFocused(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComputeRowValues(GridView39)
    End Sub
    Private Sub OnFirstGridRowFocused(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComputeRowValues(GridView45)
    End Sub
    ''' <summary>
    ''' Copies the focused row of the given side grid into the focused main-grid row: the rounded
    ''' amount goes to the result column and the "agjt" value to the factor column. The same
    ''' positive-key guard as ApplyFocusedValue blocks rows that already have a key.
    ''' </summary>
    Private Sub ComputeRowValues(ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            If HasPositiveSelection() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142796345)), TranslationModule.Translate("1969"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            End If
            Dim factorColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144123361))
            Dim resultColumn As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144212035))
            Dim amount As Decimal = Math.Round(gridView.GetRowCellValue(gridView.FocusedRowHandle, CallerVerifier.GetString2(-1144795576)), FormLauncher.RoundingDigits)
            Dim factor As Decimal = AppHelper.ParseRoundedDecimal(gridView.GetRowCellValue(gridView.FocusedRowHandle, "agjt"), 8)

            ServiceRegistry.GetRecordEditForm5().MainGridView.SetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, resultColumn, amount)
            ServiceRegistry.GetRecordEditForm5().MainGridView.SetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, factorColumn, factor)

        Catch
        End Try
    End Sub

    Private Sub OnRowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView33.RowCellStyle
        Try
            ' Only cells of one column are restyled; the display text is read from the sending
            ' view, so the rule follows whatever view raises the event.
            If e.Column.FieldName = CallerVerifier.GetString2(-1144211503) Then
                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
                Dim displayText As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns(CallerVerifier.GetString2(-1144211503)))
                ' The match is a substring test against the translated text, so it depends on the
                ' current translation.
                If displayText.Contains(TranslationModule.Translate("1964")) Then
                    e.Appearance.BackColor = Color.DeepSkyBlue
                    e.Appearance.BackColor2 = Color.LightCyan
                End If
            End If
        Catch
        End Try
    End Sub
End Class
