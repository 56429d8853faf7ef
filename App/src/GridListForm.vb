Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridListForm
    Private _moduleId As String, _pub As String, _pvt As String
    Dim fv As DevExpress.XtraGrid.Views.Base.BaseView, fvColD As DevExpress.XtraGrid.Columns.GridColumn

    Public Sub New(moduleId As String, moduleNm As String, Optional formCenterW As Integer = 1024, Optional formCenterH As Integer = 728, Optional pub As String = "", Optional pvt As String = "", Optional optBarCheckRbbn_formRole As Boolean = True, Optional grdSearchCondBar_formRole As Boolean = True, Optional optBarCheckRbbnSearchCond_formRole As Boolean = True, Optional optBarCheckRptColum_formRole As Boolean = True, Optional optBarCheckGridCtrCtxMnuSetFilter_formRole As Boolean = True, Optional optBarCheckMultiSelectRow_formRole As Boolean = True, Optional optBarCheckGridCtrCtxMnuUnExpandAll_formRole As Boolean = True, Optional optBarCheckMultiSelectRowSingleCtrlKey As Boolean = True, Optional grdSearchCondBar_GridMultiSelect_formRole As Boolean = True)
        InitializeComponent()
        _moduleId = moduleId
        Me.Text = moduleNm
        _pub = pub
        _pvt = pvt
        ' BoolToIndex's result is cast straight to BarItemVisibility, so it must be a valid member
        ' of that enum.
        BarSubItem2.Visibility = CType(GridHelper.BoolToIndex(optBarCheckRbbn_formRole), BarItemVisibility)
        SearchControl.Visibility = CType(GridHelper.BoolToIndex(grdSearchCondBar_formRole), BarItemVisibility)
        BarCheckItem4.Visibility = CType(GridHelper.BoolToIndex(optBarCheckRbbnSearchCond_formRole), BarItemVisibility)
        BarCheckItem3_no_1.Visibility = CType(GridHelper.BoolToIndex(optBarCheckRptColum_formRole), BarItemVisibility)
        BarButtonItem4.Visibility = CType(GridHelper.BoolToIndex(optBarCheckGridCtrCtxMnuSetFilter_formRole), BarItemVisibility)
        BarLayout.Visibility = CType(GridHelper.BoolToIndex(optBarCheckMultiSelectRow_formRole), BarItemVisibility)
        BarCheckItem2_no_1.Visibility = CType(GridHelper.BoolToIndex(optBarCheckGridCtrCtxMnuUnExpandAll_formRole), BarItemVisibility)
        ' Load later re-applies MultiSelect and MultiSelectMode from BarLayout and
        ' BarCheckItem2_no_1, which overwrites these two settings.
        GridView1.OptionsSelection.MultiSelect = optBarCheckMultiSelectRowSingleCtrlKey
        If grdSearchCondBar_GridMultiSelect_formRole = True Then
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' CShort narrows both sizes, so a width or height above 32767 throws OverflowException
        ' here and the form never finishes constructing.
        FormLauncher.RestoreFormBounds(Me, CShort(formCenterW), CShort(formCenterH))
    End Sub

    Private Sub GridListForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetGridListForm(Nothing)
    End Sub

    Private Sub GridListForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The splash form is closed before the error box so the box is not left behind it.
            If Not MainMenuHelper.IsFeatureAllowed(160, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("msg015#") & 160 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("msgApl"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The GridListForm slot holds this form while it is open; FormClosed sets it back to Nothing.
            ServiceRegistry.SetGridListForm(Me)
            GridHelper.AddDefaultComboItems(cb_search.Edit)
            cb_search.EditValue = TranslationModule.Translate("tbl1_slc3")
            ' Binding must come before the width and fixed-column calls below, which work on the
            ' bound columns.
            DataAccess2.BindGridFromCode(GridControl1, _moduleId)

            GridView1.OptionsBehavior.Editable = False
            GridView1.OptionsFind.HighlightFindResults = True
            SearchControl.Checked = True
            ' These handlers are called directly so the grid matches each item's current Checked
            ' value; none of them read their arguments.
            bd_optBarCheckRbbnSearchCond_CheckedChanged(Nothing, Nothing)
            BarCheckItem4_CheckedChanged(Nothing, Nothing)
            optBarCheckRptColum_CheckedChanged(Nothing, Nothing)
            optBarCheckMultiSelectRowChecked(Nothing, Nothing)
            optBarCheckMultiSelectRowCheckedChanged(Nothing, Nothing)
            GridHelper.ApplyColumnWidths(GridControl1, GridView1, Me, _pub, False, False)
            GridHelper.FixColumns(GridControl1, GridView1, _pvt)
        Catch fael As Exception
            GridHelper.ShowTimedAlert(fael.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading failed, so captions are still translated.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub bd_optBarCheckRbbnSearchCond_CheckedChanged(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles SearchControl.CheckedChanged
        If SearchControl.Checked Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem4_CheckedChanged(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem4.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = BarCheckItem4.Checked
    End Sub

    Private Sub optBarCheckRptColum_CheckedChanged(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem3_no_1.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = BarCheckItem3_no_1.Checked
    End Sub

    Private Sub optBarCheckRptPreview_ItemClick(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles btn_search.ItemClick
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub ExportGrid(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles btn_tambah.ItemClick
        Try
            Dim objAvie4 As GridView = TryCast(GridControl1.MainView, GridView)
            If objAvie4 Is Nothing Then Return
            ' The export is given cb_search's current value, which Load presets; failures are
            ' swallowed.
            GridHelper.ExportGridView(GridControl1, objAvie4, CStr(cb_search.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Row handles are zero-based and negative for group and special rows, so only data rows
        ' are numbered, and handle 0 shows "1".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub BarButtonItem5_ItemClick(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub

    Private Sub BarButtonItem4_ItemClick(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' Opens the editor on the second column (index 1), or on none when there are fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)
    End Sub

    Private Sub HideAllColumns(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarButtonPrint.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub

    Private Sub ShowAllColumns(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarButtonPrintPreview.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub

    Private Sub optBarCheckMultiSelectRowChecked(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem2_no_1.CheckedChanged
        If BarCheckItem2_no_1.Checked Then
            BarCheckItem2_no_1.Caption = TranslationModule.Translate("Multi Select Row")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            BarCheckItem2_no_1.Caption = TranslationModule.Translate("bbutt02")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub optBarCheckMultiSelectRowCheckedChanged(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarLayout.CheckedChanged
        GridView1.OptionsSelection.MultiSelect = BarLayout.Checked
    End Sub

    ''' <summary>
    ''' This reload keeps the user's view. The find text, filters and focused row are read first
    ''' because rebinding and reloading the layout replace them, and they are put back afterwards.
    ''' </summary>
    Public Sub BarSubItem1_Copy_ItemClick(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarSubItem1_Copy.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim filterText As String = GridView1.FindFilterText
            Dim cr = GridView1.ActiveFilterCriteria
            Dim fs = GridView1.ActiveFilterString
            Dim focusRow = GridView1.FocusedRowHandle
            DataAccess2.BindGridFromCode(GridControl1, _moduleId)
            GridHelper.LoadGridLayoutForForm(Me, GridView1)
            GridView1.FindFilterText = filterText

            ' Clearing first makes the second call rerun the search on the new rows, even though
            ' the find text itself is unchanged.
            GridView1.ApplyFindFilter(Nothing) ' reset the search
            GridView1.ApplyFindFilter(filterText)

            GridView1.ActiveFilterCriteria = cr
            GridView1.ActiveFilterString = fs
            ' This refills the auto filter row cells from the restored filter so they show it.
            GridView1.GuessAutoFilterRowValuesFromFilter()

            ' Focus is restored by row handle, not by MenuId, so after rows change it lands on the
            ' same position.
            GridView1.FocusedRowHandle = focusRow
        Catch
        Finally
            ' Errors during reload are swallowed; Finally closes the wait form in every case.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub optBarCheckBestFit_CheckedChanged(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        ' ColumnAutoWidth starts False in the designer, with the horizontal scroll bar always
        ' shown.
        GridView1.OptionsView.ColumnAutoWidth = BarCheckItem3.Checked
    End Sub

    Private Sub goToFrmEnterData(ByVal eventSndr As Object, ByVal e As EventArgs) Handles GridView1.DoubleClick
        ' An empty grid or a focused group row yields no DataRow, so nothing opens.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Return
        ' MenuId must convert to Integer.
        FormLauncher.OpenGridSearch(Me, CInt(row("MenuId")), GridControl1, String.Empty, Nothing, False, Nothing, GridView1, Nothing, Nothing)
    End Sub

    Private Sub BarCheckItem5_CheckedChanged(ByVal eventSndr As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem5.CheckedChanged
        GridView1.OptionsView.ShowFooter = BarCheckItem5.Checked
    End Sub

    Private Sub showFrmReset(ByVal eventSndr As Object, ByVal e As EventArgs) Handles MenuItemRefresh.Click
        FormLauncher.OpenLookUpSearch(Me, Nothing, Nothing)
    End Sub

    Private Sub CtxMnuExpandAll_Click(ByVal eventSndr As Object, ByVal e As EventArgs) Handles CtxMnuExpandAll.Click
        goToFrmEnterData(Nothing, Nothing)
    End Sub

    Private Sub HapusDataEntry(ByVal eventSndr As Object, ByVal e As EventArgs) Handles CtxMnuCollapseAll.Click
        Try
            ' The default button is No, and only Yes deletes; Cancel and No do nothing.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim scripts As New List(Of String)
                ' All three statements target the focused row's MenuId and run as one list.
                scripts.Add(CallerVerifier.GetString2(-1142663376) & row("MenuId") & CallerVerifier.GetString2(-1144253922))
                scripts.Add(CallerVerifier.GetString2(-1142510299) & row("MenuId") & CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1144253486) & row("MenuId") & CallerVerifier.GetString2(-1144100262))
                ' The list reloads only when the scripts report success, and it reloads through
                ' the refresh above so filters and focus survive.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then BarSubItem1_Copy_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub gv_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Enter opens the focused entry, the same as a double-click.
            If e.KeyCode = Keys.Return Then goToFrmEnterData(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        goToFrmEnterData(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        HapusDataEntry(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        FormLauncher.OpenLookUpSearch(Me, Nothing, Nothing)
    End Sub

    Private Sub CtxMnuSetFilter_Click(sender As Object, e As EventArgs) Handles CtxMnuSetFilter.Click
        Try
            ' This guard skips group rows and rows without a MenuId.
            If Not AppHelper.IsNullOrEmptyValue(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "MenuId")) Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' If an owned form of that name is already open, it is activated instead of
                ' opening a second one.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144853613)) Then
                    Dim x As New ReferenceDataForm("g02#", "MenuId", TranslationModule.Translate("emenpemas") & GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "JudulSubMenuApl"), CStr(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "MenuId")), True, True, True, Nothing)
                    ' As an owned form it is minimized and closed together with this form.
                    Me.AddOwnedForm(x) : x.Show()
                End If
            End If
        Catch ex As Exception
        Finally
            ' False stops CloseForm from throwing when no wait form is open, as when the guard
            ' skipped ShowForm.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub GridListForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' This works while the grid has focus because KeyPreview is on.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate("msg015#") & 160, TranslationModule.Translate("msgApl"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
