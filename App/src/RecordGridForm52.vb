' Shows a DevExpress grid of records bound from the _GridMaster code, with bar items and
' context-menu items that toggle grid options, export, print, refresh, delete, and open owned
' child forms for the focused or selected rows. The constructor stores the binding code and column
' settings and sets item visibility and selection modes. Load registers the form in
' ServiceRegistry, checks feature 220, binds data and applies layout; FormClosed saves the bounds
' and clears that registration. Most row actions read BIND_ID, and sometimes BIND_USER, from the
' focused row or the selected rows, then pass one id or a joined id list to another form or
' helper. RefreshGridFilters rebinds while keeping the find text, filters and focused row, and is
' reused after delete and copy.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordGridForm52
    Inherits XtraForm
    ''' <summary>
    ''' How long Load took, measured from its start to its Finally block; the status bar shows it
    ''' with three decimals, and Alt+Shift+X shows it with two.
    ''' </summary>
    Private _Timer As TimeSpan
    ''' <summary>
    ''' Binding code passed to DataAccess2.BindGridFromCode, both on first load and on every
    ''' RefreshGridFilters, so both loads fetch the same data.
    ''' </summary>
    Private _GridMaster As String
    ''' <summary>
    ''' Column width settings handed to GridHelper.ApplyColumnWidths during Load; an empty string is
    ''' the constructor default.
    ''' </summary>
    Private _ItemExcels As String
    ''' <summary>
    ''' Column fixing settings handed to GridHelper.FixColumns during Load; an empty string is the
    ''' constructor default.
    ''' </summary>
    Private _ItemSort As String
    ''' <summary>
    ''' Mở giao diện quản lý nhà cung cấp
    ''' </summary>
    Public Sub New(ByVal GridMaster As String, Title As String, Optional Width As Integer = 1024, Optional Height As Integer = 728, Optional ItemExcels As String = "", Optional ItemSort As String = "", Optional ShowMainMenu As Boolean = True, Optional ShowFindPanel As Boolean = True, Optional ShowGroupPanel As Boolean = True, Optional ShowAutoFilter As Boolean = True, Optional ShowFilterEditor As Boolean = True, Optional ShowMultiSelect As Boolean = True, Optional ShowMultiSelectMode As Boolean = True, Optional MultiSelect As Boolean = True, Optional RowSelectMode As Boolean = True)
        InitializeComponent()
        ' Store the constructor arguments before anything else, because the Load handler reads
        ' these fields and runs only after the constructor returns.
        _GridMaster = GridMaster
        Me.Text = Title
        _ItemExcels = ItemExcels
        _ItemSort = ItemSort
        ' Each Show flag is converted by GridHelper.BoolToIndex to a BarItemVisibility value, so a
        ' caller can hide a menu item the grid still supports.
        MainMenuGroup.Visibility = CType(GridHelper.BoolToIndex(ShowMainMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(ShowAutoFilter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(ShowFilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(ShowMultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(ShowMultiSelectMode), BarItemVisibility)
        ' Load later calls subtvb_MultiSelect and subtvb_MultiSelectAction, which overwrite these
        ' two settings from MultiSelectModeItem and MultiSelectItem. Both items take the arguments here.
        MultiSelectItem.Checked = MultiSelect
        MultiSelectModeItem.Checked = RowSelectMode
        ' The grid options are set here to match the checked state of the two items, so the grid
        ' and the items agree before Load re-applies them.
        GridView1.OptionsSelection.MultiSelect = MultiSelect
        If RowSelectMode Then
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' CShort narrows the requested size, so a Width or Height outside -32768..32767 raises an
        ' OverflowException here; the defaults are 1024 by 728.
        FormLauncher.RestoreFormBounds(Me, CShort(Width), CShort(Height))
    End Sub
    ''' <summary>
    ''' Khi đóng form lưu vị trí và xóa tham chiếu form
    ''' </summary>
    Private Sub subfrmClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Save the bounds before the registry entry is cleared, pairing with RestoreFormBounds in
        ' the constructor.
        FormLauncher.SaveFormBounds(Me)
        ' Undo the registration made at the start of Load, so ServiceRegistry stops holding this
        ' closed form.
        ServiceRegistry.SetRecordGridForm52(Nothing)
    End Sub
    ''' <summary>
    ''' Khi mở form lần đầu thì lấy dữ liệu đổ vào lưới
    ''' </summary>
    Private Sub subLoadLoads(sender As Object, e As EventArgs) Handles Me.Load
        ' Timing starts before any work, so _Timer covers the feature check, the binding and the
        ' layout steps.
        Dim startTime As DateTime = Now
        Try
            ' Registration comes first inside the Try, so this form is registered even when a
            ' later step throws.
            ServiceRegistry.SetRecordGridForm52(Me)
            ' Feature 220 is checked before binding; when it is refused, the splash screen is
            ' closed first, so the error box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(220, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("CHECK_2001") & 220 & " sai!" & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("GLOBAL_TITLE_WARNING"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Fill the combo with its default items before setting its value; subtvb_Save later
            ' passes that value to ExportGridView.
            GridHelper.AddDefaultComboItems(CType(SearchEditItem.Edit, RepositoryItemComboBox))
            SearchEditItem.EditValue = TranslationModule.Translate("GLOBAL_BUTTON_VIEW")
            ' Data is bound before any view option is applied, so the handlers called below act on
            ' the populated view.
            DataAccess2.BindGridFromCode(RecordGrid, _GridMaster)
            GridView1.OptionsFind.HighlightFindResults = True
            ' The Checked states are forced on and each handler is then called directly with
            ' Nothing arguments, so the grid options match the items whether or not a
            ' CheckedChanged event fires. The handlers ignore sender and e.
            FindPanelItem.Checked = True
            AutoFilterItem.Checked = True
            subtvb_ViewFindPanel(Nothing, Nothing)
            subtvb_View_GroupRow(Nothing, Nothing)
            subtvb_View_Filter(Nothing, Nothing)
            ' These two calls re-read MultiSelectModeItem and MultiSelectItem, which the
            ' constructor already set from its arguments, and apply the translated caption to the
            ' mode item.
            subtvb_MultiSelect(Nothing, Nothing)
            subtvb_MultiSelectAction(Nothing, Nothing)
            GridHelper.ApplyColumnWidths(RecordGrid, GridView1, Me, _ItemExcels, False, False)
            GridHelper.FixColumns(RecordGrid, GridView1, _ItemSort)
            ' The saved layout loads last, so it acts on a grid whose widths and fixed columns
            ' were already set by the two calls above.
            GridHelper.LoadGridLayoutForForm(Me, GridView1)
        Catch ex As Exception
            ' Any failure in the steps above appears as a ten-second alert instead of stopping the
            ' form from opening.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation and timing sit in Finally, so the form is translated and the load time
            ' is published even after an error.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            _Timer = Now.Subtract(startTime)
            ' Example: a load of 1.23456 seconds appears as 1.235 in the host's LoadTimeItem
            ' caption.
            My.Forms.AppHost.LoadTimeItem.Caption = Math.Round(_Timer.TotalSeconds, 3).ToString
        End Try
    End Sub
    ''' <summary>
    ''' Hiển thị hộp tìm kiếm trên lưới
    ''' </summary>
    Private Sub subtvb_ViewFindPanel(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Each branch sets both the options and the panel call, because AlwaysVisible alone does
        ' not hide a panel that is already open.
        If FindPanelItem.Checked Then
            Me.GridView1.OptionsFind.AllowFindPanel = True
            Me.GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            Me.GridView1.OptionsFind.AllowFindPanel = False
            Me.GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub
    ''' <summary>
    ''' Hiển thị tiêu đề nhóm
    ''' </summary>
    Private Sub subtvb_View_GroupRow(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        ' Called directly from Load as well as from CheckedChanged, so it reads only the item
        ' state and never its arguments.
        Me.GridView1.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    ''' <summary>
    ''' Hiển thị dòng lọc tự động
    ''' </summary>
    Private Sub subtvb_View_Filter(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' Mirrors the AutoFilterItem check, which Load forces on, so the auto filter row starts
        ' visible.
        Me.GridView1.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' Xem trước khi in lưới
    ''' </summary>
    Private Sub subtvb_Preview(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView1.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Exports the main view with the text chosen in SearchEditItem; if MainView is not a GridView,
    ''' TryCast yields Nothing and nothing is exported.
    ''' </summary>
    Private Sub subtvb_Save(sender As Object, e As ItemClickEventArgs) Handles ApplySearchItem.ItemClick
        Try
            Dim obj As GridView = TryCast(RecordGrid.MainView, GridView)
            If obj IsNot Nothing Then
                GridHelper.ExportGridView(RecordGrid, obj, CStr(SearchEditItem.EditValue), False, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Đánh chỉ số mỗi dòng
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        ' Only indicator cells of data rows are numbered; group rows have negative handles and
        ' keep their default text. Example: handle 0 shows "1".
        Dim view As GridView = CType(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
    Private Sub subtvb_Customization(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        ' Opens the column customization window for GridView1.
        GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub
    ''' <summary>
    ''' Mở form filter editor
    ''' </summary>
    Private Sub subtvb_FilterEditor(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns(1) is the second one; with fewer than two columns the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)
    End Sub
    Private Sub subtvb_CollapseColumns(sender As Object, e As ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick
        ' Both column handlers share one helper and differ only in the first flag: False here,
        ' True in subtvb_ExpandColumns.
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub
    Private Sub subtvb_ExpandColumns(sender As Object, e As ItemClickEventArgs) Handles ExpandGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub
    ''' <summary>
    ''' Đổi kiểu chọn nhiều dòng trên lưới
    ''' </summary>
    Private Sub subtvb_MultiSelect(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' Checked means row selection with the GLOBAL_BUTTON_OPEN caption; unchecked means cell
        ' selection with the CHON_NHIEU_NHOM caption.
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("GLOBAL_BUTTON_OPEN")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("CHON_NHIEU_NHOM")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    ''' <summary>
    ''' Cho phép chọn nhiều dòng
    ''' </summary>
    Private Sub subtvb_MultiSelectAction(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        ' Turns multi-selection on or off; GetSelectedRows in the delete, publish and upload
        ' handlers depends on this setting.
        GridView1.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub
    ''' <summary>
    ''' Nạp lại dữ liệu và giữ nguyên bộ lọc, dòng đang chọn
    ''' </summary>
    Public Sub RefreshGridFilters(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is shown before the state is captured and is closed in Finally, even
            ' when the rebind fails.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The find text, both filter forms and the focused handle are captured before
            ' rebinding, because the rebind and the layout reload can replace them.
            Dim findText As String = GridView1.FindFilterText
            Dim filterCriteria As CriteriaOperator = GridView1.ActiveFilterCriteria
            Dim filterString As String = GridView1.ActiveFilterString
            Dim focusedHandle As Integer = GridView1.FocusedRowHandle
            DataAccess2.BindGridFromCode(RecordGrid, _GridMaster)
            ' The layout is reloaded after binding, as in Load, and the captured state is written
            ' back after it, so the user's filters win over any saved layout.
            GridHelper.LoadGridLayoutForForm(Me, GridView1)
            GridView1.FindFilterText = findText
            ' Clearing the find filter before applying the captured text forces the search to run
            ' again on the new data even when the text is unchanged.
            GridView1.ApplyFindFilter(Nothing)
            GridView1.ApplyFindFilter(findText)
            GridView1.ActiveFilterCriteria = filterCriteria
            ' The filter string is assigned after the criteria object, so the string form is the
            ' one left in effect.
            GridView1.ActiveFilterString = filterString
            ' Syncs the auto filter row cells with the restored filter, so the row shows what is
            ' actually filtered.
            GridView1.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by row handle, not by BIND_ID, so after data changes the same
            ' handle can point at a different record.
            GridView1.FocusedRowHandle = focusedHandle
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Tự động đo độ rộng cột
    ''' </summary>
    Private Sub subtvb_ViewColumnAutoWidth(sender As Object, e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        Me.GridView1.OptionsView.ColumnAutoWidth = AutoColumnWidthItem.Checked
    End Sub
    ''' <summary>
    ''' Mở chi tiết dòng đang chọn
    ''' </summary>
    Private Sub subGridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Try
            ' Opens the focused row by its BIND_ID; if no data row is focused, the exception from
            ' reading it is swallowed and nothing opens. The Enter key, ContextEditItem and
            ' DeleteItem all route here.
            Dim datarow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(datarow("BIND_ID")), RecordGrid, String.Empty, Nothing, False, Nothing, GridView1, Nothing, Nothing)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Hiển thị dòng tổng
    ''' </summary>
    Private Sub subtvb_ShowFooter(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        ' Shows or hides the footer row that holds the column totals.
        Me.GridView1.OptionsView.ShowFooter = FooterItem.Checked
    End Sub
    Private Sub subContextOpen_Click(sender As Object, e As EventArgs) Handles ContextOpenItem.Click
        ' Opens the lookup form without a record, unlike the edit path, which passes the focused
        ' BIND_ID.
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub
    Private Sub subContextEdit_Click(sender As Object, e As EventArgs) Handles ContextEditItem.Click
        subGridView1_DoubleClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Xóa nhà cung cấp
    ''' </summary>
    Private Sub subtvb_Delete(sender As Object, e As EventArgs) Handles ContextRefreshItem.Click
        Try
            ' The delete path repeats the feature 220 check from Load and stops here when it is
            ' refused.
            If Not MainMenuHelper.IsFeatureAllowed(220, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate("CHECK_2001") & 220 & " sai!" & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("GLOBAL_TITLE_WARNING"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim ListStr As New List(Of String)
            ' These are row handles in GridView1, not BIND_ID values; every value below is read
            ' through them.
            Dim rowIndexs As Integer() = GridView1.GetSelectedRows()
            Dim IDs As Integer
            Dim cnStr As String = String.Empty
            Dim list_ As List(Of String)
            For Each rowIndex As Integer In rowIndexs
                ' IDs holds the row handle, despite its name.
                IDs = rowIndex
                ' A row whose GLOBAL_COLUMN_NOTE value is non-zero needs its own confirmation; any
                ' answer other than Yes, including Cancel, skips only that row and the loop
                ' continues.
                If GridView1.GetRowCellValue(IDs, "GLOBAL_COLUMN_NOTE") <> 0 AndAlso Not (XtraMessageBox.Show(String.Format("BAN_CO_CHAC_CHAN_XOA", GridView1.GetRowCellValue(IDs, "BIND_USER"), GridView1.GetRowCellValue(IDs, "GLOBAL_COLUMN_NOTE")), "GLOBAL_TITLE_ALERT", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then
                    Continue For
                End If
                ' cnStr collects each kept row's BIND_ID plus a separator. It is used for the mode
                ' 2 read below and as the check that at least one row was kept.
                cnStr = cnStr & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & "GLOBAL_COMMA_SPLIT"
                ' Each kept row adds thirteen script strings built around its BIND_ID, and one of
                ' them embeds the id twice. Example: three kept rows give 39 strings, run as one
                ' batch below.
                ListStr.Add(CallerVerifier.GetString2(-1143129631) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144253922))
                ListStr.Add(CallerVerifier.GetString2(-1144253931) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1143129638) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253581) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253635) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253187) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253256) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253338) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144253406) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253432) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144252940) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253004) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253071) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
                ListStr.Add(CallerVerifier.GetString2(-1144253125) & GridView1.GetRowCellValue(IDs, GridView1.Columns("BIND_ID")) & CallerVerifier.GetString2(-1144100262))
            Next

            list_ = New List(Of String)

            ' Only in service mode 2, and only when the setting parses to a number above 1, is a
            ' string list read for the later sync; otherwise list_ stays empty.
            If DatabaseHelper.ServiceMode = 2 Then
                Dim int As Integer = AppHelper.ParseIntOrDefault(CStr(DataAccess.SettingsKey.GetValue("BIET_SO_DE_QUYEN_1_VA_QUYEN_2", 0)))
                If int > 1 Then
                    ' cnStr is shortened by one character before it is embedded in the read
                    ' request.
                    If cnStr.Length > 0 Then cnStr = cnStr.Substring(0, cnStr.Length - 1)
                    list_ = DataAccess.ReadStringList("PHUONG_THUC_XOA_PHU" & cnStr & "XOA_ALL")
                End If
            End If

            ' Stops without asking when every selected row was skipped or none was selected.
            If String.IsNullOrEmpty(cnStr) Then Exit Sub
            ' The count in the prompt is the number of selected rows, not the number kept after
            ' the per-row prompts.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("BAN_CO_CHAC_CHAN_XOA_ALL_DU_LIEU_DUOC_CHON"), rowIndexs.Length), TranslationModule.Translate("GLOBAL_TITLE_ALERT"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' Sync and refresh run only when the script batch reports success; PageSizeItem
                ' and ProgressBarEdit are handed over for progress display.
                If DataAccess2.RunScriptsWithBarItem(Me, ListStr, 30, Nothing, 2, False, PageSizeItem, String.Empty, ProgressBarEdit, True) Then
                    If DatabaseHelper.ServiceMode = 1 Then
                        ' Mode 1 sends the selected row handles, skipped rows included; other
                        ' modes pass list_ to BuildProductTable, and list_ is empty unless the
                        ' mode 2 branch above filled it.
                        RemoteSync.ExportItems(rowIndexs.ToList)
                    Else
                        WooCommerceSync.BuildProductTable(list_)
                    End If
                    ' The refresh keeps the user's filters and focus while the deleted rows drop
                    ' out of the grid.
                    RefreshGridFilters(Nothing, Nothing)
                End If
            End If
        Catch oAns As Exception
            GridHelper.ShowTimedAlert(oAns.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Ấn phím delete trên lưới để xóa dữ liệu
    ''' </summary>
    Private Sub FindFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles RecordGrid.KeyDown
        ' The Delete key goes through the same path as the menu, so the feature check and
        ' confirmations still apply.
        If e.KeyCode = Keys.Delete Then subtvb_Delete(Nothing, Nothing)
    End Sub
    Private Sub subGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        Try
            ' Enter opens the focused record through the double-click path; errors are swallowed.
            If e.KeyCode = Keys.Enter Then subGridView1_DoubleClick(Nothing, Nothing)
        Catch
        End Try
    End Sub
    Private Sub subtvb_Them(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick
        ' ExportItem opens the lookup form with no record, the same call as ContextOpenItem.
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub
    Private Sub subtvb_Sua(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        ' DeleteItem opens the focused record through the double-click path.
        subGridView1_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub subtvb_Xoa(sender As Object, e As ItemClickEventArgs) Handles RemoveItem.ItemClick
        ' RemoveItem runs the full delete flow.
        subtvb_Delete(Nothing, Nothing)
    End Sub
    Private Sub subShown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs once the form is first shown, after Load has already set up the find panel.
        GridHelper.ToggleFindPanel(GridView1)
    End Sub
    Private Sub subtvb_Layout(sender As Object, e As ItemClickEventArgs) Handles OpenLinkedItem.ItemClick
        ' The layout form gets this form and GridView1 and is owned by this form.
        Dim layoutForm As New GridLayoutForm(Me, GridView1)
        Me.AddOwnedForm(layoutForm)
        layoutForm.Show()
    End Sub
    ''' <summary>
    ''' In mã QR các dòng được chọn
    ''' </summary>
    Private Sub subtvb_InHoSo(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        Try
            Dim rowIndexs As Integer() = GridView1.GetSelectedRows()
            Dim cnStr As String = String.Empty

            For Each rowIndex As Integer In rowIndexs
                ' The BIND_ID values of all selected rows are joined with a separator and trimmed
                ' by one character before they become the report parameter.
                cnStr += GridView1.GetRowCellValue(rowIndex, GridView1.Columns("BIND_ID")) & "GLOBAL_COMMA_SPLIT"
            Next
            ' With no selected rows cnStr is empty and no report is built.
            If cnStr.Length > 0 Then
                cnStr = cnStr.Substring(0, cnStr.Length - 1)
                Try
                    Me.Cursor = Cursors.WaitCursor
                    Dim rp As New QrCodeReport()
                    rp.Parameters("BIND_PARAM_ID").Value = cnStr
                    rp.ShowPreview()
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                Finally
                    ' The cursor is reset in Finally, so it returns to the arrow even when the
                    ' report fails.
                    Me.Cursor = Cursors.Arrow
                End Try
            End If
        Catch
        End Try
    End Sub
    Private Sub subtvb_SelectAll(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        ' Depends on MultiSelect being on; otherwise at most one row stays selected.
        GridView1.SelectAll()
    End Sub
    ''' <summary>
    ''' Bỏ chọn toàn bộ dòng
    ''' </summary>
    Private Sub subtvb_UnSelect(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView1.ClearSelection()
    End Sub
    Private Sub subtvb_ExportSelected(sender As Object, e As EventArgs) Handles MultiSelectMenuItem.Click
        Try
            ' Joins the quoted BIND_ID of every selected row; an empty result means nothing is
            ' selected and only a warning is shown.
            Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView1, "BIND_ID", "GLOBAL_COMMA_SPLIT")
            If ids.Length > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' A new export form is created only when ActivateOwnedForm returns False.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144671982)) Then
                    Dim exportForm As New ExportForm10(ids)
                    Me.AddOwnedForm(exportForm)
                    exportForm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate("GLOBAL_TITLE_WARNING"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch
        Finally
            ' The wait form is closed in Finally, covering both the warning branch and a failure
            ' while opening the form.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub subtvb_DataGrid(sender As Object, e As EventArgs) Handles MultiSelectToggleMenuItem.Click
        Try
            ' The focused row is read before the wait form appears; if it is missing, CInt below
            ' throws, the error is swallowed and Finally closes the wait form.
            Dim datarow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207887)) Then
                ' Opens a grid form for the focused record, keyed by BIND_ID.
                Dim gridForm As New DataGridForm19("BIND_ID", String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, CInt(datarow("BIND_ID")), 0, String.Empty)
                Me.AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub subGridView_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 shows the feature number 220; Alt+Shift+X shows the stored load time rounded to two
        ' decimals.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate("CHECK_2001") & 220, TranslationModule.Translate("GLOBAL_TITLE_WARNING"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        If e.KeyCode = Keys.X And e.Alt And e.Shift Then GridHelper.ShowAlert(My.Forms.AppHost, 3000, 0, "THONG_TIN_HE_THONG", "THOI_GIAN_SIM_LOAD_FORM" & Math.Round(_Timer.TotalSeconds, 2).ToString & " s", ImageResources.BitmapResource001())
    End Sub
    Private Sub subtvb_Import(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        Try
            ' Same pattern as the export action: quoted ids of the selected rows, a warning when
            ' empty, and a new owned form only if none was activated.
            Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView1, "BIND_ID", "GLOBAL_COMMA_SPLIT")
            If ids.Length > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144273910)) Then
                    Dim importForm As New ImportProgressForm(ids)
                    Me.AddOwnedForm(importForm)
                    importForm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate("GLOBAL_TITLE_WARNING"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub subtvb_BulkDelete(sender As Object, e As EventArgs) Handles ExportCsvMenuItem.Click
        Try
            ' Same id join as the export and import actions, but without a wait form, and with its
            ' own warning text.
            Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView1, "BIND_ID", "GLOBAL_COMMA_SPLIT")
            If ids.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143612144)) Then
                    Dim deleteForm As New BulkDeleteForm(ids)
                    Me.AddOwnedForm(deleteForm)
                    deleteForm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142636480)), TranslationModule.Translate("GLOBAL_TITLE_WARNING"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Sao chép dòng đang chọn rồi mở bản sao
    ''' </summary>
    Private Sub subtvb_CopyDong(sender As Object, e As EventArgs) Handles OpenRecordMenuItem.Click
        Try
            ' SaveWithTransaction copies the focused record and returns the new id; only a
            ' positive id refreshes the grid and opens the copy.
            Dim newId As Integer = ExportHelper.SaveWithTransaction(CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("BIND_ID"))))
            If newId > 0 Then
                ' Refresh runs before opening the copy, so the new row is already in RecordGrid
                ' when the lookup form receives the grid.
                RefreshGridFilters(Nothing, Nothing)
                FormLauncher.OpenRepositoryLookUpGrid(Me, newId, RecordGrid, String.Empty, Nothing, False, Nothing, GridView1, Nothing, Nothing)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub subtvb_Report(sender As Object, e As EventArgs) Handles EditMenuItem.Click
        Try
            Dim datarow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            ' The report argument is a fixed prefix joined to the focused BIND_ID.
            FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), CStr(CallerVerifier.GetString2(-1144207969) & datarow("BIND_ID")))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub subtvb_Publish(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Try
            Dim rowIndexs As Integer() = GridView1.GetSelectedRows()
            ' One confirmation covers all selected rows; any answer other than Yes stops before
            ' the wait form is shown.
            If Not (XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142636063)), rowIndexs.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1143139223)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then Return
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            For Each rowIndex As Integer In rowIndexs
                ' A row whose flag column is False is not published and raises a timed alert
                ' naming it; other rows go to RemoteSync in mode 1 and to UpdateVisibilityAsync
                ' otherwise.
                If GridView1.GetRowCellValue(rowIndex, GridView1.Columns(CallerVerifier.GetString2(-1144338839))) = False Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143139286) & GridView1.GetRowCellValue(rowIndex, GridView1.Columns(CallerVerifier.GetString2(-1144246835))) & CallerVerifier.GetString2(-1143139273), 10000)
                ElseIf DatabaseHelper.ServiceMode = 1 Then
                    RemoteSync.PublishPackage(CInt(GridView1.GetRowCellValue(rowIndex, GridView1.Columns("BIND_ID"))), CStr(GridView1.GetRowCellValue(rowIndex, GridView1.Columns(CallerVerifier.GetString2(-1143138854)))))
                Else
                    WooCommerceSync.UpdateVisibilityAsync(CInt(GridView1.GetRowCellValue(rowIndex, GridView1.Columns("BIND_ID"))), CStr(GridView1.GetRowCellValue(rowIndex, GridView1.Columns(CallerVerifier.GetString2(-1143138854)))), True, True)
                End If
            Next
        Catch ex As Exception
            ' An exception ends the loop, so later rows are not processed; the wait form is closed
            ' before the alert so the alert is not hidden behind it.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099484) & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub subtvb_UploadFolder(sender As Object, e As EventArgs) Handles RemoveMenuItem.Click
        Try
            Dim rowIndexs As Integer() = GridView1.GetSelectedRows()
            If Not (XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142636063)), rowIndexs.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1143138887)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then Return
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            For Each rowIndex As Integer In rowIndexs
                ' The same flag check as in publishing, but passing rows always go to
                ' RemoteSync.UploadFolder, whatever the service mode.
                If GridView1.GetRowCellValue(rowIndex, GridView1.Columns(CallerVerifier.GetString2(-1144338839))) = False Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143139286) & GridView1.GetRowCellValue(rowIndex, GridView1.Columns(CallerVerifier.GetString2(-1144246835))) & CallerVerifier.GetString2(-1143139273), 10000)
                Else
                    RemoteSync.UploadFolder(CInt(GridView1.GetRowCellValue(rowIndex, GridView1.Columns("BIND_ID"))), CStr(GridView1.GetRowCellValue(rowIndex, GridView1.Columns(CallerVerifier.GetString2(-1143138854)))))
                End If
            Next
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519356) & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub subtvb_BulkAction(sender As Object, e As EventArgs) Handles BulkActionMenuItem.Click
        Try
            ' Both joins run even when nothing is selected; with empty ids no form opens and no
            ' warning is shown.
            Dim ids As String = GridHelper.JoinSelectedValuesQuoted(GridView1, "BIND_ID", "GLOBAL_COMMA_SPLIT")
            Dim actionForm As BulkActionForm
            ' The BIND_USER values are joined with the same separator as the ids, so the two lists
            ' line up row by row.
            Dim names As String = GridHelper.JoinSelectedColumnValues(GridView1, "BIND_USER", "GLOBAL_COMMA_SPLIT")
            If ids.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207593)) Then
                    actionForm = New BulkActionForm(ids, names)
                    Me.AddOwnedForm(actionForm)
                    actionForm.Show()
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub subtvb_BulkActionBar(sender As Object, e As ItemClickEventArgs) Handles OpenDetailItem.ItemClick
        ' The bar item reuses the menu handler.
        subtvb_BulkAction(Nothing, Nothing)
    End Sub
    Private Sub subtvb_BulkDeleteBar(sender As Object, e As ItemClickEventArgs) Handles OpenListItem.ItemClick
        ' The bar item reuses the menu handler.
        subtvb_BulkDelete(Nothing, Nothing)
    End Sub
    Private Sub subtvb_CanBang_Tudong(sender As Object, e As EventArgs) Handles PrintPreviewMenuItem.Click
        Try
            Dim datarow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

            ' A focused row with an empty BIND_ID is refused with an error before any form opens.
            If AppHelper.IsNullOrEmptyValue(datarow("BIND_ID")) Then
                XtraMessageBox.Show(TranslationModule.Translate("SERI_CHUA_DUOC_CAP_NHAT_XIN_VUI_LONG_CHECK_LAI_SO_LUONG"), TranslationModule.Translate("GLOBAL_TITLE_WARNING"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, "CONG_TRU_NHA_CUNG_CAP") Then
                ' The date form is built from the focused BIND_ID with a fixed first argument of
                ' 5.
                Dim nd As New DateRangeForm4(5, CInt(datarow("BIND_ID")))
                Me.AddOwnedForm(nd)
                nd.Show()
                ' EndDate is set after Show and is reached through ServiceRegistry, not through
                ' the local nd, so it depends on that registry entry pointing at the form just
                ' shown.
                ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date
            End If
        Catch oExc As Exception
            GridHelper.ShowTimedAlert(oExc.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub subtvb_Balance(sender As Object, e As EventArgs) Handles BalanceMenuItem.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "DANH_SACH_PHIEU_CHI_TRO_CAP") Then
                ' The focused row is read only when no owned form was activated, so an already
                ' open form needs no focused row.
                Dim datarow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim mh As New BalanceSummaryForm(CInt(datarow("BIND_ID")), CStr(datarow("BIND_USER")))
                Me.AddOwnedForm(mh)
                mh.Show()
            End If
        Catch
        End Try
    End Sub
    Private Sub subtvb_History(sender As Object, e As EventArgs) Handles HistoryMenuItem.Click
        Try
            Dim datarow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            ' The focused BIND_ID fills a format string to build the report argument; any failure,
            ' including no focused row, is swallowed.
            FormLauncher.ShowLicensedReport(Me, String.Format(CallerVerifier.GetString2(-1142636192), datarow("BIND_ID")), CallerVerifier.GetString2(-1144195291), String.Empty)
        Catch
        End Try
    End Sub

End Class
