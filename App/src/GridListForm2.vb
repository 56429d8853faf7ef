' A list form that binds a grid to a query string, lets the user toggle grid features from bar
' items, and adds an unbound running-total column. The constructor stores the query and setup keys
' and sets item visibility. Load binds the data, replays the toggle handlers so the grid matches
' the items, then adds summaries, layout and the total column. Running totals live in
' RowSubtotals, which CustomUnboundColumnData fills on demand and which is emptied on sort, filter
' change or reload. Double-click, Enter and the detail menu share one routine that opens a record
' by its category, and a menu action updates the date of the selected records and reloads.
Imports System.Globalization
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class GridListForm2
    ''' <summary>
    ''' Query text passed to DataAccess2.BindGridFromCode on load and again on every reload.
    ''' </summary>
    Dim tb As String
    ''' <summary>
    ''' Key passed to GridHelper.ApplyColumnWidths in Load.
    ''' </summary>
    Dim frm As String
    ''' <summary>
    ''' Passed to GridHelper.FixColumns in Load.
    ''' </summary>
    Dim ellips As String

    ''' <summary>
    ''' Running totals are cached by data source row index. The cache is cleared when a sort ends,
    ''' the filter changes or the data is reloaded, so totals follow the current row order.
    ''' </summary>
    Private RowSubtotals As New Dictionary(Of Integer, Object)()
    ''' <summary>
    ''' Check editor for integer flags: -1 shows as checked, 0 as unchecked and 1 as grayed. Load
    ''' registers it with the grid and binds it to the Adv_lab column.
    ''' </summary>
    Dim ElAdv As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit() With {.ValueChecked = -1, .ValueUnchecked = 0, .ValueGrayed = 1}

    Public Sub New(query As String, titolo As String, Optional iLarghezza As Integer = 1024, Optional iAltezza As Integer = 728, Optional canale As String = "", Optional funzione As String = "", Optional adv_lab As Boolean = True, Optional adv_excel As Boolean = True, Optional adv_word As Boolean = True, Optional adv_editprimanota As Boolean = True, Optional adv_option As Boolean = True, Optional adv_pivot As Boolean = True, Optional adv_grafico As Boolean = True, Optional adv_multisel As Boolean = True, Optional adv_checkMultiSelect As Boolean = True)
        InitializeComponent()
        tb = query
        Me.Text = titolo
        frm = canale
        ellips = funzione
        ' Each flag sets the visibility of the one bar item assigned on its own line, through the
        ' integer GridHelper.BoolToIndex returns.
        OptionsMenu.Visibility = CType(GridHelper.BoolToIndex(adv_lab), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(adv_excel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(adv_word), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(adv_editprimanota), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(adv_option), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(adv_pivot), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(adv_grafico), BarItemVisibility)
        ' Load later calls the MultiSelectItem and MultiSelectModeItem handlers, which set these
        ' two options again from the items' checked states, so those states decide the final
        ' values.
        MainGridView.OptionsSelection.MultiSelect = adv_multisel
        If adv_checkMultiSelect Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' Width and height are narrowed to Short, so values above 32767 raise an overflow.
        Call FormLauncher.RestoreFormBounds(Me, CShort(iLarghezza), CShort(iAltezza))
    End Sub

    Private Sub GridListForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub GridListForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("Excel")

            ' Data is bound before any column is touched, because the column lookups below need
            ' the columns the query produces. A missing column throws and jumps to the Catch.
            DataAccess2.BindGridFromCode(MainGrid, tb)
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True

            ' The handlers are called directly with Nothing arguments so the grid picks up each
            ' item's initial checked state; they read only the items, not the arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)

            ' The auto filter row is forced on before its handler runs, whatever the item's
            ' designer state.
            AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            Call GridHelper.AddFooterSummary(MainGridView, "Imponibile", String.Empty, 2)
            Call GridHelper.AddFooterSummary(MainGridView, "Imposta", String.Empty, 2)
            Call GridHelper.AddFooterSummary(MainGridView, "Valore", String.Empty, 2)

            ' These columns stay in the grid but cannot be picked from the customization form.
            MainGridView.Columns("Record").OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns("Categoria").OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns("Mastro").OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns("Stato").OptionsColumn.ShowInCustomizationForm = False

            ' Widths, column fixes and the saved layout are applied in this order, and the unbound
            ' total column is created only after all three.
            Call GridHelper.ApplyColumnWidths(MainGrid, MainGridView, Me, frm, False, False)

            Call GridHelper.FixColumns(MainGrid, MainGridView, ellips)
            Call GridHelper.LoadGridLayoutForForm(Me, MainGridView)

            ' Unbound decimal column whose values come from MainGridView_CustomUnboundColumnData.
            ' It is read-only, shows two decimals and is placed at visible index 8.
            Dim rlp As New GridColumn()
            rlp.FieldName = "MY_TOTALE"
            rlp.Caption = "Mio Totale"
            rlp.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            rlp.OptionsColumn.AllowEdit = False
            rlp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            rlp.DisplayFormat.FormatString = "n2"
            rlp.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            rlp.VisibleIndex = 8
            MainGridView.Columns.Add(rlp)

            MainGrid.RepositoryItems.Add(ElAdv)
            MainGridView.Columns("Adv_lab").ColumnEdit = ElAdv

            ' With no active filters the Valore column is hidden; otherwise only its width is set
            ' to 100.
            If FormLauncher.ActiveFilterCount = 0 Then
                MainGridView.Columns("Valore").Visible = False
            Else
                MainGridView.Columns("Valore").Width = 100
            End If
        Catch ex As Exception
            ' A failure in any step above shows a ten-second alert, and the steps after the
            ' failing one are skipped.
            GridHelper.ShowTimedAlert("Errore durante l'apertura della form: " & ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' fails.
            Call TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            ' AlwaysVisible keeps the find panel open while the item is checked. Both options are
            ' cleared when it is unchecked, so the panel cannot be opened by other means.
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    Private Sub FilterApplyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterApplyItem.ItemClick
        Try
            ' The main view may not be a GridView, and then nothing is exported.
            Dim v As GridView = TryCast(MainGrid.MainView, GridView)
            If v Is Nothing Then
                Exit Sub
            End If
            ' Exports in the format chosen in the combo, which Load sets to the translated
            ' "Excel". Any error is dropped without a message.
            GridHelper.ExportGridView(MainGrid, v, CStr(ComboEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub MainGridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim View As GridView = CType(sender, GridView)
        ' Group rows have negative handles, so only data rows get a number: handle 0 shows 1 and
        ' handle 4 shows 5.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub HeaderWrapItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles HeaderWrapItem.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' This opens the editor on the second column, or on none when there are fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selezione righe")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selezione celle")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Public Sub ReloadLayout(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The cache is emptied before the rebind so totals are recomputed from the fresh rows.
            ' Any failure is dropped silently, and the wait form is still closed.
            RowSubtotals.Clear()
            DataAccess2.BindGridFromCode(MainGrid, tb)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub MainGridView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles MainGridView.CustomUnboundColumnData
        Try
            Dim View As GridView = CType(sender, GridView)

            ' Only value fetches for the total column are handled; IsGetData excludes writes.
            If e.Column.FieldName = "MY_TOTALE" And e.IsGetData Then
                ' The data source index is turned into the visible handle, which gives the row's
                ' current position after sorting and filtering.
                Dim handle As Integer = View.GetRowHandle(e.ListSourceRowIndex)

                If Not RowSubtotals.ContainsKey(e.ListSourceRowIndex) Then
                    Dim total As Decimal = 0

                    ' j runs from -1 to handle - 1, so the cells read are handles 0 through
                    ' handle. For handle 2 with Valore 10, 5 and 3, the total is 18. A row with a
                    ' negative handle reads nothing and gets 0.
                    For j As Integer = -1 To handle - 1
                        total = total + AppHelper.ParseRoundedDecimal(View.GetRowCellValue(j + 1, "Valore"), 8)
                    Next j

                    ' Each uncached row rescans every row above it, so filling the column for n
                    ' rows reads on the order of n squared cells. The cache keeps redraws from
                    ' repeating this.
                    RowSubtotals(e.ListSourceRowIndex) = total
                End If

                e.Value = RowSubtotals(e.ListSourceRowIndex)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MainGridView_EndSorting(sender As Object, e As EventArgs) Handles MainGridView.EndSorting, MainGridView.ColumnFilterChanged
        ' Sorting and filtering change which rows come before each row, so every cached total
        ' becomes stale.
        RowSubtotals.Clear()
    End Sub

    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
        ' GetDataRow returns Nothing for a group row or when no row is focused, and the routine
        ' then does nothing.
        Dim row As DataRow = Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle)
        If row Is Nothing Then
            Exit Sub
        End If

        ' Category 4 opens the export dialog and categories 1 to 3 open the detail view, both with
        ' the row's Record. Any other category is ignored.
        If row("Categoria") = 4 Then
            FormLauncher.ShowGridExportDialog(Me, CInt(row("Record")), MainGrid, String.Empty, Nothing, False, Nothing, MainGridView)
        ElseIf row("Categoria") >= 1 And row("Categoria") <= 3 Then
            FormLauncher.OpenGridDetail(Me, CInt(row("Record")), MainGrid, String.Empty, Nothing, False, MainGridView, False, False, True)
        End If
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        MainGridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub DetailMenuItem_Click(sender As Object, e As EventArgs) Handles DetailMenuItem.Click
        ' Reuses the double-click routine, which ignores its arguments and works from the focused
        ' row.
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub MainGridView_KeyDown(sender As Object, e As KeyEventArgs) Handles MainGridView.KeyDown
        Try
            ' Enter opens the focused row as a double-click does; any exception is dropped.
            If e.KeyCode = Keys.Enter Then
                MainGridView_DoubleClick(Nothing, Nothing)
            End If

        Catch
        End Try
    End Sub

    Private Sub OpenFormItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenFormItem.ItemClick
        Dim newObj As New GridLayoutForm(Me, MainGridView)
        ' The layout form is owned by this form, so it stays in front of it and closes with it.
        Me.AddOwnedForm(newObj)
        newObj.Show()
    End Sub

    Private Sub SendRowsMenuItem_Click(sender As Object, e As EventArgs) Handles SendRowsMenuItem.Click
        Try
            ' Only selected rows with Categoria below 4 contribute. Their Record values are joined
            ' with commas, so 12 and 15 give "12,15," before the trailing comma is cut.
            Dim selectedRowHandles() As Integer = MainGridView.GetSelectedRows()
            Dim stringaSql As String = String.Empty
            For Each rowHandle As Integer In selectedRowHandles
                If Me.MainGridView.GetRowCellValue(rowHandle, Me.MainGridView.Columns("Categoria")) < 4 Then
                    stringaSql += Me.MainGridView.GetRowCellValue(rowHandle, Me.MainGridView.Columns("Record")) & ","
                End If

            Next

            ' An empty list means no eligible rows, and then nothing is asked or updated.
            If stringaSql.Length > 0 Then
                stringaSql = stringaSql.Remove(Len(stringaSql) - 1, 1)

                Dim testo As String = InputBox("Insert the date to be transferred to the field 'Date Inserted':", "Mass Data Correction", String.Empty, 300, 300)

                Dim dataIns As Date
                ' Four year-first forms are accepted with the invariant culture. A cancelled box
                ' returns an empty string, which fails the parse and exits without a message.
                If Not Date.TryParseExact(testo, New String() {"yyyy-MM-dd", "yyyy-M-d", "yyyy/MM/dd", "yyyy/M/d"}, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, dataIns) Then
                    Exit Sub
                End If

                Dim lista As New List(Of String)
                ' The parsed date is written back as yyyy-MM-dd, the layout the '%Y-%m-%d' pattern
                ' expects, so every accepted input form reaches the database the same way.
                lista.Add(String.Format("UPDATE prima1 SET Data_ins = str_to_date('{0}','%Y-%m-%d') WHERE Record IN ({1});", AppHelper.EscapeQuotes(dataIns.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)), stringaSql))

                ' On success the grid is reloaded, which also clears the running-total cache, and
                ' a five-second message is shown.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, lista, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ReloadLayout(Nothing, Nothing)
                    GridHelper.ShowErrorAlert("Operation performed", 5000)
                End If

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERRORE: " & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
