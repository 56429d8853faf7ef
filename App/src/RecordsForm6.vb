' Shows a member records grid that is bound from a system id and offers find, grouping, filtering,
' export, row deletion and launching of related forms for the focused or selected MemberID. The
' constructor stores the settings and sets bar item visibility and selection options. OnLoad
' registers the form in ServiceRegistry, binds and lays out the grid, and optionally attaches
' three file-bound lookup editors. The checked-change handlers keep GridView options in step with
' bar items. Delete handlers build SQL text lists, run them through DataAccess2 and then call
' ReloadData, which rebinds while keeping the user's find text, filters and focused row.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordsForm6
    Inherits XtraForm

    ''' <summary>
    ''' Load duration measured in OnLoad; the Alt+Shift+X diagnostic in OnKeyDown reads it later.
    ''' </summary>
    Dim _TimeSpan As TimeSpan
    ''' <summary>
    ''' Passed unchanged to GridHelper.ApplyColumnWidths during load.
    ''' </summary>
    Dim _condition As String
    ''' <summary>
    ''' Source key for DataAccess2.BindGridFromCode, used by both OnLoad and ReloadData, so the
    ''' first bind and every rebind pull the same data.
    ''' </summary>
    Dim _systemid As String
    Dim _tablename As String
    ''' <summary>
    ''' Set from the showMultiSelect argument; when True, OnLoad attaches the three lookup editors
    ''' below to grid columns.
    ''' </summary>
    Dim _getnewproduct As Boolean
    ''' <summary>
    ''' These three editors are created with the form but are only bound and added to the grid when
    ''' _getnewproduct is True.
    ''' </summary>
    Private _cologicalRoot As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private _cologicalName As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private _cologicalActive As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()

    ''' <summary>
    ''' Only stores settings and adjusts bar items; no data is bound until OnLoad runs.
    ''' </summary>
    Public Sub New(ByVal system_id As String, ByVal form_text As String, Optional ByVal form_width As Integer = 1024, Optional ByVal form_height As Integer = 728, Optional ByVal condition As String = "", Optional ByVal table_name As String = "",
 Optional ByVal showZoom As Boolean = True,
 Optional ByVal showStatus As Boolean = True,
 Optional ByVal showSearch As Boolean = True,
 Optional ByVal showRecordView As Boolean = True,
 Optional ByVal showGroup As Boolean = True,
 Optional ByVal showEdit As Boolean = True,
 Optional ByVal showIFilter As Boolean = True,
 Optional ByVal showFind As Boolean = True,
 Optional ByVal showView As Boolean = True,
 Optional ByVal showMultiSelect As Boolean = False)
        InitializeComponent()
        _systemid = system_id
        Me.Text = form_text
        _condition = condition
        _getnewproduct = showMultiSelect
        _tablename = table_name
        ' Each flag sets the item it is paired with here, in this order: showZoom sets
        ' ActionsMenuItem, showStatus sets FindPanelItem, and so on. The Boolean is mapped by
        ' GridHelper.BoolToIndex and cast to BarItemVisibility.
        Me.ActionsMenuItem.Visibility = CType(GridHelper.BoolToIndex(showZoom), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showStatus), BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showSearch), BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showRecordView), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showGroup), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showEdit), BarItemVisibility)
        Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showIFilter), BarItemVisibility)

        ' OnLoad later calls OnSwitchMultiSelection and OnSwitchMultiSelectionL. Those reset
        ' MultiSelect and MultiSelectMode from the bar items' checked states, replacing the values
        ' set here.
        Me.GridView.OptionsSelection.MultiSelect = showFind

        If showView Then
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' Width and height are narrowed with CShort, so they must fit in a 16-bit signed value;
        ' the defaults 1024 and 728 do.
        FormLauncher.RestoreFormBounds(Me, CShort(form_width), CShort(form_height))

    End Sub

#Region " Form Event Handlers "
    ''' <summary>
    ''' Saves the form bounds and clears its ServiceRegistry slot, which OnLoad filled with this
    ''' form.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetRecordsForm6(Nothing)
    End Sub

    ''' <summary>
    ''' Runs the whole setup inside one Try. A failure at any step skips the rest and shows a
    ''' ten-second alert, but the Finally block still translates the form and records the load time.
    ''' </summary>
    Private Sub OnLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dt1 As DateTime = Now

        Try

            ' Registered first, so OnFormClosed's clearing of the slot always has an entry to
            ' match.
            ServiceRegistry.SetRecordsForm6(Me)

            ' Feature 218 is checked together with a string from CallerVerifier.GetString2. On
            ' denial the splash screen is closed before the message box, so the box is not hidden
            ' behind it.
            If Not MainMenuHelper.IsFeatureAllowed(218, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Access Denied: You do not have permission to view") & CStr(218) & " - " & AppHelper.AppInfo, TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            GridHelper.AddDefaultComboItems(CType(SearchEditItem.Edit, RepositoryItemComboBox))
            XPaint.ForceGDIPlusPaint()

            ' The search combo's value is later passed as the export name in OnExportGrid.
            SearchEditItem.EditValue = TranslationModule.Translate("All Columns")

            DataAccess2.BindGridFromCode(Grid, _systemid)
            GridView.OptionsFind.HighlightFindResults = True
            ' Checking FindPanelItem here sets the state that the OnFindEnabled call just below
            ' reads.
            FindPanelItem.Checked = True

            ' The handlers are called directly with Nothing so the grid options match the bar
            ' items' current checked states. The handlers only read the items, not the sender or
            ' args.
            OnFindEnabled(Nothing, Nothing)
            OnShowGroupPanel(Nothing, Nothing)
            OnShowAutoFilter(Nothing, Nothing)
            OnSwitchMultiSelection(Nothing, Nothing)
            OnSwitchMultiSelectionL(Nothing, Nothing)

            ' Column widths are applied first, then columns are fixed and the saved layout is
            ' loaded. A stored layout therefore overrides the computed widths.
            GridHelper.ApplyColumnWidths(Grid, GridView, Me, _condition, False, False)
            GridHelper.FixColumns(Grid, GridView, _tablename)
            GridHelper.LoadGridLayoutForForm(Me, GridView)

            ' Each lookup's Tag is set before binding because CStr(Tag) is the source passed to
            ' BindRepositoryLookUpFromFile. The editor must be added to Grid.RepositoryItems
            ' before it is assigned as a column's ColumnEdit.
            If _getnewproduct = True Then
                ' Any failure here, such as a missing column, is caught by the empty Catch. The
                ' grid then keeps its plain columns and the rest of the load continues.
                Try

                    _cologicalRoot.Tag = CallerVerifier.GetString2(-1142665730)
                    GridHelper.BindRepositoryLookUpFromFile(_cologicalRoot, CStr(_cologicalRoot.Tag), "MemberID", "Search.ID", String.Empty, False, CByte(14))
                    Grid.RepositoryItems.Add(_cologicalRoot)
                    GridView.Columns("SearchID").ColumnEdit = _cologicalRoot

                    _cologicalName.Tag = CallerVerifier.GetString2(-1142665949)
                    GridHelper.BindRepositoryLookUpFromFile(_cologicalName, CStr(_cologicalName.Tag), "MemberID", "Search.ID", String.Empty, False, CByte(14))
                    Grid.RepositoryItems.Add(_cologicalName)
                    GridView.Columns(CallerVerifier.GetString2(-1144293758)).ColumnEdit = _cologicalName

                    _cologicalActive.Tag = CallerVerifier.GetString2(-1142665629)
                    GridHelper.BindRepositoryLookUpFromFile(_cologicalActive, CStr(_cologicalActive.Tag), "MemberID", "Search.ID", String.Empty, False, CByte(14))
                    Grid.RepositoryItems.Add(_cologicalActive)
                    GridView.Columns("Status").ColumnEdit = _cologicalActive

                    ' Captions are set after all three editors are attached. A failure while
                    ' attaching therefore also leaves the default captions.
                    GridView.Columns("SearchID").Caption = CallerVerifier.GetString2(-1142665369)
                    GridView.Columns(CallerVerifier.GetString2(-1144293758)).Caption = CallerVerifier.GetString2(-1144909747)
                    GridView.Columns("Status").Caption = CallerVerifier.GetString2(-1143635814)

                Catch
                End Try

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert("ErrorPopulationGrid " & ex.Message.ToString, 10000)

        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)

            ' Elapsed time since dt1. For example, 1.23456 seconds is shown as 1.235 in the host's
            ' LoadTimeItem.
            _TimeSpan = Now.Subtract(dt1)

            My.Forms.AppHost.LoadTimeItem.Caption = Math.Round(_TimeSpan.TotalSeconds, 3).ToString
        End Try

    End Sub

    ''' <summary>
    ''' F9 shows an information box naming feature 218, and F10 opens a control preview of this
    ''' form. Alt+Shift+X shows the stored load time rounded to two decimals, for example 1.23456 as
    ''' 1.23.
    ''' </summary>
    Private Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Access Denied: You do not have permission to view") & CStr(218), TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        If e.KeyCode = Keys.F10 Then
            ReportHelper.ShowControlPreview(Me, String.Empty)
        End If

        If e.KeyCode = Keys.X And e.Alt And e.Shift Then
            GridHelper.ShowAlert(My.Forms.AppHost, 3000, CByte(0), "System Diagnostics:", "Execution Time:" & Math.Round(_TimeSpan.TotalSeconds, 2).ToString & " seconds", ImageResources.BitmapResource001())
        End If

    End Sub
#End Region

#Region " Control Event Handlers "

    ''' <summary>
    ''' When checked, the find panel is both allowed and pinned visible; when unchecked, both are
    ''' turned off and the panel is hidden.
    ''' </summary>
    Private Sub OnFindEnabled(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub OnShowGroupPanel(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub OnShowAutoFilter(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    ''' <summary>
    ''' After the preview, a log entry with code 10 records the grid parent's caption.
    ''' </summary>
    Private Sub OnPrintPreview(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
        MainMenuHelper.WriteLog(10, "ViewListing:" & Grid.Parent.Text)
    End Sub

    ''' <summary>
    ''' Exports only when the grid's main view is a GridView, using the search combo's current text
    ''' as the name argument. Errors are swallowed.
    ''' </summary>
    Private Sub OnExportGrid(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then
                Return
            End If

            GridHelper.ExportGridView(Grid, view, CStr(SearchEditItem.EditValue), False, True)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the row indicator text with a 1-based row number, so row handle 0 shows "1" and
    ''' handle 4 shows "5". Group rows have negative handles and are left unchanged.
    ''' </summary>
    Private Sub OnRowIndicatorCustomDraw(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    Private Sub OnShowCustomization(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SelectAllItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub OnShowFilterEditor(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub OnHideColumns(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub OnShowColumns(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ClearItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    ''' <summary>
    ''' Checked means row selection with the translated caption "Search". Unchecked means cell
    ''' selection with a caption taken from CallerVerifier.GetString2.
    ''' </summary>
    Private Sub OnSwitchMultiSelection(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Search")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub OnSwitchMultiSelectionL(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' Public and called after successful deletes. Find text, column filter criteria, filter string
    ''' and focused row handle are captured first because rebinding and reloading the layout would
    ''' reset them.
    ''' </summary>
    Public Sub ReloadData(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim FindText As String = GridView.FindFilterText
            Dim ColFilter As CriteriaOperator = GridView.ActiveFilterCriteria
            Dim ColText As String = GridView.ActiveFilterString
            Dim NewFocusedRowHandle As Integer = GridView.FocusedRowHandle

            DataAccess2.BindGridFromCode(Grid, _systemid)
            GridHelper.LoadGridLayoutForForm(Me, GridView)

            GridView.FindFilterText = FindText
            ' Applying Nothing first clears the current find filter, so the next call re-runs the
            ' search on the fresh data.
            GridView.ApplyFindFilter(Nothing)
            GridView.ApplyFindFilter(FindText)

            GridView.ActiveFilterCriteria = ColFilter
            ' The string filter is assigned after the criteria filter, so the string form is the
            ' one that stays in effect.
            GridView.ActiveFilterString = ColText

            ' Refills the auto filter row cells from the restored filter so they show what is
            ' actually filtering.
            GridView.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by handle, not by record. If rows were removed, for example,
            ' handle 5 now points to whatever row moved into that position.
            GridView.FocusedRowHandle = NewFocusedRowHandle

        Catch ex As Exception
            GridHelper.ShowTimedAlert("ErrorPopulationGrid " & ex.Message.ToString, 10000)
        Finally
            ' The wait form is closed in Finally, so it closes even when the rebind throws.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OnColumnAutoWidth(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoColumnWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Opens the focused row by its MemberID. If no data row is focused, GetDataRow yields Nothing
    ''' and the resulting error is caught by the empty Catch. Double-click, Enter, a context item
    ''' and a bar item all lead here.
    ''' </summary>
    Private Sub OnOpenRecord(sender As System.Object, e As System.EventArgs) Handles GridView.DoubleClick

        Try
            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(currentRowData("MemberID")), Grid, String.Empty, Nothing, False, Nothing, GridView, Nothing, "MemberID", Nothing)

        Catch
        End Try

    End Sub

    Private Sub OnOpenLookUpSearch(sender As System.Object, e As System.EventArgs) Handles ContextFirstMenuItem.Click
        FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
    End Sub

    Private Sub OnContextOpenRecord(sender As System.Object, e As System.EventArgs) Handles ContextPrintPreviewMenuItem.Click
        OnOpenRecord(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Checks feature 1 before doing anything. It then builds three SQL statements per selected
    ''' row: a DELETE on TOKENS and two statements from CallerVerifier.GetString2 text, each closed
    ''' with ")".
    ''' </summary>
    Private Sub OnDeleteRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextDeleteMenuItem.Click
        Try

            If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate("Access Denied: You do not have permission to view") & CStr(218) & " - " & AppHelper.AppInfo, TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim sText As New List(Of String)
            Dim iRows As Integer
            Dim sRows() As Integer

            sRows = GridView.GetSelectedRows

            ' Rows whose MemberID does not parse as an integer are skipped. The confirmation still
            ' counts all selected rows: with 3 selected and one unparsable, it reports 3 while the
            ' list holds 6 statements.
            For iRows = 0 To sRows.Length - 1 Step +1
                Dim memberId As Integer
                If Not Integer.TryParse(Convert.ToString(GridView.GetRowCellValue(sRows(iRows), GridView.Columns("MemberID"))), memberId) Then Continue For
                sText.Add(String.Concat("DELETE FROM TOKENS WHERE MemberID='", memberId, "'"))
                sText.Add(String.Concat(CallerVerifier.GetString2(-1142119646), memberId, ")"))
                sText.Add(String.Concat(CallerVerifier.GetString2(-1142119185), memberId, ")"))
            Next

            ' The default button is the second one, so pressing Enter does not confirm the delete.
            ' Only Yes runs the scripts.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("DeleteConfirmation"), sRows.Length), TranslationModule.Translate("Prompt"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Progress is shown on ProgressItem. Only when the run reports success is log code
                ' 3 written and the grid reloaded.
                If DataAccess2.RunScriptsWithBarItem(Me, sText, 30, Nothing, 2, False, ProgressItem, String.Empty, ProgressBarRepository, True) Then
                    MainMenuHelper.WriteLog(3, String.Empty)
                    ReloadData(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("ErrorDeleting" & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' The Delete key on the grid goes through the same permission check and confirmation as the
    ''' menu commands.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown

        If e.KeyCode = Keys.Delete Then
            OnDeleteRows(Nothing, Nothing)
        End If

    End Sub

    Private Sub OnGridViewKeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                OnOpenRecord(Nothing, Nothing)
            End If

        Catch
        End Try

    End Sub

    Private Sub OnOpenLookUpSearchItem(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
    End Sub

    Private Sub OnViewRecordItem(sender As Object, e As ItemClickEventArgs) Handles ViewRecordItem.ItemClick
        OnOpenRecord(Nothing, Nothing)
    End Sub

    Private Sub OnDeleteRowsItem(sender As Object, e As ItemClickEventArgs) Handles CopyItem.ItemClick
        OnDeleteRows(Nothing, Nothing)
    End Sub

    Private Sub OnGridLayout(sender As Object, e As ItemClickEventArgs) Handles DetailsItem.ItemClick
        Dim layoutForm As New GridLayoutForm(Me, GridView)
        AddOwnedForm(layoutForm)
        layoutForm.Show()
    End Sub

    Private Sub OnContextSelectAll(sender As System.Object, e As System.EventArgs) Handles ContextSelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub OnContextClearSelection(sender As System.Object, e As System.EventArgs) Handles ContextClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Despite the handler's name, it acts only on the selected rows. Their MemberID values, quoted
    ''' with ' by GridHelper.JoinSelectedValuesQuoted, go inside one IN (...) DELETE on TOKENS. The
    ''' grid reloads only if the run succeeds.
    ''' </summary>
    Private Sub OnDeleteAll(sender As System.Object, e As System.EventArgs) Handles ContextDeleteAllMenuItem.Click

        Try

            If XtraMessageBox.Show(TranslationModule.Translate("ItemwithCost"), TranslationModule.Translate("Error"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim AllUsers As String = GridHelper.JoinSelectedValuesQuoted(GridView, "MemberID", "'")
                Dim Grouping As New List(Of String)

                Grouping.Add("DELETE FROM TOKENS WHERE MemberID IN (" & AllUsers & ")")

                If DataAccess2.RunScriptsWithProgressAndSql(Me, Grouping, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ReloadData(Nothing, Nothing)
                End If

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds one statement by formatting CallerVerifier.GetString2 text with
    ''' DataAccess.ExportFolderName, then appending the quoted selected MemberIDs and a closing ")".
    ''' It runs only after a Yes answer.
    ''' </summary>
    Private Sub OnClearAll(sender As System.Object, e As System.EventArgs) Handles ContextClearAllMenuItem.Click

        Try

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142665112)), TranslationModule.Translate("Error"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim AllUsers As String = GridHelper.JoinSelectedValuesQuoted(GridView, "MemberID", "'")
                Dim Grouping As New List(Of String)

                Grouping.Add(String.Format(CallerVerifier.GetString2(-1142664743), DataAccess.ExportFolderName) & AllUsers & ")")

                If DataAccess2.RunScriptsWithProgressAndSql(Me, Grouping, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ReloadData(Nothing, Nothing)
                End If

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The report filter is a CallerVerifier.GetString2 prefix followed by the focused row's
    ''' MemberID. With no focused row the call fails silently.
    ''' </summary>
    Private Sub OnShowReportOptions(sender As System.Object, e As System.EventArgs) Handles ContextMultiSelectMenuItem.Click
        Try

            FormLauncher.ShowReportOptions(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CStr(CallerVerifier.GetString2(-1144907726) & GridView.GetRowCellValue(GridView.FocusedRowHandle, "MemberID")), False, False, False, False)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The focused row is read before the wait form is shown. A new DataGridForm19 is created only
    ''' when FormLauncher.ActivateOwnedForm returns False. Finally closes the wait form in every
    ''' case.
    ''' </summary>
    Private Sub OnOpenDataGrid(sender As System.Object, e As System.EventArgs) Handles ContextMultiSelectToggleMenuItem.Click
        Try

            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207887)) Then

                Dim new_lead As New DataGridForm19("MemberID", String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0, CInt(currentRowData("MemberID")), String.Empty)

                AddOwnedForm(new_lead)
                new_lead.Show()

            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Needs at least one selected MemberID. An empty joined string shows a warning instead of
    ''' opening BatchExportForm with the quoted list.
    ''' </summary>
    Private Sub OnOpenBatchExport(sender As System.Object, e As System.EventArgs) Handles ContextReloadMenuItem.Click
        Try
            Dim DeleteValue As String = GridHelper.JoinSelectedValuesQuoted(GridView, "MemberID", "'")

            If DeleteValue.Length > 0 Then

                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143635694)) Then
                    Dim NewForm As New BatchExportForm(DeleteValue)
                    AddOwnedForm(NewForm)
                    NewForm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("SelectItemhistory"), TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The new form's caption is the translated "SetReplyon" text followed by the focused member's
    ''' MemberName. As with the other launchers, a new form is made only when no owned form was
    ''' activated.
    ''' </summary>
    Private Sub OnOpenRecordGrid(sender As System.Object, e As System.EventArgs) Handles ContextAutoWidthMenuItem.Click
        Try

            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144348179)) Then

                Dim new_item As New RecordGridForm29("MemberID", CStr(TranslationModule.Translate("SetReplyon") & currentRowData("MemberName")), CStr(currentRowData("MemberID")),
                                  True, True, True, Nothing, True, String.Empty, Date.MinValue)

                AddOwnedForm(new_item)
                new_item.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The column name comes from CallerVerifier.GetString2. A null or empty value shows a timed
    ''' alert, and any other value is passed as text to DataImporter.ShowNoteForm.
    ''' </summary>
    Private Sub OnShowNote(sender As System.Object, e As System.EventArgs) Handles ExportSubMenuItem.Click

        Try

            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(currentRowData(CallerVerifier.GetString2(-1144106143))) Then
                GridHelper.ShowTimedAlert("DocManagerNotTied", 10000)
            Else
                DataImporter.ShowNoteForm("PleaseWaitOpeningRecord", CStr(currentRowData(CallerVerifier.GetString2(-1144106143))))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Unlike most launchers here, errors are shown as a timed alert rather than swallowed.
    ''' </summary>
    Private Sub OnOpenDateRange(sender As System.Object, e As System.EventArgs) Handles ContextDateRangeMenuItem.Click
        Try
            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(currentRowData("MemberID")) Then
                XtraMessageBox.Show(TranslationModule.Translate("NotTieditemshistory"), TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) Then

                    Dim new_order As New DateRangeForm4(3, CInt(currentRowData("MemberID")))

                    AddOwnedForm(new_order)
                    new_order.Show()

                    ' The form is read back through ServiceRegistry.GetDateRangeForm4 after Show.
                    ' The end date is only set if that registry entry points at the form just
                    ' opened.
                    ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date

                End If

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Formats a CallerVerifier.GetString2 template with the focused MemberID for
    ''' ShowReportPreview2. OnMailReport follows the same path with a different template and the
    ''' same second argument.
    ''' </summary>
    Private Sub OnCopyReport(sender As Object, e As System.EventArgs) Handles ContextCopyMenuItem.Click
        Try
            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            FormLauncher.ShowReportPreview2(Me, String.Format(CallerVerifier.GetString2(-1142664924), currentRowData("MemberID")), CallerVerifier.GetString2(-1144847381), String.Empty)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses two templates: one formatted with the focused member's MemberName and one with its
    ''' MemberID. Both go to FormLauncher.OpenPrintPreview.
    ''' </summary>
    Private Sub OnEditReport(sender As Object, e As System.EventArgs) Handles ContextEditMenuItem.Click
        Try

            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            FormLauncher.OpenPrintPreview(Me, String.Empty, String.Format(CallerVerifier.GetString2(-1142664946), currentRowData("MemberName")), String.Format(CallerVerifier.GetString2(-1142664509), currentRowData("MemberID")), False, False, False, False, True)

        Catch
        End Try
    End Sub

    Private Sub OnMailReport(sender As Object, e As System.EventArgs) Handles ContextMailMenuItem.Click
        Try
            Dim currentRowData As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            FormLauncher.ShowReportPreview2(Me, String.Format(CallerVerifier.GetString2(-1142664490), currentRowData("MemberID")), CallerVerifier.GetString2(-1144847381), String.Empty)

        Catch
        End Try
    End Sub

#End Region

End Class
