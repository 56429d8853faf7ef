' Shows a DataTable in a grid so the user can browse it and pick one record. The constructor
' stores the table and the caller's options, and it sets which toolbar items are visible and the
' starting selection mode. Load binds the grid and replays the toolbar handlers so the view
' options match each item's check state. It then locks the cells and marks rows whose caption
' appears in a list taken from a checked combo box and a button's Tag. Choosing a row stores its
' DataRow in FormLauncher.CurrentRow and closes the form; Load first clears CurrentRow, so closing
' without a choice leaves it Nothing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordBrowserForm

    ''' <summary>
    ''' The wx and hy sizes are not applied here, because Load restores bounds with its own
    ''' defaults. Each toolbar item's visibility comes from GridHelper.BoolToIndex, whose result is
    ''' cast to BarItemVisibility.
    ''' </summary>
    Sub New(ByVal dt As DataTable, Optional wx As Integer = 1024, Optional hy As Integer = 728, Optional FieldValue As String = "",
            Optional SearchStringListCheckedCombobox As CheckedComboBoxEdit = Nothing, Optional FieldCaption As String = "",
            Optional ToCollapse As Boolean = True, Optional ToFindPanel As Boolean = True, Optional ToGroupPanel As Boolean = True,
            Optional ToAutoWidth As Boolean = True, Optional ToRowAutofilter As Boolean = True, Optional ToMultiselect As Boolean = True,
            Optional ToAutoSelectOnCLickColumn As Boolean = True, Optional ToMultiRowsSelection As Boolean = True,
            Optional ToMultiColumnSelection As Boolean = True,
            Optional btnAddOnForm As SimpleButton = Nothing, Optional fldKeyValues As String = "",
            Optional searchLkp As SearchLookUpEdit = Nothing)

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        Me.DataGrid = dt

        Me.Text = "Поиск"
        Me.FieldValue = FieldValue
        Me.FieldCaption = FieldCaption
        Me.SearchStringListCheckedCombobox = SearchStringListCheckedCombobox
        Me.btnAdd = btnAddOnForm
        Me.KeyValues = fldKeyValues
        Me.searchLookUpEdit = searchLkp

        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(ToCollapse), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(ToFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(ToGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(ToAutoWidth), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(ToRowAutofilter), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(ToMultiselect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(ToAutoSelectOnCLickColumn), BarItemVisibility)

        ' Load later reruns the MultiSelect and MultiSelectMode handlers, so the check states of
        ' MultiSelectItem and MultiSelectModeItem are set to match these two settings.
        MultiSelectItem.Checked = ToMultiRowsSelection
        MultiSelectModeItem.Checked = ToMultiColumnSelection
        RecordView.OptionsSelection.MultiSelect = ToMultiRowsSelection
        ' True gives RowSelect and False gives CellSelect, the same mapping
        ' MultiSelectModeItem_CheckedChanged uses, so the replay in Load keeps this choice.
        If ToMultiColumnSelection Then RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect Else RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect

    End Sub

    Private RegPath As String
    Private FieldValue As String
    Private FieldCaption As String
    Dim SearchStringListCheckedCombobox As CheckedComboBoxEdit

    Private btnAdd As SimpleButton = Nothing
    Private lgrowh As Integer
    ''' <summary>
    ''' Set to True while ShowAllSearchResults writes cell values, and reset in its Finally even
    ''' when it fails.
    ''' </summary>
    Private DontHandleEvents As Boolean = False
    Private KeyValues As String = String.Empty
    ''' <summary>
    ''' Holds the number of data rows the view showed right after the grid was bound in Load.
    ''' </summary>
    Private PreviousSearchStringCount As Integer = 0

    Private searchLookUpEdit As SearchLookUpEdit
    ''' <summary>
    ''' Bound through its DefaultView, so any sort or RowFilter set on that view applies to the
    ''' grid.
    ''' </summary>
    Dim DataGrid As DataTable

    Private Sub RecordBrowserForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub RefreshControl()

        RecordGrid.DataSource = DataGrid.DefaultView

    End Sub

    ''' <summary>
    ''' The view itself stays Editable (set in Load), but AllowEdit is turned off for each column,
    ''' so the user cannot type into cells. It runs after the grid is bound in Load, so it covers
    ''' the columns present at that point.
    ''' </summary>
    Private Sub SetAllCellsReadOnly()

        For i As Integer = 0 To RecordView.Columns.Count - 1
            RecordView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    Private Sub RecordBrowserForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Each later step depends on the one before: bounds are restored, then the grid is
            ' bound, and only then are options, widths and row marks applied.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 1000, 750)

            ' Cleared before anything else runs, so Cancel, Close or a failed load all leave it
            ' Nothing.
            FormLauncher.CurrentRow = Nothing

            Call RefreshControl()

            PreviousSearchStringCount = RecordView.DataRowCount

            RecordView.OptionsBehavior.Editable = True
            RecordView.OptionsFind.HighlightFindResults = True

            FindPanelItem.Checked = True
            ' These handlers read only their item's Checked state, so passing Nothing as sender
            ' and e works. The find panel and auto-filter items are forced on first, while the
            ' group, multi-select and mode items keep the states set in the constructor.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            SetAllCellsReadOnly()
            GridHelper.ApplyColumnWidths(RecordGrid, RecordView, Me, FieldValue, False, False)
            GridHelper.FixColumns(RecordGrid, RecordView, FieldCaption)

            ShowAllSearchResults()

        Catch ex As Exception
            ' CloseForm(False) does not raise when no wait form is open, so closing again here and
            ' in Finally causes no error.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            ' Centering changes only the location, so the form ends up centred at whatever size
            ' was restored.
            Me.CenterToScreen()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Only matching rows are set to True in the column named "Поиск"; rows that do not match keep
    ''' their current value. A match compares the exact text in the column named "Назва." with the
    ''' gathered list.
    ''' </summary>
    Private Sub ShowAllSearchResults()

        Try

            DontHandleEvents = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim FieldCaptionColumn As GridColumn = RecordView.Columns.ColumnByFieldName("Назва.")
            Dim colSearchStringVisible As GridColumn = RecordView.Columns.ColumnByFieldName("Поиск")

            Me.RecordGrid.BeginUpdate()

            Dim fieldcaptionStringList As New List(Of String)

            If SearchStringListCheckedCombobox IsNot Nothing Then
                ' A missing EditValue throws here and ends in the timed alert below.
                fieldcaptionStringList.AddRange(SearchStringListCheckedCombobox.EditValue.ToString().Replace("Все_значения", String.Empty).Split(","c).Select(Function(s) s.Trim()))
            End If

            If btnAdd IsNot Nothing Then
                ' Unlike the combo entries, these are not trimmed, so a Tag of "A, B" yields " B",
                ' which does not match a row named "B". A missing Tag throws and is handled by the
                ' Catch below.
                fieldcaptionStringList.AddRange(btnAdd.Tag.ToString().Replace("Все_значения", String.Empty).Split(","c))
            End If

            Dim CurrRow As Integer

            ' Row handles from 0 to DataRowCount - 1 cover every data row the view currently
            ' shows, in view order.
            For CurrRow = 0 To RecordView.DataRowCount - 1
                ' The match is exact; combo entries are trimmed, so "A, B" yields "B", which marks
                ' a row named "B".
                If fieldcaptionStringList.Contains(CStr(RecordView.GetRowCellValue(CurrRow, FieldCaptionColumn))) Then
                    RecordView.SetRowCellValue(CurrRow, colSearchStringVisible, True)
                End If

            Next

        Catch ex As Exception
            ' The alert stays up for 10 * 1000 milliseconds, which is ten seconds.
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10 * 1000)
        Finally
            ' EndUpdate sits in Finally so the grid is redrawn even after a failure.
            Me.RecordGrid.EndUpdate()
            DontHandleEvents = False

            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        ' When checked, AlwaysVisible keeps the panel open; unchecking both forbids and hides it.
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

    Private Sub FooterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FooterItem.ItemClick
        GridHelper.SetCustomizationVisible(RecordView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Item(1) is the second column; with fewer than two the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(RecordView)
    End Sub

    Private Sub ClearSelectionItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearSelectionItem.ItemClick
        GridHelper.SetColumnsVisibility(RecordView, False, False, False)
    End Sub

    Private Sub SelectAllItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectAllItem.ItemClick
        GridHelper.SetColumnsVisibility(RecordView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            ' The caption is translated again on every toggle, so it always describes the current
            ' mode.
            MultiSelectModeItem.Caption = TranslationModule.Translate("Множественная прокрутка")
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Множественная_ячейка")
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        RecordView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub ExportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Any exception is swallowed, and the only effect is that the wait form closes in
            ' Finally.
            DataAccess2.BindGridFromCode(RecordGrid, RegPath)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        RecordView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' A double-click does the same as the Select menu item.
    ''' </summary>
    Private Sub RecordView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordView.DoubleClick
        SelectMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub

    Private Sub RecordView_DoubleClick_1(sender As Object, e As EventArgs) Handles RecordView.DoubleClick
    End Sub

    Private Sub CancelMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CancelMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' If no data row is focused, for example when a group row has focus, GetDataRow gives Nothing
    ''' and the form still closes. If the call throws, the error is swallowed and the form stays
    ''' open.
    ''' </summary>
    Private Sub SelectMenuItem_Click(sender As Object, e As EventArgs) Handles SelectMenuItem.Click

        Try
            FormLauncher.CurrentRow = RecordView.GetDataRow(RecordView.FocusedRowHandle)
            Me.Close()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The Confirm item shares the Select path, so every way of choosing a row sets CurrentRow the
    ''' same way.
    ''' </summary>
    Private Sub ConfirmItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ConfirmItem.ItemClick
        SelectMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
