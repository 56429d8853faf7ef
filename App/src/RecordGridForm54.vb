' Shows a DevExpress grid of records where the user ticks rows in a "Status" checkbox column and
' then works on the ticked rows. LoadGrid fills a DataTable, adds the Status, TenDonHang and
' FlagCompleted columns, copies lookup values into each row, and binds the table's DefaultView.
' The Load handler must run LoadGrid before it configures columns, because the columns only exist
' once the grid is bound. The bulk tick routines raise the shared IsUpdating flag while they write
' cells, then call UpdateSelectedCount once to refresh the ticked-row counter. The menu and bar
' items are thin entry points that route into a few shared handlers.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordGridForm54
    ''' <summary>
    ''' Query text handed to DataAccess2.FillDataTable; the constructor picks one of two values
    ''' depending on DataAccess.IsLocalMode.
    ''' </summary>
    Private Filter As String
    Private sID As String
    ''' <summary>
    ''' Count of ticked Status rows from the last UpdateSelectedCount pass; it is reset to 0 at the
    ''' start of each pass and shown in SelectedCountItem.
    ''' </summary>
    Private Range1tyness As Integer
    ''' <summary>
    ''' While True, UpdateSelectedCount returns at once, so bulk loops that write many Status cells
    ''' get one recount at the end instead of one per cell.
    ''' </summary>
    Public IsUpdating As Boolean = False
    ''' <summary>
    ''' Comma-separated list of keys whose rows are ticked once loading finishes; an empty string
    ''' means no preselection.
    ''' </summary>
    Private ws_FontSize As String

    ''' <summary>
    ''' Each of F through F6 sets whether one toolbar item is visible, converted through
    ''' GridHelper.BoolToIndex into a BarItemVisibility value. AllowMultiSelect and
    ''' OS_MultiSelectMode__ set the view's first selection options, but the Load handler later
    ''' replaces them with the states of MultiSelectItem and MultiSelectModeItem.
    ''' </summary>
    Public Sub New(Optional ByVal W As Integer = 1024, Optional ByVal H As Integer = 728, Optional ByVal YY As String = "",
                   Optional ByVal DD As String = "",
                   Optional ByVal F As Boolean = True,
                   Optional ByVal F1 As Boolean = True,
                   Optional ByVal F2 As Boolean = True,
                   Optional ByVal F3 As Boolean = True,
                   Optional ByVal F4 As Boolean = True,
                   Optional ByVal F5 As Boolean = True,
                   Optional ByVal F6 As Boolean = True,
                   Optional ByVal AllowMultiSelect As Boolean = True,
                   Optional ByVal OS_MultiSelectMode__ As Boolean = True, Optional ByVal ws As String = "")

        InitializeComponent()

        ws_FontSize = ws

        ' Turns Nothing into an empty string so the Length check in the Load handler's Finally
        ' block cannot throw.
        If ws_FontSize Is Nothing Then
            ws_FontSize = String.Empty
        End If

        If DataAccess.IsLocalMode Then Filter = CallerVerifier.GetString2(-1143129803) Else Filter = CallerVerifier.GetString2(-1143129260)

        sID = YY

        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(F), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(F1), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(F2), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(F3), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(F4), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(F5), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(F6), BarItemVisibility)

        Me.RecordView.OptionsSelection.MultiSelect = AllowMultiSelect

        ' True gives whole-row selection and False gives cell selection, the same two modes
        ' MultiSelectModeItem switches between.
        If OS_MultiSelectMode__ = True Then
            Me.RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    ''' <summary>
    ''' Saves the window bounds and clears this form's registration in ServiceRegistry; any failure
    ''' is ignored so closing always completes.
    ''' </summary>
    Private Sub RecordGridForm54_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetRecordGridForm54(Nothing)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the bound table from scratch, so every Status tick is lost: the new Status column
    ''' defaults to False and cannot be null. On any exception an alert is shown and Grid keeps its
    ''' previous data source.
    ''' </summary>
    Private Sub LoadGrid()
        Dim row As DataRow
        Dim table As DataTable
        Try
            table = DataAccess2.FillDataTable(Filter, CallerVerifier.GetString2(-1144099859))
            Dim statusColumn As DataColumn
            Dim found As DataRow
            ' DataRowCollection.Find below needs this lookup table to have a primary key; without
            ' one, Find throws and the outer Catch reports it.
            Dim lookupTable As DataTable = RemoteSync.LoadSortedTree("TenDonHang", String.Empty)
            ' The column's type is resolved by name from a string at run time; it is then moved to
            ' ordinal 1 so it sits right after the first column.
            statusColumn = New DataColumn("Status", System.Type.GetType(CallerVerifier.GetString2(-1144185892)))
            statusColumn.AllowDBNull = False
            statusColumn.DefaultValue = False
            table.Columns.Add(statusColumn)
            table.Columns("Status").SetOrdinal(1)
            DataAccess.AddStringColumnWithDefault(table, "TenDonHang", False, 4)
            DataAccess.AddIntColumn(table, "FlagCompleted", 5, False, 0, False)
            ' Rows with a null key are skipped and keep the default TenDonHang and FlagCompleted
            ' values; rows whose key is missing from the lookup keep the defaults too and raise
            ' one timed alert each.
            For Each row In table.Rows
                If Not row(CallerVerifier.GetString2(-1144428399)) Is DBNull.Value Then
                    found = lookupTable.Rows.Find(row(CallerVerifier.GetString2(-1144428399)))
                    If found IsNot Nothing Then
                        ' BeginEdit and EndEdit group the two assignments into one row edit.
                        row.BeginEdit()
                        row("TenDonHang") = found("TenDonHang")
                        row("FlagCompleted") = found("FlagCompleted")
                        row.EndEdit()
                    Else
                        GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143128564)), row(CallerVerifier.GetString2(-1143128113))), 10000)
                    End If
                End If
            Next
            ' Binding the DefaultView rather than the table lets the grid's sorting and filtering
            ' work through the view.
            Grid.DataSource = table.DefaultView
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Locks every column currently in RecordView; the Load handler then reopens Status only, so it
    ''' stays the one editable column.
    ''' </summary>
    Private Sub SetColumnsReadOnly()
        For i As Integer = 0 To RecordView.Columns.Count - 1
            RecordView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Order matters: the form registers itself, binds data, applies the toolbar states, locks the
    ''' columns and then styles columns by name. A column that is not found throws, which skips the
    ''' rest of the setup and shows an error box, but the Finally block still translates and centers
    ''' the form, applies the preselection keys and closes the splash screen.
    ''' </summary>
    Private Sub RecordGridForm54_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 980, 750)

            ServiceRegistry.SetRecordGridForm54(Me)

            LoadGrid()
            ' The view must be editable for the Status checkbox to take clicks; per-column
            ' AllowEdit below keeps every other column read-only.
            RecordView.OptionsBehavior.Editable = True
            RecordView.OptionsFind.HighlightFindResults = True

            ' The handlers are called directly after their items are set, so the view matches each
            ' item's Checked state even if setting it raised no event.
            FindPanelItem.Checked = True
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' Replaces the selection settings given to the constructor with the current states of
            ' the two toolbar items.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            SetColumnsReadOnly()

            RecordView.Columns("Status").OptionsColumn.AllowEdit = True
            RecordView.Columns("Status").Fixed = FixedStyle.Left

            RecordView.Columns("Status").AppearanceCell.BackColor = Color.LightPink
            ' Hides the key columns; they are still read by name for lookups, preselection, the
            ' batch form and editing.
            RecordView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1143128154)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144428399)).Visible = False

            RecordView.Columns("Status").Width = 60
            RecordView.Columns("TenDonHang").Width = 290
            RecordView.Columns("FlagCompleted").Width = 50

            RecordView.Columns("PartnerName").Width = 90
            RecordView.Columns("SaleInvoiceCode").Width = 240
            RecordView.Columns("ThoiGianGiaoHangTheoYeuCauKH").Width = 70
            RecordView.Columns("HopDongNgay").Width = 80
            RecordView.Columns("ThoiGianGiaoHang").Width = 70

            ' Runs after all width settings so GridHelper.FixColumns sees the final column layout.
            GridHelper.FixColumns(Grid, RecordView, String.Empty)

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Thông Báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, ToolManager, Nothing)
            Me.CenterToScreen()
            ' Preselection runs in Finally so it is tried even if setup failed; SelectRowsByKeys
            ' reports its own errors.
            If ws_FontSize.Length > 0 Then
                SelectRowsByKeys(ws_FontSize)
            End If
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Showing the find panel requires AllowFindPanel as well; AlwaysVisible keeps it from closing
    ''' on its own.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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


    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        RecordView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub


    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub


    ''' <summary>
    ''' Calls GridHelper.SetCustomizationVisible on the view with True.
    ''' </summary>
    Private Sub ZebraRowsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ZebraRowsItem.ItemClick
        GridHelper.SetCustomizationVisible(RecordView, True)
    End Sub


    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.RecordView)
    End Sub


    Private Sub ClearSelectionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearSelectionItem.ItemClick
        ' ClearSelectionItem and SelectAllItem both call GridHelper.SetColumnsVisibility and
        ' differ only in the first flag, False here and True there.
        GridHelper.SetColumnsVisibility(RecordView, False, False, False)
    End Sub


    Private Sub SelectAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAllItem.ItemClick
        GridHelper.SetColumnsVisibility(RecordView, True, False, False)
    End Sub


    ''' <summary>
    ''' Sets the caption to the translated text for the active mode, so the item shows which mode is
    ''' in force.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Chọn Một Hàng")
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub


    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        RecordView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub


    ''' <summary>
    ''' Public so other code can refresh the grid. The count is recomputed because reloading clears
    ''' every tick; any exception is swallowed and the splash screen is still closed.
    ''' </summary>
    Public Sub ReloadGrid(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LoadGrid()
            UpdateSelectedCount(-1, False)
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        RecordView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub CloseMenuItem_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' With rowindex = -1 every data row's stored Status is counted. Otherwise the row at rowindex
    ''' counts by AfterSelectChangeRowColor, the value being typed in and not yet stored, and every
    ''' other row counts by its stored value. Example: statuses True, False, False, and the user
    ''' ticks row 1 → row 0 gives 1, row 1 gives 1 from the argument, row 2 gives 0, so the caption
    ''' reads 2.
    ''' </summary>
    Public Sub UpdateSelectedCount(rowindex As Integer, AfterSelectChangeRowColor As Boolean)
        Try
            If IsUpdating Then Return

            Try
                Dim i As Integer
                Dim col_Status As GridColumn = RecordView.Columns.ColumnByFieldName("Status")
                ' Only handles 0 to DataRowCount - 1 are walked, so rows hidden by a filter are
                ' not counted.
                Range1tyness = 0
                For i = 0 To RecordView.DataRowCount - 1

                    If rowindex = -1 Then
                        If RecordView.GetRowCellValue(i, col_Status) = True Then
                            Range1tyness += 1
                        End If
                    ElseIf i = rowindex Then
                        If AfterSelectChangeRowColor Then
                            Range1tyness += 1
                        End If
                    ElseIf RecordView.GetRowCellValue(i, col_Status) = True Then
                        Range1tyness += 1
                    End If

                Next
            Catch
            Finally
                ' In Finally, so the caption shows whatever was counted even if reading a cell
                ' threw partway through.
                SelectedCountItem.Caption = Range1tyness.ToString
            End Try
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Fires during the edit, before the value is stored, so the new value is passed in for that
    ''' row to show the count change immediately.
    ''' </summary>
    Private Sub RecordView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) _
        Handles RecordView.CellValueChanging

        If e.Column.FieldName = "Status" Then
            UpdateSelectedCount(e.RowHandle, CBool(e.Value))
        End If

    End Sub


    ''' <summary>
    ''' Recounts from stored values once the edit is committed, fixing any gap left by the Changing
    ''' pass.
    ''' </summary>
    Private Sub RecordView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) _
        Handles RecordView.CellValueChanged
        If e.Column.FieldName = "Status" Then
            UpdateSelectedCount(-1, False)
        End If
    End Sub


    ''' <summary>
    ''' Sets Status to the given value on every data row in the view: True from the check-all items,
    ''' False from the uncheck-all items.
    ''' </summary>
    Private Sub DenVangRaDauQua(AfterSelectChangeRowColor_ As Boolean)

        Try
            ' Raised first so the per-cell writes skip their recounts; cleared in Finally before
            ' the single recount, so the counter is right even if the loop fails.
            Me.IsUpdating = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim col_Status As GridColumn = RecordView.Columns.ColumnByFieldName("Status")

            ' BeginUpdate stops the grid from redrawing on each write; EndUpdate in Finally always
            ' undoes it.
            Grid.BeginUpdate()

            For i As Integer = 0 To RecordView.DataRowCount - 1
                RecordView.SetRowCellValue(i, col_Status, AfterSelectChangeRowColor_)
            Next

        Catch ex As Exception
        Finally
            Grid.EndUpdate()
            Me.IsUpdating = False
            UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub


    ''' <summary>
    ''' Ticks the rows whose hidden key column, read as text, is in keys and unticks all others.
    ''' Keys are compared exactly after splitting on commas, so "12,15" matches "12" and "15" but
    ''' "12, 15" yields " 15", which matches no key. Empty input unticks every row.
    ''' </summary>
    Public Sub SelectRowsByKeys(keys As String)
        Try
            Dim i As Integer
            Dim keyList As New List(Of String)
            Dim col_Status As GridColumn
            Dim parts As String() = keys.Split(","c)
            keyList.AddRange(parts)
            col_Status = RecordView.Columns("Status")
            Dim col_PIC As GridColumn = RecordView.Columns(CallerVerifier.GetString2(-1144101327))
            Try
                Grid.BeginUpdate()
                For i = 0 To RecordView.DataRowCount - 1
                    ' CStr of a null cell throws; the inner Catch shows an alert, EndUpdate still
                    ' runs, and the count is refreshed.
                    If keyList.Contains(CStr(RecordView.GetRowCellValue(i, col_PIC))) Then
                        RecordView.SetRowCellValue(i, col_Status, True)
                    Else
                        RecordView.SetRowCellValue(i, col_Status, False)
                    End If
                Next
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                Grid.EndUpdate()
                UpdateSelectedCount(-1, False)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub CheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        DenVangRaDauQua(True)
    End Sub


    Private Sub UncheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        DenVangRaDauQua(False)
    End Sub


    ''' <summary>
    ''' Applies value only to the rows returned by GetSelectedRows, unlike DenVangRaDauQua, which
    ''' covers every data row; it uses the same IsUpdating and BeginUpdate guards.
    ''' </summary>
    Private Sub SetSelectedStatus(value As Boolean)

        Try
            Me.IsUpdating = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim col_Status As GridColumn = RecordView.Columns.ColumnByFieldName("Status")

            Grid.BeginUpdate()

            For Each rowHandle As Integer In RecordView.GetSelectedRows()
                RecordView.SetRowCellValue(rowHandle, col_Status, value)
            Next

        Catch ex As Exception
        Finally
            Grid.EndUpdate()
            Me.IsUpdating = False
            UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub


    Private Sub MarkSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles MarkSelectedMenuItem.Click
        SetSelectedStatus(True)
    End Sub


    Private Sub UnmarkSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles UnmarkSelectedMenuItem.Click
        SetSelectedStatus(False)
    End Sub


    Private Sub CheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        DenVangRaDauQua(True)
    End Sub


    Private Sub UncheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        DenVangRaDauQua(False)
    End Sub


    Private Sub MarkSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MarkSelectedItem.ItemClick
        SetSelectedStatus(True)
    End Sub


    Private Sub UnmarkSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UnmarkSelectedItem.ItemClick
        SetSelectedStatus(False)
    End Sub


    ''' <summary>
    ''' Collects values from the ticked rows and opens one BatchRunForm with them. If no ticked row
    ''' supplied an id, the user is asked to choose recipients instead. Any exception is swallowed.
    ''' </summary>
    Private Sub OpenDetailMenuItem_Click(sender As Object, e As EventArgs) Handles OpenDetailMenuItem.Click

        Try
            Dim MS_Newsletter__To_All_PIC As String = String.Empty
            Dim objReport_Edit As BatchRunForm
            Dim MS_Newsletter__From_All_PIC As String = String.Empty
            Dim MS_Newsletter__Body As String = String.Empty

            VCS_Get_All_PIC_Of_Selected_Rows(MS_Newsletter__To_All_PIC, MS_Newsletter__From_All_PIC,
                MS_Newsletter__Body)

            If MS_Newsletter__To_All_PIC.Length > 0 Then

                ' A new BatchRunForm is created only when FormLauncher.ActivateOwnedForm returns
                ' False; it is added as an owned form of this window.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143205228)) Then
                    objReport_Edit = New BatchRunForm(MS_Newsletter__To_All_PIC, MS_Newsletter__From_All_PIC,
                                                      MS_Newsletter__Body)
                    AddOwnedForm(objReport_Edit)
                    objReport_Edit.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn người cần gửi Email"), TranslationModule.Translate("Thông Báo"), MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Fills the three ByRef strings from ticked rows: Co gets distinct ids, Co2 gets distinct
    ''' non-empty values from the column read as col_SoDonHang, and Co3 gets every non-null key
    ''' value, repeats included. Each value is followed by ", ", and the last two characters are cut
    ''' off at the end. Example: ticked ids 7, 9, 7 → Co = "7, 9".
    ''' </summary>
    Private Sub VCS_Get_All_PIC_Of_Selected_Rows(ByRef Co As String, ByRef Co2 As String, ByRef Co3 As String)
        Try
            Dim i As Integer
            Dim col_SoDonHang, col_Id As GridColumn

            Dim Newsletter_list_of_all_To2 As New List(Of Integer)
            Dim Newsletter_list_of_all_From2 As New List(Of Integer)

            ' Commits a pending checkbox edit into the row so a tick the user just clicked is
            ' counted.
            RecordView.PostEditor()
            RecordView.UpdateCurrentRow()

            Dim col_PIC As GridColumn
            Dim col_Status As GridColumn = RecordView.Columns("Status")
            col_Id = RecordView.Columns(CallerVerifier.GetString2(-1143128154))
            col_SoDonHang = RecordView.Columns(CallerVerifier.GetString2(-1144428399))
            col_PIC = RecordView.Columns(CallerVerifier.GetString2(-1144101327))

            For i = 0 To RecordView.DataRowCount - 1

                If RecordView.GetRowCellValue(i, col_Status) = True Then
                    ' Duplicates are detected through integer lists, so values must convert with
                    ' CInt; a failed conversion jumps to the Catch, and the strings keep what was
                    ' built up to that row.
                    If Not Newsletter_list_of_all_To2.Contains(CInt(RecordView.GetRowCellValue(i, col_Id))) Then
                        Newsletter_list_of_all_To2.Add(CInt(RecordView.GetRowCellValue(i, col_Id)))

                        Co &= RecordView.GetRowCellValue(i, col_Id).ToString & ", "

                    End If

                    If Not AppHelper.IsNullOrEmptyValue(RecordView.GetRowCellValue(i, col_SoDonHang)) Then
                        If Not Newsletter_list_of_all_From2.Contains(CInt(RecordView.GetRowCellValue(i, col_SoDonHang))) Then
                            Newsletter_list_of_all_From2.Add(CInt(RecordView.GetRowCellValue(i, col_SoDonHang)))

                            Co2 &= RecordView.GetRowCellValue(i, col_SoDonHang).ToString & ", "

                        End If
                    End If

                    If Not RecordView.GetRowCellValue(i, col_PIC) Is DBNull.Value Then
                        Co3 &= RecordView.GetRowCellValue(i, col_PIC).ToString & ", "
                    End If

                End If
            Next

            ' Removes the final ", " separator; an empty string is left as it is.
            If Co.Length > 0 Then _
                Co = Co.Substring(0, Co.Length - 2)

            If Co2.Length > 0 Then _
                Co2 = Co2.Substring(0, Co2.Length - 2)

            If Co3.Length > 0 Then _
                Co3 = Co3.Substring(0, Co3.Length - 2)

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Joins, with ", ", the given column's values from rows whose Status is True, then removes the
    ''' last character of the result. Pending edits are committed first, and an empty string is
    ''' returned on any error.
    ''' </summary>
    Private Function _get_value_of_column_based_on_StatusCheckbox(Name_Of_Column_Need_to_get As String) As String

        Dim vcs_string_Have_Connect_Behind As String
        Dim i As Integer

        Try

            RecordView.PostEditor()
            RecordView.UpdateCurrentRow()

            vcs_string_Have_Connect_Behind = String.Empty

            Dim col_Status As GridColumn = RecordView.Columns.ColumnByFieldName("Status")

            Dim col_id As GridColumn = RecordView.Columns.ColumnByFieldName(Name_Of_Column_Need_to_get)

            For i = 0 To RecordView.DataRowCount - 1
                If CBool(RecordView.GetRowCellValue(i, col_Status)) = True Then
                    vcs_string_Have_Connect_Behind &= RecordView.GetRowCellValue(i, col_id).ToString & ", "
                End If
            Next

            If vcs_string_Have_Connect_Behind.Length > 0 Then _
                vcs_string_Have_Connect_Behind =
                    vcs_string_Have_Connect_Behind.Substring(0, vcs_string_Have_Connect_Behind.Length - 1)

            Return vcs_string_Have_Connect_Behind

        Catch
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Opens the lookup grid for the focused row, passing its hidden id column as an integer. Any
    ''' failure, such as no focused data row, is ignored.
    ''' </summary>
    Private Sub RecordView_DoubleClick(sender As Object, e As EventArgs) Handles RecordView.DoubleClick

        Try
            Dim myDataRow As DataRow = RecordView.GetDataRow(RecordView.FocusedRowHandle)

            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(myDataRow(CallerVerifier.GetString2(-1143128154))), Grid, String.Empty, Nothing, False,
                                                  Nothing, RecordView, Nothing, Nothing)

        Catch

        End Try

    End Sub


    Private Sub EditMenuItem_Click(sender As Object, e As EventArgs) Handles EditMenuItem.Click
        RecordView_DoubleClick(Nothing, Nothing)
    End Sub


    Private Sub OpenDetailItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenDetailItem.ItemClick
        OpenDetailMenuItem_Click(Nothing, Nothing)
    End Sub


    Private Sub EditorMenuItem_Click(sender As Object, e As EventArgs) Handles EditorMenuItem.Click
        Try
            ' A focused row with an empty key column is refused with an error message before any
            ' form opens.
            If AppHelper.IsNullOrEmptyValue(Me.RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144101327)))) Then

                XtraMessageBox.Show(TranslationModule.Translate("Thông tin này đã bị xóa, bạn không thể sửa."),
                                    TranslationModule.Translate("Thông Báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' A new RecordGridForm53 is opened only when ActivateOwnedForm returns False. It gets
            ' the key column's name, the row's SaleInvoiceCode and its id; a null cell here fails
            ' the conversion and is reported by the timed alert.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208788)) Then
                Dim objReport_Edit As New RecordGridForm53(CallerVerifier.GetString2(-1144101327),
                CStr(Me.RecordView.GetRowCellValue(Me.RecordView.FocusedRowHandle, Me.RecordView.Columns("SaleInvoiceCode"))), "-> Chi Tiết Sửa Đổi", True, True, True, Nothing,
                CInt(Me.RecordView.GetRowCellValue(Me.RecordView.FocusedRowHandle, Me.RecordView.Columns(CallerVerifier.GetString2(-1143128154)))))
                AddOwnedForm(objReport_Edit)
                objReport_Edit.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenWindowMenuItem_Click(sender As Object, e As EventArgs) Handles OpenWindowMenuItem.Click
        ' Shows the form returned by AppHost.AppHost.GetContactForm, with this form as its owner.
        AppHost.AppHost.GetContactForm().Show(Me)
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        ' The bar items from here to the end reuse the context-menu handlers, passing Nothing
        ' because those handlers never read sender or e.
        EditorMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ShowFormItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowFormItem.ItemClick
        OpenWindowMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub DetailsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailsItem.ItemClick
        OpenDetailMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub EditItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles EditItem.ItemClick
        EditMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub CheckAllSubItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllSubItem.ItemClick
        CheckAllMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub UncheckAllSubItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllSubItem.ItemClick
        UncheckAllMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub MarkSelectedSubItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MarkSelectedSubItem.ItemClick
        MarkSelectedMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub UnmarkRowsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UnmarkRowsItem.ItemClick
        UnmarkSelectedMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub
End Class
