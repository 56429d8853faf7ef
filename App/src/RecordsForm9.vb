' Shows a read-only DevExpress grid of records loaded from a query string given to the
' constructor, and lets the user find, filter, group, export, print, open, delete and reset rows.
' _MetodoCaricaDati builds the table and expands a JSON column of each row into three display
' columns. Form_Load and ReloadData both bind that table, load the saved layout, attach the lookup
' editors and then apply the column settings, in that order. Bar check items drive grid options
' through their CheckedChanged handlers, which Form_Load also calls directly so the view starts in
' step with the items. The delete and clear menu actions call ReloadData afterwards, which puts
' back the find text, the filter and the focused row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Public NotInheritable Class RecordsForm9
    ''' <summary>
    ''' Query text run by _MetodoCaricaDati on the first load and again on each ReloadData.
    ''' </summary>
    Dim sqlStringa As String
    Dim fastDd As String
    ''' <summary>
    ''' Holds the whereField argument, not the window title; Form_Load passes it to
    ''' GridHelper.FixColumns.
    ''' </summary>
    Dim caption As String
    ''' <summary>
    ''' Both lookup editors are created once per form and configured and attached to their columns
    ''' in Form_SplashScreeProtocollo.
    ''' </summary>
    Private RepositoryItemButtonEditScaricaAllegato As New RepositoryItemLookUpEdit
    Private RepositoryItemButtonEditVediSigla As New RepositoryItemLookUpEdit
    Private RepositoryItemGrayedStatus As New RepositoryItemCheckEdit With {.ValueChecked = 1, .ValueUnchecked = 0, .ValueGrayed = -1}

    Sub New(queryStrimg As String, captionCustom As String, Optional _x As Integer = 1024, Optional _y As Integer = 728, Optional ByVal fastDropDown As String = "", Optional ByVal whereField As String = "", Optional ByVal Export As Boolean = True, Optional ByVal Grafici As Boolean = True, Optional ByVal NewRecord As Boolean = True, Optional ByVal RimuoviFiltri As Boolean = True, Optional ByVal Filtra As Boolean = True, Optional ByVal Refresh As Boolean = True, Optional ByVal Modifica As Boolean = True, Optional ByVal Selezione As Boolean = True, Optional StandardSelection As Boolean = True)
        InitializeComponent()
        sqlStringa = queryStrimg
        Me.Text = captionCustom
        fastDd = fastDropDown
        caption = whereField
        ' Each flag sets the visibility of the item on its own line through
        ' GridHelper.BoolToIndex; the pairing is by position, for example Grafici governs
        ' FindPanelItem and Refresh governs MultiSelectItem.
        OptionsMenu.Visibility = CType(GridHelper.BoolToIndex(Export), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(Grafici), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(NewRecord), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(RimuoviFiltri), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(Filtra), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(Refresh), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(Modifica), BarItemVisibility)
        ' Form_Load later calls brmMultiselect_CheckedChanged and
        ' brmToggleSelection_CheckedChanged, which set MultiSelect and MultiSelectMode again from
        ' the bar items' Checked state, so the values set here last only until the form loads.
        RecordView.OptionsSelection.MultiSelect = Selezione
        If StandardSelection Then
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' The sizes are narrowed to Short, so a width or height above 32767 throws
        ' OverflowException here.
        FormLauncher.RestoreFormBounds(Me, CShort(_x), CShort(_y))
    End Sub
    ''' <summary>
    ''' Undoes the ServiceRegistry.SetRecordsForm9(Me) call made in Load and saves the window bounds.
    ''' Exceptions are ignored, so closing is never blocked.
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ServiceRegistry.SetRecordsForm9(Nothing)
            FormLauncher.SaveFormBounds(Me)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Fills the two lookup editors and attaches them to their grid columns. Each editor's Tag
    ''' keeps the key passed to GridHelper.BindRepositoryLookUpFromFile, and both editors get the
    ''' same value and display arguments. It runs after the saved layout is loaded, both in
    ''' Form_Load and on every ReloadData. A failure, such as a column missing from the result,
    ''' shows a timed alert and stops at that step, so editors after it are not attached.
    ''' </summary>
    Private Sub Form_SplashScreeProtocollo()
        Try
            RepositoryItemButtonEditScaricaAllegato.Tag = CallerVerifier.GetString2(-1142659644)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemButtonEditScaricaAllegato, CStr(RepositoryItemButtonEditScaricaAllegato.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            RecordGrid.RepositoryItems.Add(Me.RepositoryItemButtonEditScaricaAllegato)
            RecordView.Columns(CallerVerifier.GetString2(-1144459760)).ColumnEdit = Me.RepositoryItemButtonEditScaricaAllegato
            RepositoryItemButtonEditVediSigla.Tag = CallerVerifier.GetString2(-1142635104)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemButtonEditVediSigla, CStr(RepositoryItemButtonEditVediSigla.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            RecordGrid.RepositoryItems.Add(Me.RepositoryItemButtonEditVediSigla)
            RecordView.Columns(CallerVerifier.GetString2(-1144058722)).ColumnEdit = Me.RepositoryItemButtonEditVediSigla
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144273031) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Hides four columns, sets captions on seven and fixed widths on eighteen, each looked up by
    ''' field name. The hidden ones include the id column read by the open and delete actions and
    ''' the JSON column read by _MetodoCaricaDati, so they stay in the data but not on screen.
    ''' Because this runs after the saved layout is loaded, its settings are the ones left in place
    ''' for the columns it names. A missing column raises an exception that skips the remaining
    ''' steps and shows a timed alert.
    ''' </summary>
    Private Sub SetGridColumns(ByVal view As GridView)
        Try
            RecordView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144279418)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144456678)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144468693)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144459760)).Caption = CallerVerifier.GetString2(-1144074188)
            RecordView.Columns(CallerVerifier.GetString2(-1144458943)).Caption = CallerVerifier.GetString2(-1142634836)
            RecordView.Columns(CallerVerifier.GetString2(-1144097806)).Caption = CallerVerifier.GetString2(-1142634871)
            RecordView.Columns(CallerVerifier.GetString2(-1144097957)).Caption = CallerVerifier.GetString2(-1142659155)
            RecordView.Columns(CallerVerifier.GetString2(-1144074335)).Caption = CallerVerifier.GetString2(-1142634864)
            RecordView.Columns(CallerVerifier.GetString2(-1144464172)).Caption = CallerVerifier.GetString2(-1142634893)
            RecordView.Columns(CallerVerifier.GetString2(-1144464154)).Caption = CallerVerifier.GetString2(-1144464635)
            RecordView.Columns(CallerVerifier.GetString2(-1144031413)).Width = 85
            RecordView.Columns(CallerVerifier.GetString2(-1144459760)).Width = 70
            RecordView.Columns(CallerVerifier.GetString2(-1144224905)).Width = 98
            RecordView.Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            RecordView.Columns(CallerVerifier.GetString2(-1142397089)).Width = 98
            RecordView.Columns(CallerVerifier.GetString2(-1142634914)).Width = 60
            RecordView.Columns(CallerVerifier.GetString2(-1144470095)).Width = 60
            RecordView.Columns(CallerVerifier.GetString2(-1144024114)).Width = 98
            RecordView.Columns(CallerVerifier.GetString2(-1144058722)).Width = 80
            RecordView.Columns(CallerVerifier.GetString2(-1142659264)).Width = 70
            RecordView.Columns(CallerVerifier.GetString2(-1144344218)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144230783)).Width = 300
            RecordView.Columns(CallerVerifier.GetString2(-1144458943)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144097806)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144097957)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144074335)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144464172)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144464154)).Width = 100
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886098) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Numbers data rows from 1 in the row indicator: handle 0 shows 1 and handle 9 shows 10.
    ''' Negative handles, such as group rows, keep their default text.
    ''' </summary>
    Private Sub Form_CustomDrawIndicateCell(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles RecordView.CustomDrawRowIndicator
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If (e.Info.IsRowIndicator And e.RowHandle >= 0) Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
    ''' <summary>
    ''' Runs sqlStringa through DataAccess when DataAccess.IsDirty is set, otherwise through
    ''' DataAccess2, with the same table name argument. The JSON column of each row is deserialized
    ''' into PaymentGateway2.ServiceInvoiceDetails, and its correlateId2, correlateIdFIM and
    ''' entryCompletion are copied into three columns of the same row. Any error shows a timed alert
    ''' and returns Nothing; the callers then fail on .DefaultView, which Form_Load reports and
    ''' ReloadData swallows.
    ''' </summary>
    Private Function _MetodoCaricaDati() As DataTable
        Dim rw As DataRow
        Dim dtGrigliaProtocolli As DataTable
        Dim Gestione As PaymentGateway2.ServiceInvoiceDetails
        Try
            dtGrigliaProtocolli = New DataTable
            If DataAccess.IsDirty Then
                dtGrigliaProtocolli = DataAccess.FillDataTable(sqlStringa, CallerVerifier.GetString2(-1144099859), DataAccess.Connection)
            Else
                dtGrigliaProtocolli = DataAccess2.FillDataTable(sqlStringa, CallerVerifier.GetString2(-1144099859))
            End If
            For Each rw In dtGrigliaProtocolli.Rows
                ' CStr on a DBNull JSON cell throws, and JSON that deserializes to Nothing throws
                ' on the next line; either one aborts the whole load, not just that row.
                Gestione = JsonConvert.DeserializeObject(Of PaymentGateway2.ServiceInvoiceDetails)(CStr(rw(CallerVerifier.GetString2(-1144468693))), PaymentGateway2.JsonSettings)
                rw.BeginEdit()
                rw(CallerVerifier.GetString2(-1144464172)) = Gestione.correlateId2
                rw(CallerVerifier.GetString2(-1144464154)) = Gestione.correlateIdFIM
                rw(CallerVerifier.GetString2(-1142659264)) = Gestione.entryCompletion
                rw.EndEdit()
            Next
            ' AcceptChanges makes the copied values the original ones, so every row reports
            ' Unchanged and the table holds no pending edits.
            dtGrigliaProtocolli.AcceptChanges()
            Return dtGrigliaProtocolli
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519884) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GridHelper.AddDefaultComboItems(CType(CategoryEditItem.Edit, RepositoryItemComboBox))
            ServiceRegistry.SetRecordsForm9(Me)
            CategoryEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))
            ' The view is made read-only right after binding, so rows change only through the menu
            ' actions, which write to the database and then reload.
            RecordGrid.DataSource = _MetodoCaricaDati().DefaultView
            RecordView.OptionsBehavior.Editable = False
            RecordView.OptionsFind.HighlightFindResults = True
            ' The handlers are called with Nothing arguments to push each bar item's current
            ' Checked state onto the view; AutoFilterRowItem is checked first so the auto-filter
            ' row starts visible.
            brmFindPanel_CheckedChanged(Nothing, Nothing)
            BarCheckItemGroupPanel_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem.Checked = True
            BarCheckItemFilterAuto_CheckedChanged(Nothing, Nothing)
            brmToggleSelection_CheckedChanged(Nothing, Nothing)
            brmMultiselect_CheckedChanged(Nothing, Nothing)
            ' FixColumns and the saved layout run before the lookup editors and SetGridColumns, so
            ' those last two calls decide the final editors, widths, captions and hidden flags of
            ' the columns they name.
            GridHelper.FixColumns(RecordGrid, RecordView, caption)
            GridHelper.LoadGridLayoutForForm(Me, RecordView)
            Form_SplashScreeProtocollo()
            SetGridColumns(RecordView)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' failed.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Checking keeps the find panel permanently shown; unchecking disallows it as well as hiding
    ''' it, so the user cannot reopen it until the item is checked again.
    ''' </summary>
    Private Sub brmFindPanel_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            RecordView.OptionsFind.AllowFindPanel = True
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()
        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()
        End If
    End Sub
    Private Sub BarCheckItemGroupPanel_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        RecordView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub BarCheckItemFilterAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    Private Sub brmPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        RecordView.ShowPrintPreview()
    End Sub
    Private Sub BarBtnExport_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CategoryApplyItem.ItemClick
        Try
            ' The export stops quietly if MainView is not a GridView; the category combo's current
            ' value, filled with default items in Form_Load, is passed to
            ' GridHelper.ExportGridView.
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.RecordGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If gridView Is Nothing Then Return
            GridHelper.ExportGridView(RecordGrid, gridView, CStr(CategoryEditItem.EditValue), False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ShowCustomization(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        GridHelper.SetCustomizationVisible(RecordView, True)
    End Sub
    Private Sub FilterEditorItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns(1) is the second column of the collection. With fewer than two columns the editor
        ' opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(RecordView)
    End Sub
    Private Sub HideAllColumns(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearFimItem.ItemClick
        ' The hide and show handlers differ only in the first flag passed to
        ' GridHelper.SetColumnsVisibility.
        GridHelper.SetColumnsVisibility(RecordView, False, False, False)
    End Sub
    Private Sub ShowAllColumns(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(RecordView, True, False, False)
    End Sub
    Private Sub brmToggleSelection_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' The caption follows the mode so the item names the selection mode in use: checked gives
        ' row selection, unchecked gives cell selection.
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selezione righe")
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub brmMultiselect_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        RecordView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub
    ''' <summary>
    ''' Reloads the grid from sqlStringa and then puts back the user's find text, filter and
    ''' focused row. The delete and clear handlers call it to refresh. It also
    ''' calls Form_SplashScreeProtocollo and SetGridColumns after the saved layout.
    ''' </summary>
    Public Sub ReloadData(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveLayoutItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The find text, filter and focused row are read before the data source changes, so
            ' they can be put back after the rebind and the layout load below.
            Dim findTxt As String = RecordView.FindFilterText
            Dim newFilterCriteria As DevExpress.Data.Filtering.CriteriaOperator = RecordView.ActiveFilterCriteria
            Dim newFilterString As String = RecordView.ActiveFilterString
            Dim fhr As Integer = RecordView.FocusedRowHandle
            RecordGrid.DataSource = _MetodoCaricaDati().DefaultView
            GridHelper.LoadGridLayoutForForm(Me, RecordView)
            Form_SplashScreeProtocollo()
            SetGridColumns(RecordView)
            RecordView.FindFilterText = findTxt
            ' The find filter is cleared and then applied with the saved text, so it is applied
            ' afresh to the new rows.
            RecordView.ApplyFindFilter(Nothing)
            RecordView.ApplyFindFilter(findTxt)
            RecordView.ActiveFilterCriteria = newFilterCriteria
            ' The filter string is assigned after the criteria object, so the string form decides
            ' the filter that finally stays.
            RecordView.ActiveFilterString = newFilterString
            ' Fills the auto-filter row cells from the restored filter so they match it.
            RecordView.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by row handle, not by record: with focus on handle 5 and one
            ' earlier row deleted, handle 5 now holds the record that was at handle 6.
            RecordView.FocusedRowHandle = fhr
        Catch
        Finally
            ' The wait form shown at the start is closed whether or not the reload failed; errors
            ' themselves are swallowed by the empty Catch.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        RecordView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub
    Private Sub RecordView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordView.DoubleClick
        ' GetDataRow returns Nothing for a group row or when no row is focused, and then nothing
        ' opens.
        Dim dataRow0 As DataRow = RecordView.GetDataRow(RecordView.FocusedRowHandle)
        If dataRow0 Is Nothing Then Exit Sub
        ' The detail is opened by the focused row's id column, converted with CInt, and RecordGrid
        ' and RecordView are passed along with it.
        FormLauncher.OpenGridDetail(Me, CInt(dataRow0(CallerVerifier.GetString2(-1144101327))), RecordGrid, String.Empty, Nothing, False, Nothing, RecordView, Nothing, Nothing)
    End Sub
    Private Sub brmNascondi_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowFooterItem.CheckedChanged
        RecordView.OptionsView.ShowFooter = ShowFooterItem.Checked
    End Sub
    ''' <summary>
    ''' Opens a detail for the id held in one of the columns SetGridColumns hides; a DBNull value
    ''' shows a translated warning instead. Errors, including the one raised when no row is focused,
    ''' are swallowed.
    ''' </summary>
    Private Sub DetailsMenuItem_Click(sender As Object, e As EventArgs) Handles DetailsMenuItem.Click
        Try
            Dim dataRow As DataRow = RecordView.GetDataRow(RecordView.FocusedRowHandle)
            If dataRow(CallerVerifier.GetString2(-1144279418)) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142634969)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenGridDetail(Me, CInt(dataRow(CallerVerifier.GetString2(-1144279418))), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the grid acts like a double-click; the Try here also catches errors from
    ''' RecordView_DoubleClick, such as an id that CInt cannot convert.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RecordView.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                RecordView_DoubleClick(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub
    Private Sub OpenWindowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenWindowItem.ItemClick
        ' The layout form is owned by this one, so it stays above it, minimizes with it and closes
        ' with it.
        Dim f As New GridLayoutForm(Me, RecordView)
        Me.AddOwnedForm(f)
        f.Show()
    End Sub
    ''' <summary>
    ''' Follows the same pattern as DetailsMenuItem_Click but reads another hidden column and opens
    ''' a look-up search grid; its warning text is shown without translation.
    ''' </summary>
    Private Sub OpenRecordMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRecordMenuItem.Click
        Try
            Dim dr As DataRow = RecordView.GetDataRow(RecordView.FocusedRowHandle)
            If dr(CallerVerifier.GetString2(-1144456678)) Is DBNull.Value Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142634969), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(dr(CallerVerifier.GetString2(-1144456678))), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
            End If
        Catch
        End Try
    End Sub
    Private Sub OpenSelectedRecordMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSelectedRecordMenuItem.Click
        RecordView_DoubleClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Builds one delete statement per selected row from its id, then asks once for the whole
    ''' batch. A row with any of the four fields captioned in SetGridColumns filled gets its own
    ''' Yes/No/Cancel prompt defaulting to No; any answer but Yes, Cancel included, skips only that
    ''' row and the loop goes on. Example: three selected rows, one of them filled and answered No,
    ''' give two statements and a batch prompt showing 2.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Try
            Dim dr As DataRow
            Dim deleteScripts As New List(Of String)
            Dim selectedRows As Integer() = RecordView.GetSelectedRows()
            Dim message As String = String.Empty
            Dim proceed As Boolean
            For Each rowHandle As Integer In selectedRows
                dr = RecordView.GetDataRow(rowHandle)
                ' Selected group rows have no DataRow and are skipped.
                If dr Is Nothing Then Continue For
                proceed = True
                If dr(CallerVerifier.GetString2(-1144458943)).ToString.Length > 0 Or dr(CallerVerifier.GetString2(-1144097806)).ToString.Length > 0 Or dr(CallerVerifier.GetString2(-1144097957)).ToString.Length > 0 Or dr(CallerVerifier.GetString2(-1144074335)).ToString.Length > 0 Then
                    message = String.Format(CallerVerifier.GetString2(-1142634552), dr(CallerVerifier.GetString2(-1142634914)))
                    If Not XtraMessageBox.Show(message, CallerVerifier.GetString2(-1144075163), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then proceed = False
                End If
                ' Each statement is the row's id cell value placed between two fixed pieces of
                ' text.
                If proceed Then deleteScripts.Add(CStr(CallerVerifier.GetString2(-1142634253) & RecordView.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)))
            Next
            If deleteScripts.Count > 0 AndAlso XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143201958)), deleteScripts.Count), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' ReloadData runs only when RunScriptsWithProgressAndSql returns True; otherwise
                ' the grid keeps showing the rows it had.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, deleteScripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then ReloadData(Nothing, Nothing)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub SearchMenuItem_Click(sender As Object, e As EventArgs) Handles SearchMenuItem.Click
        FormLauncher.OpenLookUpForm(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Clears the FIM-related fields in the focused row's stored JSON and writes it back. The JSON
    ''' is read from the database by the row's id, not taken from the grid, so every field not
    ''' cleared below keeps its current stored value.
    ''' </summary>
    Private Sub ClearFimMenuItem_Click(sender As Object, e As EventArgs) Handles ClearFimMenuItem.Click
        Try
            Dim Gestione As PaymentGateway2.ServiceInvoiceDetails
            Dim json As String = DataAccess2.ExecuteScalarString(String.Format(CallerVerifier.GetString2(-1142634323), RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144101327)))))
            Gestione = JsonConvert.DeserializeObject(Of PaymentGateway2.ServiceInvoiceDetails)(json, PaymentGateway2.JsonSettings)
            ' When the JSON deserializes to Nothing the method returns without writing or
            ' reloading.
            If Gestione Is Nothing Then Return
            Gestione.FIMNumber = String.Empty
            Gestione.FIMAA = String.Empty
            ' Both dates become Date.MinValue and TimId2 becomes Nothing; entryCompletion is left
            ' unchanged, so its grid column keeps its value after the reload.
            Gestione.FIMIssueDate = Date.MinValue
            Gestione.FIMIssueTime = Date.MinValue
            Gestione.QrCode = String.Empty
            Gestione.TimId2 = Nothing
            Gestione.correlateId2 = String.Empty
            Gestione.correlateIdFIM = String.Empty
            json = JsonConvert.SerializeObject(Gestione, PaymentGateway2.JsonSettings)
            ' The update text is stored in the shared DataAccess.ControlTypeName and uses one of
            ' two fragments chosen by DataAccess.IsDirty, the same flag that picks the executor
            ' below. AppHelper.EscapeQuotes is applied to the JSON before it is placed in the
            ' text.
            DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1142634385), If(DataAccess.IsDirty, CallerVerifier.GetString2(-1142634168), CallerVerifier.GetString2(-1142634116)), AppHelper.EscapeQuotes(json), RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144101327))))
            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
            Else
                DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
            End If
            ' Reloading after either path rebuilds the JSON-derived columns from the new JSON, so
            ' both correlate id columns show empty; errors at any step show a message box.
            ReloadData(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
End Class
