' Shows a DevExpress grid of rows loaded by a provider-specific query, with an extra mark column
' in which the user ticks rows, and keeps a live count of ticked rows in a status bar item. The
' constructor picks the query text and the toolbar options. Load then calls L_Set to fill the
' grid, applies the toolbar item states to the view, sizes the columns, attaches four lookup
' editors and finally pre-ticks the rows named in the initial filter. Bulk actions (_Hepsi, _Sec,
' SelectRowsByNames) write the mark column inside a BeginUpdate block and then call
' UpdateSelectionCount once. __Secim joins the key values of ticked rows for a batch form, other
' items act on the focused row or the grid's selected rows, and many bar items just forward to the
' matching menu handler.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class SelectionGridForm2
    ''' <summary>
    ''' Built once in the constructor and reused by every L_Set call, so a refresh re-runs the same
    ''' query.
    ''' </summary>
    Dim QueryText As String
    Dim CariKodu As String
    ''' <summary>
    ''' Count of ticked rows last computed by UpdateSelectionCount and shown in CountStaticItem.
    ''' </summary>
    Dim SelectedCount As Integer
    ''' <summary>
    ''' While True, UpdateSelectionCount returns at once. _Hepsi and _Sec set it around their loops
    ''' so per-cell change events skip counting and one full count runs at the end.
    ''' </summary>
    Public IsReloading As Boolean = False
    ''' <summary>
    ''' Comma-separated key values to tick after Load. It is never Nothing after the constructor, so
    ''' Load can read its Length without a null check.
    ''' </summary>
    Dim FilterText As String

    ''' <summary>
    ''' Four lookup editors, each bound in Load to its own source and assigned as the ColumnEdit of
    ''' one grid column.
    ''' </summary>
    Dim rpo1 As New RepositoryItemLookUpEdit
    Dim rpo2 As New RepositoryItemLookUpEdit
    Dim rpo3 As New RepositoryItemLookUpEdit
    Dim rpo4 As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' multiSelect and rowSelectMode check or uncheck MultiSelectItem and MultiSelectModeItem. Load
    ''' applies the view's MultiSelect and MultiSelectMode from those items, so both choices hold.
    ''' </summary>
    Public Sub New(Optional formWidth As Integer = 1024, Optional formHeight As Integer = 728, Optional recordId As String = "", Optional extraText As String = "",
        Optional showViewMenu As Boolean = True,
        Optional showFindPanel As Boolean = True,
        Optional showGroupPanel As Boolean = True,
        Optional showAutoFilter As Boolean = True,
        Optional showFilterEditor As Boolean = True,
        Optional showMultiSelect As Boolean = True,
        Optional showMultiSelectMode As Boolean = True,
        Optional multiSelect As Boolean = True,
        Optional rowSelectMode As Boolean = True,
        Optional initialFilter As String = "")
        InitializeComponent()
        ' A Nothing argument is turned into an empty string here, and an empty string makes Load
        ' skip SelectRowsByNames.
        FilterText = initialFilter
        If FilterText Is Nothing Then
            FilterText = String.Empty
        End If
        ' Both branches start from the same prefix and provider name. Only the local-mode branch
        ' adds a qualified path built by DataAccess.BuildQualifiedPath.
        If DataAccess.IsLocalMode Then
            QueryText = CallerVerifier.GetString2(-1142934482) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1142933870) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142933647), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142933672)
        Else
            QueryText = CallerVerifier.GetString2(-1142934482) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1142932557)
        End If
        CariKodu = recordId

        ' Each show flag becomes a bar item visibility through GridHelper.BoolToIndex, so a hidden
        ' item cannot be toggled by the user, but Load still applies its checked state.
        ViewSubItem.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)
        ' Load reapplies these two from MultiSelectItem (MultiSelectItem_CheckedChanged) and
        ' MultiSelectModeItem (MultiSelectModeItem_CheckedChanged), so the items are set from them first.
        MultiSelectItem.Checked = multiSelect
        MultiSelectModeItem.Checked = rowSelectMode
        ' The view options are set here directly as well, so they already match the arguments
        ' before Load re-applies them from the items.
        MainGridView.OptionsSelection.MultiSelect = multiSelect

        If rowSelectMode Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    ''' <summary>
    ''' Saves the window bounds for the next RestoreFormBounds call and clears this form from
    ''' ServiceRegistry. Any error is swallowed so closing always completes.
    ''' </summary>
    Private Sub SelectionGridForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetSelectionGridForm2(Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads the query into a new DataTable and binds it. Each call builds a fresh table, so a
    ''' refresh drops every mark the user set before.
    ''' </summary>
    Private Sub L_Set()
        Try
            Dim dt As DataTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144099859))
            ' Adds the mark column to the table after the query has run, so it holds no database
            ' data and exists only on the client.
            Dim Dc_Nl As DataColumn = New DataColumn(CallerVerifier.GetString2(-1144258481),
            System.Type.GetType(CallerVerifier.GetString2(-1144185892)))
            ' Non-nullable with a default of False, so every loaded row starts unticked and
            ' comparisons with True never meet DBNull.
            Dc_Nl.AllowDBNull = False
            Dc_Nl.DefaultValue = False
            dt.Columns.Add(Dc_Nl)
            ' Moves the mark column to position 1, right after the first query column.
            dt.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)

            ' Binding the DefaultView lets the grid's filtering and sorting work on the view
            ' without changing the table.
            DataGrid.DataSource = dt.DefaultView
        Catch ex As Exception
            ' A failed query leaves the previous data source in place and shows the message for
            ' 10000 milliseconds.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Makes every column read-only. Load calls it before re-enabling editing on the mark column
    ''' alone, so only that column can be changed.
    ''' </summary>
    Private Sub GridChecked()
        For col As Integer = 0 To MainGridView.Columns.Count - 1
            MainGridView.Columns(col).OptionsColumn.AllowEdit = False
        Next
    End Sub
    ''' <summary>
    ''' The order matters: the data must be bound by L_Set before any column is looked up by name,
    ''' and the toolbar handlers run after binding so their options apply to the loaded view.
    ''' </summary>
    Private Sub SelectionGridForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' 980 by 750 is passed to RestoreFormBounds next to this form; the constructor's width
            ' and height arguments are not used here.
            FormLauncher.RestoreFormBounds(Me, 980, 750)
            ServiceRegistry.SetSelectionGridForm2(Me)
            ' Registers this instance in ServiceRegistry; the FormClosed handler clears it again.
            L_Set()
            MainGridView.OptionsBehavior.Editable = True
            MainGridView.OptionsFind.HighlightFindResults = True
            ' Forces the find panel on and then calls the handler directly, because setting
            ' Checked to a value it already has raises no CheckedChanged event.
            FindPanelItem.Checked = True
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem.Checked = True
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            ' These calls apply the checked states set in the constructor, including the caption
            ' text that only MultiSelectModeItem_CheckedChanged sets.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            ' Makes all columns read-only first; the next lines turn editing back on for the mark
            ' column, pin it to the left and tint it so it stands out.
            GridChecked()
            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = FixedStyle.Left
            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink

            ' The key column used by lookups, SelectRowsByNames and __Secim is hidden from view
            ' but stays in the view's column set, so cell reads by column still work.
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1143139428)).Visible = True
            MainGridView.Columns(CallerVerifier.GetString2(-1143139428)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144099950)).Width = 50
            MainGridView.Columns(CallerVerifier.GetString2(-1144246835)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144246832)).Width = 190
            MainGridView.Columns(CallerVerifier.GetString2(-1143128138)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144235074)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234618)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144058722)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144256874)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1143204013)).Width = 120
            MainGridView.Columns(CallerVerifier.GetString2(-1144074188)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1143173852)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1142947673)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144250215)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144231721)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144234915)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1142924416)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1142924447)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144248878)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144249483)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144234822)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234902)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234915)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144249428)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144246849)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144231946)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144232054)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144232116)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144233559)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144235857)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1143139493)).Width = 70

            ' The Tag holds the source name passed to BindRepositoryLookUpFromFile. Each editor is
            ' added to DataGrid.RepositoryItems before it becomes a ColumnEdit.
            rpo1.Tag = CallerVerifier.GetString2(-1142947690)
            GridHelper.BindRepositoryLookUpFromFile(rpo1, CStr(rpo1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rpo1)
            MainGridView.Columns(CallerVerifier.GetString2(-1144058722)).ColumnEdit = rpo1

            rpo2.Tag = CallerVerifier.GetString2(-1142947418)
            GridHelper.BindRepositoryLookUpFromFile(rpo2, CStr(rpo2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rpo2)
            MainGridView.Columns(CallerVerifier.GetString2(-1144074188)).ColumnEdit = rpo2

            rpo3.Tag = CallerVerifier.GetString2(-1142947134)
            GridHelper.BindRepositoryLookUpFromFile(rpo3, CStr(rpo3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rpo3)
            MainGridView.Columns(CallerVerifier.GetString2(-1143173852)).ColumnEdit = rpo3

            rpo4.Tag = CallerVerifier.GetString2(-1142947327)
            GridHelper.BindRepositoryLookUpFromFile(rpo4, CStr(rpo4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rpo4)
            MainGridView.Columns(CallerVerifier.GetString2(-1144250215)).ColumnEdit = rpo4

            ' Runs last so GridHelper.FixColumns sees the final widths, visibility and editors.
            GridHelper.FixColumns(DataGrid, MainGridView, String.Empty)
        Catch ex As Exception
            ' The splash is closed before the message box so it does not sit on top of the error;
            ' the Finally block closes it again without harm.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block runs even after an error, so the form is always translated,
            ' centred and cleared of its splash, and the initial filter is still applied if any
            ' rows loaded.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
            Me.CenterToScreen()
            If FilterText.Length > 0 Then
                SelectRowsByNames(FilterText)
            End If
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the find panel on or off together with AlwaysVisible, so when on it cannot be closed
    ''' from inside the grid.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    ''' <summary>
    ''' Load calls this with Nothing arguments, so it must read the item state and not the event
    ''' data; the other CheckedChanged handlers follow the same rule.
    ''' </summary>
    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    ''' <summary>
    ''' Opens the grid's column customization window.
    ''' </summary>
    Private Sub ShowCustomization(sender As Object, e As ItemClickEventArgs) Handles ApplySelectionItem.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub
    ''' <summary>
    ''' GridHelper.ShowFilterEditorOnSecondColumn opens the filter editor; its name ties it to the
    ''' view's second column.
    ''' </summary>
    Private Sub W_cstm_SutunIslemleri_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub
    ''' <summary>
    ''' Hides every column through GridHelper.SetColumnsVisibility; ShowAllColumns below makes them
    ''' visible again.
    ''' </summary>
    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles ClearHighlightItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub
    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles ApplyHighlightItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    ''' <summary>
    ''' Swaps both the caption and the select mode, so the caption always names the mode in use.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect

        End If

    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub
    ''' <summary>
    ''' Reloads the data and then recounts. Because L_Set gives a fresh table with every mark False,
    ''' the count normally drops to 0. Errors are ignored so the splash still closes.
    ''' </summary>
    Public Sub RefreshData(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            L_Set()
            UpdateSelectionCount(-1, False)
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub Btn_Kapat_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts ticked rows over the view's data rows. With i = -1 it reads every stored value.
    ''' Otherwise row i counts by B_Tersi, the value about to be stored, and the other rows by their
    ''' stored values. Example: marks True, False, False and the user ticks row 1, giving row 0 one
    ''' and row 1 one, so 2.
    ''' </summary>
    Public Sub UpdateSelectionCount(i As Integer, B_Tersi As Boolean)
        Try
            ' Skipped during bulk updates; the bulk method counts once after clearing the flag.
            If IsReloading Then Exit Sub
            Try
                Dim Sec As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                ' Reset before the loop; if a read fails partway, the Finally block still shows
                ' the partial count.
                SelectedCount = 0
                For RowIndex2 As Integer = 0 To MainGridView.DataRowCount - 1
                    If i = -1 Then
                        If MainGridView.GetRowCellValue(RowIndex2, Sec) = True Then
                            SelectedCount += 1
                        End If
                    ElseIf RowIndex2 = i Then
                        ' During CellValueChanging the cell still holds the old value, so the
                        ' incoming value decides whether row i counts.
                        If B_Tersi Then
                            SelectedCount += 1
                        End If
                    ElseIf MainGridView.GetRowCellValue(RowIndex2, Sec) = True Then
                        SelectedCount += 1
                    End If
                Next
            Catch
            Finally
                ' Runs even when the loop throws, so the label always shows the latest
                ' SelectedCount.
                CountStaticItem.Caption = SelectedCount.ToString()
            End Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Updates the count as soon as a mark cell is being edited, before the new value is stored.
    ''' </summary>
    Private Sub W_GridView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanging

        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            UpdateSelectionCount(e.RowHandle, CBool(e.Value))
        End If
    End Sub
    ''' <summary>
    ''' After the value is stored a full recount runs, which corrects the count even if the changing
    ''' event used a different row index.
    ''' </summary>
    Private Sub W_GridView_CellValueChanged2(sender As Object, e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanged

        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            UpdateSelectionCount(-1, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets the mark of every data row in the view to Bool. It loops up to DataRowCount, so rows
    ''' removed by an active filter keep their marks.
    ''' </summary>
    Private Sub _Hepsi(Bool As Boolean)
        Try
            IsReloading = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim Col As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            ' BeginUpdate holds back repainting until EndUpdate in the Finally block, which always
            ' runs.
            DataGrid.BeginUpdate()

            For i As Integer = 0 To MainGridView.DataRowCount - 1
                MainGridView.SetRowCellValue(i, Col, Bool)
            Next

        Catch
        Finally
            ' EndUpdate and the flag reset come before the recount so the count reads the final
            ' values and is not skipped.
            DataGrid.EndUpdate()
            IsReloading = False
            UpdateSelectionCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks each data row whose key value, as a string, is in the comma-separated list and unticks
    ''' every other row, so an earlier manual selection is replaced. Items are compared as-is
    ''' without trimming: "12, 15" yields "12" and " 15", and the second never equals "15".
    ''' </summary>
    Public Sub SelectRowsByNames(TextFilter As String)
        Try
            Dim FilterList As New List(Of String)

            Dim DataArray() As String = TextFilter.Split({","c})

            FilterList.AddRange(DataArray)

            ' Both columns are fetched by field name; if either is missing, the outer catch shows
            ' an alert and no rows change.
            Dim BarkodGriss As GridColumn = MainGridView.Columns(CallerVerifier.GetString2(-1144258481))
            Dim Barkod As GridColumn = MainGridView.Columns(CallerVerifier.GetString2(-1144101327))
            Try
                DataGrid.BeginUpdate()
                For satir As Integer = 0 To MainGridView.DataRowCount - 1

                    If FilterList.Contains(CStr(MainGridView.GetRowCellValue(satir, Barkod))) Then
                        MainGridView.SetRowCellValue(satir, BarkodGriss, True)
                    Else
                        MainGridView.SetRowCellValue(satir, BarkodGriss, False)
                    End If
                Next
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                ' Ends the update and recounts whether or not the loop failed.
                DataGrid.EndUpdate()
                UpdateSelectionCount(-1, False)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the mark to Bool only on the rows the grid currently has selected, as opposed to
    ''' _Hepsi, which covers every data row.
    ''' </summary>
    Private Sub _Sec(Bool As Boolean)
        Try
            IsReloading = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim Col As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            DataGrid.BeginUpdate()
            ' Row handles of the grid's own selection, which depends on the MultiSelect and
            ' MultiSelectMode options set from the toolbar.
            Dim indexes As Integer() = MainGridView.GetSelectedRows()
            For Each index As Integer In indexes
                MainGridView.SetRowCellValue(index, Col, Bool)
            Next index
        Catch

        Finally
            DataGrid.EndUpdate()
            IsReloading = False
            UpdateSelectionCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Menu items and the matching bar items below call _Hepsi or _Sec the same way, so both paths
    ''' behave the same.
    ''' </summary>
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        _Hepsi(True)
    End Sub
    Private Sub DeselectAllMenuItem_Click(sender As Object, e As EventArgs) Handles DeselectAllMenuItem.Click
        _Hepsi(False)
    End Sub
    Private Sub MarkRowsMenuItem_Click(sender As Object, e As EventArgs) Handles MarkRowsMenuItem.Click
        _Sec(True)
    End Sub
    Private Sub UnmarkRowsMenuItem_Click(sender As Object, e As EventArgs) Handles UnmarkRowsMenuItem.Click
        _Sec(False)
    End Sub
    Private Sub SelectRowsBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectRowsBarItem.ItemClick
        _Hepsi(True)
    End Sub
    Private Sub W_B_Temizle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeselectRowsBarItem.ItemClick
        _Hepsi(False)
    End Sub
    Private Sub MarkSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MarkSelectedItem.ItemClick
        _Sec(True)
    End Sub
    Private Sub UnmarkSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UnmarkSelectedItem.ItemClick
        _Sec(False)
    End Sub

    ''' <summary>
    ''' Collects the ticked keys and opens BatchActionForm with them, owned by this form. If nothing
    ''' is ticked, a warning is shown instead.
    ''' </summary>
    Private Sub bba1_ItemClick(sender As Object, e As EventArgs) Handles ShowSelectedNamesMenuItem.Click
        Try
            Dim it As String = __Secim()
            If it.Length > 0 Then
                ' A new BatchActionForm is created only when FormLauncher.ActivateOwnedForm
                ' returns False for this name.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142924305)) Then
                    Dim actionForm As BatchActionForm = New BatchActionForm(it)
                    Me.AddOwnedForm(actionForm)
                    actionForm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143128163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Joins the key value of every ticked data row, appending a separator after each and then
    ''' dropping the final character. Returns an empty string when nothing is ticked or any read
    ''' fails.
    ''' </summary>
    Private Function __Secim() As String
        Try
            ' Commits a mark still being edited in the active cell, so a checkbox clicked just
            ' before the command is counted.
            MainGridView.PostEditor()
            MainGridView.UpdateCurrentRow()
            Dim r As String = String.Empty
            Dim row As Integer
            Dim Sec As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            Dim Barkod As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))

            For row = 0 To MainGridView.DataRowCount - 1
                If CBool(MainGridView.GetRowCellValue(row, Sec)) Then
                    r = r & MainGridView.GetRowCellValue(row, Barkod).ToString & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If r.Length > 0 Then
                r = r.Substring(0, r.Length - 1)
            End If
            Return r
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function


    Private Sub W_GridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
        Try
            ' GetDataRow gives the DataRow behind the focused row. With no focused data row it
            ' yields Nothing, the key read then throws, and the empty Catch ignores the click.
            Dim currentRowData As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(currentRowData(CallerVerifier.GetString2(-1144101327))), DataGrid, String.Empty, Nothing, False, Nothing, MainGridView, Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub W_GridView_Sec(sender As Object, e As EventArgs) Handles OpenSelectedMenuItem.Click
        W_GridView_DoubleClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Opens RecordGridForm53 for the focused row, passing the key column name, the text of another
    ''' column and the key as an integer. It stops with an error message when the focused key is
    ''' empty.
    ''' </summary>
    Private Sub W_Yan1_ItemClick(sender As Object, e As EventArgs) Handles OpenEntryMenuItem.Click
        Try
            If AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' An already open owned form with this name is activated instead of opening a second
            ' one.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208788)) Then
                ' The key column is converted with CInt. A non-numeric key throws here and the catch
                ' shows the error as an alert.
                Dim recordForm As RecordGridForm53 = New RecordGridForm53(CallerVerifier.GetString2(-1144101327), CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144246832)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Me.AddOwnedForm(recordForm)
                recordForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Same guard and launch pattern as W_Yan1_ItemClick, but opens RecordGridForm42.
    ''' </summary>
    Private Sub W_Yan2_ItemClick(sender As Object, e As EventArgs) Handles OpenEditMenuItem.Click
        Try
            If AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208847)) Then
                Dim recordForm As RecordGridForm42 = New RecordGridForm42(CallerVerifier.GetString2(-1144101327), CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144246832)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Me.AddOwnedForm(recordForm)
                recordForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Same guard and launch pattern, but opens ProductImageForm, whose first argument is a
    ''' different name from the key column name used by the record forms.
    ''' </summary>
    Private Sub W_Yan3_ItemClick(sender As Object, e As EventArgs) Handles OpenViewMenuItem.Click
        Try
            If AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208407)) Then
                Dim imageForm As ProductImageForm = New ProductImageForm(CallerVerifier.GetString2(-1144208395), CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144246832)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Me.AddOwnedForm(imageForm)
                imageForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowAboutMenuItem_Click(sender As Object, e As EventArgs) Handles ShowAboutMenuItem.Click
        AppHost.AppHost.AboutForm.Show(Me)
    End Sub

    ''' <summary>
    ''' Each bar item below forwards to the menu handler with the same action, passing Nothing for
    ''' both arguments; those handlers do not read them.
    ''' </summary>
    Private Sub OpenEntryBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenEntryBarItem.ItemClick
        W_Yan1_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub OpenEditBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenEditBarItem.ItemClick
        W_Yan2_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub OpenViewBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenViewBarItem.ItemClick
        W_Yan3_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ShowAboutBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowAboutBarItem.ItemClick
        ShowAboutMenuItem_Click(Nothing, Nothing)
    End Sub
    Private Sub ShowSelectedBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowSelectedBarItem.ItemClick
        bba1_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub OpenSelectedBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenSelectedBarItem.ItemClick
        W_GridView_Sec(Nothing, Nothing)
    End Sub
    Private Sub SelectAllBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAllBarItem.ItemClick
        SelectAllMenuItem_Click(Nothing, Nothing)
    End Sub
    Private Sub DeselectAllBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeselectAllBarItem.ItemClick
        DeselectAllMenuItem_Click(Nothing, Nothing)
    End Sub
    Private Sub MarkBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MarkBarItem.ItemClick
        MarkRowsMenuItem_Click(Nothing, Nothing)
    End Sub
    Private Sub UnmarkBarItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UnmarkBarItem.ItemClick
        UnmarkRowsMenuItem_Click(Nothing, Nothing)
    End Sub
    Private Sub W_Dialog_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseBarItem.ItemClick
        Me.Close()
    End Sub
    Private Sub OpenDetailMenuItem_Click(sender As Object, e As EventArgs) Handles OpenDetailMenuItem.Click
        W_GridView_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub OpenFolderItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenFolderItem.ItemClick
        bba1_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Passes the focused row's path column value to Process.Start, so the shell opens it with its
    ''' associated program. An empty value does nothing, and a start failure is shown as an alert.
    ''' </summary>
    Private Sub W_t_ItemClick(sender As Object, e As EventArgs) Handles ProcessMenuItem.Click
        Try
            If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143204013)))) Then
                Process.Start(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143204013))))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a fixed program with a formatted argument built from the directory part of the
    ''' focused row's path value. Errors are silently ignored.
    ''' </summary>
    Private Sub W_t1_ItemClick(sender As Object, e As EventArgs) Handles OpenFolderMenuItem.Click
        Try
            System.Diagnostics.Process.Start(CallerVerifier.GetString2(-1144131564), String.Format(CallerVerifier.GetString2(-1144131079), System.IO.Path.GetDirectoryName(CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, CallerVerifier.GetString2(-1143204013))))))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a file for the focused row, writes the new path to the database with the
    ''' row's key and reloads. F2 on the form runs the same action.
    ''' </summary>
    Private Sub W_bt2_Click(sender As Object, e As EventArgs) Handles ApplyFieldChangeMenuItem.Click
        Try
            Dim webreferans As String = String.Empty
            If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143204013)))) Then
                webreferans = CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143204013))))
            End If
            ' The current value seeds the file dialog; an empty string is passed when the row has
            ' none.
            Dim WebDosyaYolu As String = AppHelper.BrowseForExistingFile(webreferans, False, DatabaseHelper.ImageFileFilter)
            ' Nothing is written when the dialog returns an empty string (cancel) or the same path
            ' as before.
            If WebDosyaYolu.Length > 0 And WebDosyaYolu <> webreferans Then
                ' The chosen path goes through AppHelper.EscapeQuotes before it is put into the
                ' statement text; the key value is appended as it is.
                Dim konumTxt As String = CallerVerifier.GetString2(-1142946992) & AppHelper.EscapeQuotes(WebDosyaYolu) & CallerVerifier.GetString2(-1144099705) & MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262)
                Dim khgg As String = String.Empty
                Dim EO2 As Integer = 0
                DataAccess2.ExecuteNonQueryWithProgress(konumTxt, khgg, EO2, 30)
                ' Reloading rebuilds the table, which clears every mark in the grid.
                RefreshData(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' When the image toggle is on, loads the image file named in the newly focused row's path
    ''' column into ImageEditItem, or clears it when that cell is empty. A missing or unreadable
    ''' file leaves the previous image in place.
    ''' </summary>
    Private Sub W_GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles MainGridView.FocusedRowChanged

        Try
            If ToggleImageItem.Checked Then
                ' The old image is kept so it can be disposed only after the editor holds its
                ' replacement, which releases the file that Image.FromFile opened.
                Dim oldImage As Image = TryCast(ImageEditItem.EditValue, Image)
                If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(e.FocusedRowHandle, CallerVerifier.GetString2(-1143204013))) Then
                    ImageEditItem.EditValue = Image.FromFile(CStr(MainGridView.GetRowCellValue(e.FocusedRowHandle, CallerVerifier.GetString2(-1143204013))))
                Else
                    ImageEditItem.EditValue = Nothing
                End If
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only shows or hides the panel. Images load on the next focus change and not when the toggle
    ''' is switched on.
    ''' </summary>
    Private Sub ToggleImageItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ToggleImageItem.CheckedChanged
        If ToggleImageItem.Checked Then
            StatusPanel.Visible = True
        Else
            StatusPanel.Visible = False
        End If
    End Sub
    Private Sub SelectionGridForm2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F2 Then
            W_bt2_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with the count of selected rows, then handles each selected row by a
    ''' flag column. Rows whose flag is False get an alert naming them; other rows go to
    ''' WooCommerceSync.UpdateVisibilityAsync with their key and another column value.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Try
            Dim selectedRows As Integer() = MainGridView.GetSelectedRows()
            ' Only Yes continues. No and Cancel both return, and the default button is No.
            If Not (XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143139562)), selectedRows.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1143139223)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Return
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            For Each rowHandle As Integer In selectedRows
                ' Compares the cell with False directly, so the row is taken as blocked only when
                ' the cell holds a value equal to False.
                If MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143128138))) = False Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143139286) & MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144246835))) & CallerVerifier.GetString2(-1143139273), 10000)
                Else
                    WooCommerceSync.UpdateVisibilityAsync(CInt(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))), CStr(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143138854)))), True, True)
                End If
            Next
        Catch ex As Exception
            ' Closes the splash before the alert so the message is not covered. The Finally block
            ' closes it again on every path.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099484) & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
