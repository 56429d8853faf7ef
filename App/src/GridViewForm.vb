' Shows a read-only list grid bound through DataAccess2.BindGridFromCode, with toolbar and menu
' items that toggle view options, export, open detail or lookup windows, and run a per-row batch
' of SQL commands. The constructor stores the grid code, layout id and filter, and sets which bar
' items are visible. Load then registers the form in ServiceRegistry, binds data and applies
' layout, and FormClosed undoes that registration. The detail menu item, the detail bar item and
' the Enter key all route to the double-click handler, and BatchItem routes to
' ContextProcessItem_Click, so those handlers define the behaviour for each entry point.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class GridViewForm

    ''' <summary>
    ''' Grid code passed to DataAccess2.BindGridFromCode in Load and again in ReloadGridData.
    ''' </summary>
    Dim MyMainGrid As String
    ''' <summary>
    ''' Layout id passed to GridHelper.ApplyColumnWidths; it defaults to an empty string.
    ''' </summary>
    Dim MyGridId As String
    ''' <summary>
    ''' Filter text passed to GridHelper.FixColumns.
    ''' </summary>
    Dim MyGridFilter As String

    Sub New(MyMainGrid1 As String, Myname1 As String, Optional w As Integer = 1024, Optional h As Integer = 728, Optional MyGridId1 As String = "", Optional MyGridFilter1 As String = "", Optional ShowExportToExcelButton As Boolean = True, Optional ShowDeleteButton As Boolean = True, Optional ShowModifyRowButtons As Boolean = True, Optional ShowqueryButtons As Boolean = True, Optional ShowaddButtons As Boolean = True, Optional ShowSaveDelButtons As Boolean = True, Optional ShowRefreshButtons As Boolean = True, Optional AllowMultiselect As Boolean = True, Optional MultiSelectMode As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        MyMainGrid = MyMainGrid1
        Text = Myname1
        MyGridId = MyGridId1
        MyGridFilter = MyGridFilter1

        ' Each flag goes through GridHelper.BoolToIndex and the integer is cast to
        ' BarItemVisibility. The flag names do not match the items they drive: for example,
        ' ShowDeleteButton sets FindPanelItem and ShowRefreshButtons sets MultiSelectItem.
        ActionsSubItem.Visibility = CType(GridHelper.BoolToIndex(ShowExportToExcelButton), BarItemVisibility)

        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowDeleteButton), BarItemVisibility)

        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowModifyRowButtons), BarItemVisibility)

        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(ShowqueryButtons), BarItemVisibility)

        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(ShowaddButtons), BarItemVisibility)

        RowSelectItem.Visibility = CType(GridHelper.BoolToIndex(ShowSaveDelButtons), BarItemVisibility)

        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(ShowRefreshButtons), BarItemVisibility)

        ' Load later calls RowSelectItem_CheckedChanged and MultiSelectItem_CheckedChanged, which
        ' reassign MultiSelect and MultiSelectMode from the items' check states, so these two
        ' settings last only until Load runs.
        MainView.OptionsSelection.MultiSelect = AllowMultiselect
        If MultiSelectMode = True Then
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' CShort throws OverflowException for a width or height outside -32768 to 32767.
        FormLauncher.RestoreFormBounds(Me, CShort(w), CShort(h))
    End Sub
    ''' <summary>
    ''' Memo editor with a vertical scroll bar. Load adds it to MainGrid.RepositoryItems and
    ''' attaches it to a single named column.
    ''' </summary>
    Dim Repositoryitemmemoedit1 As New RepositoryItemMemoEdit() With
      {
      .ScrollBars = System.Windows.Forms.ScrollBars.Vertical
      }


    Private Sub GridViewForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved here so that the next constructor call can restore them through
        ' FormLauncher.RestoreFormBounds.
        FormLauncher.SaveFormBounds(Me)
        ' This pairs with SetGridViewForm(Me) in Load.
        ServiceRegistry.SetGridViewForm(Nothing)
    End Sub

    Private Sub GridViewForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Registered first, so other code can reach this form through ServiceRegistry even
            ' while the feature check below runs.
            ServiceRegistry.SetGridViewForm(Me)
            ' Feature 222 must be allowed. Otherwise the splash screen is closed before the error
            ' box so it cannot cover the box, and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(222, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(222) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The view selector gets its default entries and a translated initial value before
            ' data is bound, and BatchProcessItem_ItemClick later reads that value.
            GridHelper.AddDefaultComboItems(DirectCast(ViewSelectorItem.Edit, RepositoryItemComboBox))
            ViewSelectorItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))
            DataAccess2.BindGridFromCode(MainGrid, MyMainGrid)
            MainView.OptionsBehavior.Editable = False
            MainView.OptionsFind.HighlightFindResults = True

            ' Setting Checked alone is not relied on to sync the view, so each CheckedChanged
            ' handler is called directly below. The handlers read only the item state, so passing
            ' Nothing for sender and e is harmless.
            FindPanelItem.Checked = True
            AutoFilterRowItem.Checked = True

            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            RowSelectItem_CheckedChanged(Nothing, Nothing)

            ' Three named columns get a footer summary with an empty format string and mode
            ' argument 2.
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144149300), String.Empty, 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144149295), String.Empty, 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144357670), String.Empty, 2)

            GridHelper.ApplyColumnWidths(MainGrid, MainView, Me, MyGridId, False, False)
            GridHelper.FixColumns(MainGrid, MainView, MyGridFilter)
            MainGrid.RepositoryItems.Add(Repositoryitemmemoedit1)
            ' A missing column name or any other failure in this block is caught below and shown
            ' as a timed alert, with 10000 as the duration argument.
            MainView.Columns(CallerVerifier.GetString2(-1144211503)).ColumnEdit = Repositoryitemmemoedit1

            GridHelper.LoadGridLayoutForForm(Me, MainView)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so captions are translated even when binding or layout fails.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
        End Try


    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The find panel is both allowed and pinned visible, so the user cannot close it while the
        ' item is checked.
        If FindPanelItem.Checked = True Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub
    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    Private Sub BatchProcessItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BatchProcessItem.ItemClick
        Try
            Dim MyGridView1 As GridView = TryCast(MainGrid.MainView, GridView)
            ' TryCast yields Nothing when the grid's main view is not a GridView, and then nothing
            ' is exported. Any export error is silently ignored.
            If MyGridView1 Is Nothing Then Exit Sub
            GridHelper.ExportGridView(MainGrid, MyGridView1, CStr(ViewSelectorItem.EditValue), False, True)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Data rows have handles of zero or more, and group rows are negative. Only data rows are
    ''' numbered, and handle 0 shows "1".
    ''' </summary>
    Private Sub MainView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainView.CustomDrawRowIndicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
    Private Sub ViewSettingsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ViewSettingsItem.ItemClick
        GridHelper.SetCustomizationVisible(MainView, True)
    End Sub
    ''' <summary>
    ''' Delegates to GridHelper.ShowFilterEditorOnSecondColumn, which opens the filter editor for
    ''' MainView.
    ''' </summary>
    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainView)
    End Sub
    ''' <summary>
    ''' Both lookup and hide actions use GridHelper.SetColumnsVisibility and differ only in the
    ''' first flag (False here, True in LookupItem_ItemClick).
    ''' </summary>
    Private Sub HideColumnsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles HideColumnsItem.ItemClick
        GridHelper.SetColumnsVisibility(MainView, False, False, False)
    End Sub
    Private Sub LookupItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LookupItem.ItemClick
        GridHelper.SetColumnsVisibility(MainView, True, False, False)
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        ' Checked means whole rows are selected, unchecked means single cells. The caption is
        ' swapped to a translated text for each mode.
        If MultiSelectItem.Checked = True Then
            MultiSelectItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub RowSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles RowSelectItem.CheckedChanged
        MainView.OptionsSelection.MultiSelect = RowSelectItem.Checked
    End Sub

    Public Sub ReloadGridData(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Rebinding and reloading the layout can reset the view's filters and focus, so the
            ' find text, both filter forms and the focused handle are captured first and reapplied
            ' afterwards.
            Dim currentFilterText As String = MainView.FindFilterText
            Dim currentActiveFilterCriteria As CriteriaOperator = MainView.ActiveFilterCriteria
            Dim currentActiveFilterString As String = MainView.ActiveFilterString
            Dim currentFocusedRowHandle As Integer = MainView.FocusedRowHandle
            DataAccess2.BindGridFromCode(MainGrid, MyMainGrid)
            GridHelper.LoadGridLayoutForForm(Me, MainView)

            MainView.FindFilterText = currentFilterText
            ' The find filter is cleared and then reapplied to force the view to filter again with
            ' the saved text.
            MainView.ApplyFindFilter(Nothing)
            MainView.ApplyFindFilter(currentFilterText)
            MainView.ActiveFilterCriteria = currentActiveFilterCriteria
            ' ActiveFilterString is assigned after ActiveFilterCriteria, so the string form is
            ' what the view ends up with.
            MainView.ActiveFilterString = currentActiveFilterString
            ' Fills the auto filter row cells from the restored filter so the row matches what is
            ' applied.
            MainView.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by handle, not by record. If the reload changed row order or
            ' count, a different row or none gets focus.
            MainView.FocusedRowHandle = currentFocusedRowHandle

        Catch
        Finally
            ' Runs on success and failure alike, and errors in the block above are swallowed, so
            ' the wait form is never left open.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        MainView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub MainView_DoubleClick(sender As Object, e As EventArgs) Handles MainView.DoubleClick
        ' GetDataRow returns Nothing when no data row is focused, for example on a group row, and
        ' then no report opens.
        Dim row1 As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
        If row1 Is Nothing Then Exit Sub
        ' The named id column is converted with CInt, so a non-numeric or null id throws here.
        FormLauncher.ShowGridReport(Me, CInt(row1(CallerVerifier.GetString2(-1144101327))), MainGrid, String.Empty, Nothing, False, Nothing, MainView)
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        MainView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub DetailMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailMenuItem.Click
        MainView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub CloseMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseMenuItem.Click
        FormLauncher.ShowWaitForm(Me)
    End Sub

    Private Sub ContextProcessItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextProcessItem.Click
        Try
            ' Permission is checked against feature 4, while the message text shows 222.
            If Not MainMenuHelper.IsFeatureAllowed(4, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(222) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Button2 makes No the default, so pressing Enter does not start the batch.
            Dim r As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case r
                Case DialogResult.Yes
                    Dim row As DataRow
                    Dim MyReminderSqlCommands As New List(Of String)
                    ' Each selected row adds three commands in order. The first differs in local
                    ' mode, the other two are the same in both modes. For example, two selected
                    ' rows give six commands, with rows in selection order.
                    For i As Integer = 0 To MainView.SelectedRowsCount - 1
                        ' A selected group row gives Nothing here, so indexing it throws, the
                        ' catch shows the error, and no collected command runs.
                        row = MainView.GetDataRow(MainView.GetSelectedRows()(i))
                        If DataAccess.IsLocalMode Then
                            MyReminderSqlCommands.Add(CStr(CallerVerifier.GetString2(-1142071017) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144155616) & CallerVerifier.GetString2(-1142664240) & CallerVerifier.GetString2(-1142664350) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)))
                        Else
                            MyReminderSqlCommands.Add(CStr(CallerVerifier.GetString2(-1142070386) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)))
                        End If
                        MyReminderSqlCommands.Add(CStr(CallerVerifier.GetString2(-1142070134) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)))
                        MyReminderSqlCommands.Add(CStr(CallerVerifier.GetString2(-1142664370) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)))
                    Next
                    ' The grid reloads only when the script runner returns True, so after a failed
                    ' run the grid still shows the old rows.
                    If DataAccess2.RunScriptsWithProgressAndSql(Me, MyReminderSqlCommands, 30, Nothing, 2, False, ProgressItem, String.Empty, ProgressBarEdit, True, String.Empty) Then
                        ReloadGridData(Nothing, Nothing)
                    End If
                Case DialogResult.No
                Case DialogResult.Cancel
            End Select
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MainView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainView.KeyDown
        Try
            ' Enter opens the same detail view as a double-click. Any error from it is swallowed
            ' here.
            If e.KeyCode = Keys.Enter Then
                MainView_DoubleClick(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both close-named items call the same routine as CloseMenuItem_Click.
    ''' </summary>
    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        FormLauncher.ShowWaitForm(Me)
    End Sub
    Private Sub DetailItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailItem.ItemClick
        MainView_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub BatchItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BatchItem.ItemClick
        ContextProcessItem_Click(Nothing, Nothing)
    End Sub

    Private Sub GridViewForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs after Load has already shown the find panel, so the toggle acts on that state.
        GridHelper.ToggleFindPanel(MainView)
    End Sub

    Private Sub ReportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReportItem.ItemClick
        ' Added as an owned form, so it is minimized and closed together with this form.
        Dim form1 As New GridLayoutForm(Me, MainView)
        AddOwnedForm(form1)
        form1.Show()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub LookupMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookupMenuItem.Click
        Try
            ' The same column name is used both to read the focused row's value and as the last
            ' argument. A null or non-numeric value makes CInt throw, and the error is ignored.
            FormLauncher.OpenLookUpEditGrid(Me, CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144496568)))), Nothing, String.Empty, Nothing, False, Nothing, MainView, Nothing, CallerVerifier.GetString2(-1144496568))
        Catch ex As Exception
        End Try
    End Sub


    Private Sub GridViewForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            ' The form-level F9 handler shows the feature number 222 as information.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(222), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub DateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateMenuItem.Click
        Try
            ' A Nothing row makes the indexing below throw, and the catch shows that as a timed
            ' alert.
            Dim row As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' If a named owned form already exists, ActivateOwnedForm returning True means no
            ' second window is created.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) Then
            Else
                Dim form1 As New DateRangeForm4(8, CInt(row(CallerVerifier.GetString2(-1144101327))))
                AddOwnedForm(form1)
                form1.Show()
                ' EndDate is set after Show, on the form returned by
                ' ServiceRegistry.GetDateRangeForm4 and not through form1, so that form must
                ' already be registered by then.
                ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
