' Shows the rows of a stored query in a read-only DevExpress grid, with bar toggles for the find
' panel, group panel, auto-filter row, selection and footer, plus export, print and report
' previews. The constructor sets which bar items are visible and the selection mode. Load binds
' the data through DataAccess2, makes the view options match the bar items and calls
' LoadSummaries, which adds footer sums and an unbound running-total column. That column is filled
' in CustomUnboundColumnData from _sumGrossCache, which EndSorting, ColumnFilterChanged and
' ReloadData empty. Double-click routes the focused row to a FormLauncher window chosen by its
' id_menu, and the report items print a sorted, filtered snapshot of the rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridForm7
	''' <summary>
	''' Query key handed to DataAccess2.BindGridFromCode on load and again on every reload.
	''' </summary>
	Private FromQuery_Key As String
	''' <summary>
	''' _formId goes to GridHelper.ApplyColumnWidths and _gridName to GridHelper.FixColumns, both in
	''' LoadSummaries.
	''' </summary>
	Private _formId As String
	Private _gridName As String
	''' <summary>
	''' Check editor for the "selected" column: it stores 1 for checked, 0 for unchecked and -1 for
	''' grayed, so the column holds integers rather than Booleans. LoadSummaries adds it to the
	''' grid's repository.
	''' </summary>
	Private groupValth As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = 1, .ValueUnchecked = 0, .ValueGrayed = -1}

	''' <summary>
	''' Maps a row handle to its running "total_gross_by_filter" value. An entry is computed once,
	''' then reused. The cached values depend on row order, so the cache is emptied whenever sorting
	''' ends or the filter changes.
	''' </summary>
	Private _sumGrossCache As New Dictionary(Of Integer, Object)


	''' <summary>
	''' Each show flag becomes a BarItemVisibility through GridHelper.BoolToIndex and is applied to
	''' one bar item in a fixed pairing: showConfig sets FindPanelItem, showCopyToExcel
	''' GroupPanelItem, showFooter FilterEditorItem, showAutoFit MultiSelectItem and showGroupBy
	''' MultiSelectModeItem.
	''' </summary>
	Public Sub New(ByVal formQuery As String,
				   ByVal formName As String,
				   Optional ByVal width As Integer = 1024,
				   Optional ByVal height As Integer = 728,
				   Optional ByVal formId As String = "",
				   Optional ByVal gridName As String = "",
				   Optional ByVal showViewSummary As Boolean = True,
				   Optional ByVal showConfig As Boolean = True,
				   Optional ByVal showCopyToExcel As Boolean = True,
				   Optional ByVal showFilter As Boolean = True,
				   Optional ByVal showFooter As Boolean = True,
				   Optional ByVal showAutoFit As Boolean = True,
				   Optional ByVal showGroupBy As Boolean = True,
				   Optional ByVal multSelect As Boolean = True,
				   Optional ByVal multSelectMode As Boolean = True)

		' This call is required by the designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		Me.FromQuery_Key = formQuery
		Me.Text = formName
		Me._formId = formId
		Me._gridName = gridName

		Me.ViewMenuItem.Visibility = CType(GridHelper.BoolToIndex(showViewSummary), DevExpress.XtraBars.BarItemVisibility)
		Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showConfig), DevExpress.XtraBars.BarItemVisibility)
		Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showCopyToExcel), DevExpress.XtraBars.BarItemVisibility)
		Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showFilter), DevExpress.XtraBars.BarItemVisibility)
		Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFooter), DevExpress.XtraBars.BarItemVisibility)
		Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFit), DevExpress.XtraBars.BarItemVisibility)
		Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showGroupBy), DevExpress.XtraBars.BarItemVisibility)

		Me.GridView.OptionsSelection.MultiSelect = multSelect
		' True selects whole rows and False single cells; MultiSelectModeItem_CheckedChanged
		' overwrites this from the bar item's state, which Load triggers.
		If multSelectMode Then
			Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
		Else
			Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
		End If

		' width and height are converted with CShort, so values above 32767 raise an
		' OverflowException here; pairs with SaveFormBounds on close.
		Call FormLauncher.RestoreFormBounds(Me, CShort(width), CShort(height))

	End Sub

	Private Sub GridForm7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		Call FormLauncher.SaveFormBounds(Me)
	End Sub

	Private Sub WinFormEst_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Try
			If Not MainMenuHelper.IsFeatureAllowed(9, "ProcessInvoice") Then
				SplashScreenManager.CloseForm(False)
				XtraMessageBox.Show(TranslationModule.Translate("Sem permissão para continuar. Menu: ") & CStr(9) & ". O sistema será carregado mesmo assim. " & AppHelper.AppInfo, TranslationModule.Translate("Informação"), MessageBoxButtons.OK, MessageBoxIcon.Error)
				Me.Close()
			End If

			' Default entries are added before an initial value is chosen;
			' SearchApplyItem_ItemClick later passes the current value to
			' GridHelper.ExportGridView.
			GridHelper.AddDefaultComboItems(CType(Me.SearchEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
			Me.SearchEditItem.EditValue = TranslationModule.Translate("Número")

			' Binding must come first, since LoadSummaries looks up columns such as "selected"
			' that the bound query provides.
			DataAccess2.BindGridFromCode(Me.GridControl, FromQuery_Key)

			Me.GridView.OptionsBehavior.Editable = False
			Me.GridView.OptionsFind.HighlightFindResults = True

			' The bar items are checked first, then each handler is called directly with Nothing
			' arguments so the view options match the bar state; the handlers read only the bar
			' items, never sender or e.
			Me.FindPanelItem.Checked = True
			Me.AutoFilterRowItem.Checked = True

			Call FindPanelItem_CheckedChanged(Nothing, Nothing)
			Call GroupPanelItem_CheckedChanged(Nothing, Nothing)
			Call AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
			Call MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
			Call MultiSelectItem_CheckedChanged(Nothing, Nothing)

			LoadSummaries()

		Catch ex As Exception

			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

		Finally
			' Sits in Finally, so the form is translated even when loading fails.
			Call TranslationModule.TranslateForm(Me, BarManager, Nothing)
		End Try

	End Sub

	''' <summary>
	''' Configures columns after each bind: footer sums for utaxes, margin and gross, stored widths,
	''' fixed columns, the check editor on "selected" and the saved layout. The unbound
	''' running-total column is added last, after the layout is loaded, and has to be rebuilt
	''' whenever the columns are cleared, as ReloadData does.
	''' </summary>
	Private Sub LoadSummaries()
		Try
			GridHelper.AddFooterSummary(GridView, "utaxes", String.Empty, 2)
			GridHelper.AddFooterSummary(GridView, "margin", String.Empty, 2)
			GridHelper.AddFooterSummary(GridView, "gross", String.Empty, 2)
			GridHelper.ApplyColumnWidths(Me.GridControl, Me.GridView, Me, _formId, False, False)
			GridHelper.FixColumns(Me.GridControl, Me.GridView, _gridName)
			Me.GridControl.RepositoryItems.Add(groupValth)
			Me.GridView.Columns("selected").ColumnEdit = groupValth
			GridHelper.LoadGridLayoutForForm(Me, Me.GridView)
			' Decimal unbound column whose cells come from GridView_CustomUnboundColumnData. It is
			' read-only, formatted as currency with two decimals, right-aligned, and placed at
			' visible position 9.
			Dim newColumn As New DevExpress.XtraGrid.Columns.GridColumn
			newColumn.FieldName = "total_gross_by_filter"
			newColumn.Caption = "Total por filtro"
			newColumn.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
			newColumn.OptionsColumn.AllowEdit = False
			newColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
			newColumn.DisplayFormat.FormatString = "c2"
			newColumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
			newColumn.VisibleIndex = 9
			Me.GridView.Columns.Add(newColumn)
		Catch ex As Exception
			GridHelper.ShowTimedAlert("Ocorreu um erro em: " & ex.Message.ToString, 10000)
		End Try
	End Sub

	Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

		' Checked both allows and pins the find panel; unchecked disallows, unpins and hides it.
		If Me.FindPanelItem.Checked Then

			Me.GridView.OptionsFind.AllowFindPanel = True
			Me.GridView.OptionsFind.AlwaysVisible = True
			Me.GridView.ShowFindPanel()

		Else

			Me.GridView.OptionsFind.AllowFindPanel = False
			Me.GridView.OptionsFind.AlwaysVisible = False
			Me.GridView.HideFindPanel()

		End If

	End Sub

	Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
		Me.GridView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
	End Sub

	Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
		Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
	End Sub

	Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
		Me.GridView.ShowPrintPreview()
		' Logs through MainMenuHelper.WriteLog with the caption of the grid's parent control.
		MainMenuHelper.WriteLog(10, "Exportado com sucesso: " & Me.GridControl.Parent.Text)
	End Sub

	Private Sub SearchApplyItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SearchApplyItem.ItemClick

		Try

			' Only a GridView main view is exported; any other view type returns without
			' exporting.
			Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

			If view Is Nothing Then Return

			GridHelper.ExportGridView(Me.GridControl, view, CStr(Me.SearchEditItem.EditValue), False, True)

		Catch

		End Try

	End Sub

	Private Sub LookUpEditEstOnCustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
		Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
		' Only data rows, whose handles are non-negative, get a number, shown 1-based: handle 0
		' displays "1" and handle 4 displays "5". Group rows have negative handles and keep their
		' default text.
		If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
			e.Info.DisplayText = (e.RowHandle + 1).ToString
		End If
	End Sub

	Private Sub FilterOptionsItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterOptionsItem.ItemClick
		GridHelper.SetCustomizationVisible(Me.GridView, True)
	End Sub

	Private Sub FilterEditorItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
		GridHelper.ShowFilterEditorOnSecondColumn(Me.GridView)
	End Sub

	Private Sub ClearGroupingItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearGroupingItem.ItemClick
		' Both grouping items call GridHelper.SetColumnsVisibility and differ only in the first
		' flag, False here and True in ExpandGroupingItem_ItemClick.
		GridHelper.SetColumnsVisibility(Me.GridView, False, False, False)
	End Sub

	Private Sub ExpandGroupingItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandGroupingItem.ItemClick
		GridHelper.SetColumnsVisibility(Me.GridView, True, False, False)
	End Sub

	Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged

		' Checked means row selection and unchecked cell selection; the caption changes with the
		' state, translated through TranslationModule.
		If Me.MultiSelectModeItem.Checked Then
			Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Autoajustar")
			Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
		Else
			Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Selecionar todas as colunas")
			Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
		End If

	End Sub

	Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
		Me.GridView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
	End Sub

	''' <summary>
	''' Reloads the data while keeping the user's view. It captures the find text, filter criteria,
	''' filter string and focused row handle, clears the columns and the running-total cache,
	''' rebinds the query, lets LoadSummaries rebuild the columns, then puts the captured state
	''' back.
	''' </summary>
	Public Sub ReloadData(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick

		Try
			SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

			Dim currentFilterText = Me.GridView.FindFilterText
			Dim currentFilterCriteria = Me.GridView.ActiveFilterCriteria
			Dim currentFilterString = Me.GridView.ActiveFilterString

			Dim currentRowHandle = Me.GridView.FocusedRowHandle

			' Clearing the columns drops the unbound total column too, and LoadSummaries re-adds
			' it. The cache is emptied because its row handles refer to the old rows.
			Me.GridView.Columns.Clear()
			_sumGrossCache.Clear()

			DataAccess2.BindGridFromCode(Me.GridControl, FromQuery_Key)

			Call LoadSummaries()

			Me.GridView.FindFilterText = currentFilterText

			' The find filter is cleared before the captured text is applied, so the search runs
			' fresh against the rebound rows.
			Me.GridView.ApplyFindFilter(Nothing)
			Me.GridView.ApplyFindFilter(currentFilterText)
			Me.GridView.ActiveFilterCriteria = currentFilterCriteria
			Me.GridView.ActiveFilterString = currentFilterString
			' Refills the auto-filter row cells from the restored filter so they display it.
			Me.GridView.GuessAutoFilterRowValuesFromFilter()

			' Focus is restored by row handle, so it returns to the same position, which need not
			' hold the same record if the data changed.
			Me.GridView.FocusedRowHandle = currentRowHandle

		Catch erro As Exception
			GridHelper.ShowTimedAlert("Ocorreu um erro em: " & erro.Message.ToString, 10000)
		Finally
			' Runs on success and on failure, so the wait form always closes.
			SplashScreenManager.CloseForm(False)
		End Try

	End Sub

	Private Sub AutoColumnWidthItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
		Me.GridView.OptionsView.ColumnAutoWidth = Me.AutoColumnWidthItem.Checked
	End Sub

	''' <summary>
	''' Computes the total_gross_by_filter cell for one row as the sum of gross from that row to the
	''' last data row in the current view order, with each value passed through
	''' AppHelper.ParseRoundedDecimal with 8. With gross 10, 20, 30 at handles 0, 1, 2, handle 0
	''' gets 60, handle 1 gets 50 and handle 2 gets 30. Each sum is cached by handle and computed
	''' only once until the cache is cleared.
	''' </summary>
	Private Sub GridView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView.CustomUnboundColumnData
		Try
			Dim currentView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

			If e.Column.FieldName = "total_gross_by_filter" And e.IsGetData Then
				Dim total As Decimal = 0
				' The event supplies a data-source index; converting it to a row handle ties the
				' sum to the row's current sorted and filtered position.
				Dim current_handle = currentView.GetRowHandle(e.ListSourceRowIndex)
				If Not _sumGrossCache.ContainsKey(current_handle) Then
					' Loops backwards from the last data row down to this row's handle, inclusive;
					' a handle past the last row adds nothing and caches 0.
					For i As Integer = currentView.DataRowCount - 1 To current_handle Step -1
						total += AppHelper.ParseRoundedDecimal(currentView.GetRowCellValue(i, "gross"), 8)
					Next
					_sumGrossCache(current_handle) = total
				End If
				e.Value = _sumGrossCache(current_handle)
			End If
		Catch erro As Exception
			GridHelper.ShowTimedAlert("Ocorreu um erro em: " & erro.Message.ToString, 10000)
		End Try
	End Sub

	''' <summary>
	''' Handles both the end of sorting and column filter changes, since either one changes which
	''' row sits at each handle and so invalidates every cached sum.
	''' </summary>
	Private Sub GridView_EndSorting(sender As Object, e As EventArgs) Handles GridView.EndSorting, GridView.ColumnFilterChanged
		_sumGrossCache.Clear()
	End Sub

	Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick

		' Reads the focused row, so this also works when PrintPreviewMenuItem_Click calls it with
		' Nothing; without a focused data row nothing happens.
		Dim currentRowView As DataRow = Me.GridView.GetDataRow(Me.GridView.FocusedRowHandle)

		If currentRowView Is Nothing Then Return

		Dim currentMenu As Byte = CByte(currentRowView.Item("id_menu"))

		' id_menu picks the window: 1 to 3 OpenGridBrowser, 4 ShowGridExportDialog, 5 or 6
		' OpenGridDetail, 7 ShowGridReport, 8 or 9 OpenGridWindow, and any other value opens
		' nothing. Each call receives the row's id_management_automation.
		If currentMenu > 0 And currentMenu < 4 Then

			Call FormLauncher.OpenGridBrowser(Me, CInt(currentRowView.Item("id_management_automation")), Me.GridControl, String.Empty, Nothing, False, Nothing, Me.GridView, Nothing, Nothing)

		ElseIf currentMenu = 4 Then

			Call FormLauncher.ShowGridExportDialog(Me, CInt(currentRowView.Item("id_management_automation")), Me.GridControl, String.Empty, Nothing, False, Nothing, Me.GridView)

		ElseIf currentMenu = 5 Or currentMenu = 6 Then

			Call FormLauncher.OpenGridDetail(Me, CInt(currentRowView.Item("id_management_automation")), Me.GridControl, String.Empty, Nothing, False, Me.GridView, False, False, True)

		ElseIf currentMenu = 7 Then

			Call FormLauncher.ShowGridReport(Me, CInt(currentRowView.Item("id_management_automation")), Me.GridControl, String.Empty, Nothing, False, Nothing, Me.GridView)

		ElseIf currentMenu = 8 Or currentMenu = 9 Then

			Call FormLauncher.OpenGridWindow(Me, CInt(currentRowView.Item("id_management_automation")), Me.GridControl, String.Empty, Nothing, False, Me.GridView)

		End If
	End Sub

	Private Sub FooterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
		Me.GridView.OptionsView.ShowFooter = FooterItem.Checked
	End Sub

	Private Sub PrintPreviewMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewMenuItem.Click
		' Reuses the double-click routing for the focused row.
		GridView_DoubleClick(Nothing, Nothing)
	End Sub

	Private Sub PreviewReportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviewReportItem.ItemClick
		' 1 selects the first report choice in SaleInvoice_LinkClicked;
		' PreviewDetailReportItem_ItemClick passes 2.
		SaleInvoice_LinkClicked(1)
	End Sub

	Private Sub PreviewDetailReportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviewDetailReportItem.ItemClick
		SaleInvoice_LinkClicked(2)
	End Sub

	''' <summary>
	''' Previews a report over a snapshot of the rows the grid currently shows. The filtered
	''' DataView from GridHelper is sorted by the grid's sort description, turned into a table and
	''' copied into a new DataSet. saleInvoiceDataShow picks the report: 1 gives the first one and
	''' any other value the second.
	''' </summary>
	Private Sub SaleInvoice_LinkClicked(ByVal saleInvoiceDataShow As Byte)

		Try
			Me.Cursor = Cursors.WaitCursor

			Dim dsex As New DataSet
			Dim view As DataView = GridHelper.GetFilteredDataView(Me.GridView)

			view.Sort = GridHelper.GetSortDescription(Me.GridView)
			Dim dtex As DataTable = view.ToTable

			dsex.Tables.Add(dtex.Copy)

			Dim currentReportRef As New DevExpress.XtraReports.UI.XtraReport

			' When both checks hold, the report layout is loaded by name; otherwise 1 gives
			' ListingReport3 and any other value gives PriceListReport.
			If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Ambiente padrão" Then
				currentReportRef = GridHelper.LoadReportLayout(CStr(IIf(saleInvoiceDataShow = 1, "GenericSaleInvoiceReportTemplateFsSerie1", "GenericSaleInvoiceReportFs")), True)
			ElseIf saleInvoiceDataShow = 1 Then
				currentReportRef = New ListingReport3
			Else
				currentReportRef = New PriceListReport
			End If

			If currentReportRef IsNot Nothing Then

				' The report must define pFromDate and pToDate. Their values come from the date
				' editors of the form returned by ServiceRegistry.GetCostBreakdownForm, and any
				' failure here is shown by the Catch below.
				currentReportRef.Parameters.Item("pFromDate").Value = ServiceRegistry.GetCostBreakdownForm().StartDate.EditValue
				currentReportRef.Parameters.Item("pToDate").Value = ServiceRegistry.GetCostBreakdownForm().EndDate.EditValue

				currentReportRef.DataSource = dsex
				' DataMember names the single table added above.
				currentReportRef.DataMember = dsex.Tables(0).TableName

				currentReportRef.ShowPreview()

				MainMenuHelper.WriteLog(11, "Impresso com sucesso")

			End If

		Catch ex As Exception
			XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Informação"), MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			' Restores the cursor whether or not the preview succeeded.
			Me.Cursor = Cursors.Arrow
		End Try

	End Sub

	Private Sub GridForm7_Shown(sender As Object, e As EventArgs) Handles Me.Shown
		GridHelper.ToggleFindPanel(Me.GridView)
	End Sub

	Private Sub ChildFormItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ChildFormItem.ItemClick
		' The new form is owned by this one, so it stays in front of it and closes with it.
		Dim newForm As New GridLayoutForm(Me, Me.GridView)
		Me.AddOwnedForm(newForm)
		newForm.Show()

	End Sub

	Private Sub GridForm7_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

		' F9 only shows a message box and has no other effect.
		If e.KeyCode = Keys.F9 Then

			XtraMessageBox.Show(TranslationModule.Translate("Sem permissão para continuar. Menu: ") & CStr(9), TranslationModule.Translate("Informação"), MessageBoxButtons.OK, MessageBoxIcon.Information)

		End If

	End Sub

End Class
