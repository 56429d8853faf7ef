' Shows a grid of rows from a query so the user can tick rows and hand the ticked key values back
' to the calling control, either a CheckedComboBoxEdit or a SimpleButton. The constructor stores
' the query, the optional target controls and the toolbar options. Load fills the grid, adds a
' check column, restores layout and pre-ticks rows whose keys the targets already hold. Ticking
' updates a running count in RowCountItem; Apply or Invert then write a comma-joined key list back
' to the targets and close the form. While FormInitializated is True, CountChecked does nothing,
' so bulk edits recount once instead of once per row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class PageSelectorForm
    ''' <summary>
    ''' strSql is the query LoadData runs; strSql0 first holds fname but Load replaces it with the
    ''' layout key passed to ApplyColumnWidths.
    ''' </summary>
    Private strSql0, strSql As String
    Private fixedColumns As String
    ''' <summary>
    ''' cont and btn are the optional targets: MarkSelectedRows reads their current keys, and Apply
    ''' or Invert write the new key list back into them.
    ''' </summary>
    Private cont As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private btn As DevExpress.XtraEditors.SimpleButton = Nothing
    ''' <summary>
    ''' Last count of ticked rows from CountChecked, shown as RowCountItem.Caption.
    ''' </summary>
    Private cnt As Integer
    ''' <summary>
    ''' True during bulk tick changes so per-cell change events skip CountChecked; each bulk routine
    ''' resets it and recounts once in its Finally.
    ''' </summary>
    Private FormInitializated As Boolean = False
    Private iDButonNume As String = String.Empty
    ''' <summary>
    ''' Number of data rows right after the first load, before any filter; Apply and Invert compare
    ''' the final count against it to set the button's TabIndex.
    ''' </summary>
    Private NrTotalFiltrRand As Integer = 0
    ''' <summary>
    ''' Built only when no query is passed: strSqlCol1 gains one fragment per non-empty item code
    ''' and strSqlb one piece per code, so both grow together.
    ''' </summary>
    Private strSqlCol1 As String = String.Empty
    Private strSqlb As String = String.Empty

    Public Sub New(tsql As String, Optional iwf As Integer = 1024, Optional ihf As Integer = 728, Optional fname As String = "", Optional content As DevExpress.XtraEditors.CheckedComboBoxEdit = Nothing, Optional contentid As String = "", Optional newf As Boolean = True, Optional viewf As Boolean = True, Optional findf As Boolean = True, Optional printf As Boolean = True, Optional editf As Boolean = True, Optional expf As Boolean = True, Optional filtre As Boolean = True, Optional distrf As Boolean = True, Optional multiSelect As Boolean = True, Optional btn_load As DevExpress.XtraEditors.SimpleButton = Nothing, Optional btn_Name As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        If tsql = String.Empty Then
            ' Code 0 gets its own fragment form; codes 1 to 19 are handled in the loop below with
            ' the 1-based position i in their fragment.
            If FormLauncher.ItemCodes(0).Length > 0 Then
                strSqlCol1 = CallerVerifier.GetString2(-1144323365) + FormLauncher.ItemCodes(0) + CallerVerifier.GetString2(-1144186110)
                strSqlb = CallerVerifier.GetString2(-1144323419)
            End If
            For i As Integer = 2 To 20
                If FormLauncher.ItemCodes(i - 1).Length > 0 Then
                    ' For example, if only ItemCodes(0) and ItemCodes(3) are non-empty, the loop
                    ' adds one fragment with i = 4 and strSqlb ends with two pieces.
                    strSqlCol1 += CallerVerifier.GetString2(-1144323405) + i.ToString() + CallerVerifier.GetString2(-1144323429) + FormLauncher.ItemCodes(i - 1) + CallerVerifier.GetString2(-1144186110)
                    strSqlb += CallerVerifier.GetString2(-1144323419)
                End If
            Next
            ' The fragment after the first part is included only when CodeChars(2) equals the
            ' compared string; strSqlCol1 is inserted near the end of the query.
            strSql = CStr(CallerVerifier.GetString2(-1144323433) & IIf(CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144323074), String.Empty) & CallerVerifier.GetString2(-1144323189) & CallerVerifier.GetString2(-1144323300) & CallerVerifier.GetString2(-1144323048) & CallerVerifier.GetString2(-1144322357) & CallerVerifier.GetString2(-1144322538) & CallerVerifier.GetString2(-1144322254) & CallerVerifier.GetString2(-1144322047) & CallerVerifier.GetString2(-1144321780) & CallerVerifier.GetString2(-1144321025) & strSqlCol1 & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1144321134) & CallerVerifier.GetString2(-1144320537))
        Else
            strSql = tsql
        End If
        strSql0 = fname
        ' Load overwrites fixedColumns with its own value before FixColumns uses it, so contentid
        ' has no effect past this point.
        fixedColumns = contentid
        cont = content
        btn = btn_load
        iDButonNume = btn_Name
        ' Each flag sets one bar item's visibility through BoolToIndex; the items do not follow
        ' the parameter names, e.g. viewf controls FindPanelItem and expf controls
        ' MultiSelectCheckItem.
        MenuSubItem.Visibility = CType(GridHelper.BoolToIndex(newf), DevExpress.XtraBars.BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(viewf), DevExpress.XtraBars.BarItemVisibility)
        ShowGroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(findf), DevExpress.XtraBars.BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(printf), DevExpress.XtraBars.BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(editf), DevExpress.XtraBars.BarItemVisibility)
        MultiSelectCheckItem.Visibility = CType(GridHelper.BoolToIndex(expf), DevExpress.XtraBars.BarItemVisibility)
        SelectMultipleItem.Visibility = CType(GridHelper.BoolToIndex(filtre), DevExpress.XtraBars.BarItemVisibility)
        ' distrf turns grid multi-select on or off, and multiSelect picks row or cell selection;
        ' both check items are set to match so their handlers keep the same state later.
        GridView.OptionsSelection.MultiSelect = distrf
        MultiSelectCheckItem.Checked = distrf
        SelectMultipleItem.Checked = multiSelect
        If (multiSelect) Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub PageSelectorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Each call rebuilds the table from strSql, discarding all ticks; the caller must run
    ''' MarkSelectedRows afterwards to restore them.
    ''' </summary>
    Private Sub LoadData()
        Dim dt As System.Data.DataTable = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144099859))
        Dim cols As New DataColumn(CallerVerifier.GetString2(-1144258481), Type.GetType(CallerVerifier.GetString2(-1144185892)))
        ' A non-null column with default False gives every loaded row an unticked value instead of
        ' DBNull, so the comparisons with True in CountChecked work on every row.
        cols.AllowDBNull = False
        cols.DefaultValue = False
        dt.Columns.Add(cols)
        ' Moves the check column to position 1, second from the left, before the table is bound.
        dt.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)
        GridControl.DataSource = dt.DefaultView
    End Sub

    Private Sub LockColumns()
        For i = 0 To GridView.Columns.Count - 1
            GridView.Columns.Item(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' The order matters: data must load before columns can be configured, and MarkSelectedRows
    ''' runs last because it needs both the key and check columns.
    ''' </summary>
    Private Sub PageSelectorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 950, 750)
            LoadData()
            ' Taken before the find panel or auto filter can narrow the view, so it counts every
            ' loaded row.
            NrTotalFiltrRand = GridView.DataRowCount
            GridView.OptionsBehavior.Editable = True
            GridView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True
            ' The handlers are called directly so the grid options match the check items even if
            ' setting Checked raised no change event.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            ShowGroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SelectMultipleItem_CheckedChanged(Nothing, Nothing)
            MultiSelectCheckItem_CheckedChanged(Nothing, Nothing)
            ' Every column becomes read-only, then only the check column is made editable again,
            ' so ticking is the only possible edit.
            LockColumns()
            GridView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            GridView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = FixedStyle.Left
            GridView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            ' Builds a layout key from fixed parts, an optional part chosen by CodeChars(2), and
            ' strSqlb, then fills two placeholders with the colour scheme index and discount
            ' precision.
            strSql0 = CStr(CallerVerifier.GetString2(-1144320443) & IIf(CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144320469), String.Empty) & CallerVerifier.GetString2(-1144320479) & strSqlb)
            strSql0 = strSql0.Replace(CallerVerifier.GetString2(-1144074046), FormLauncher.ColorSchemeIndex.ToString())
            strSql0 = strSql0.Replace(CallerVerifier.GetString2(-1144129057), FormLauncher.DiscountPrecision.ToString())

            GridHelper.ApplyColumnWidths(GridControl, GridView, Me, strSql0, False, False)

            fixedColumns = CallerVerifier.GetString2(-1144320058)
            GridHelper.FixColumns(GridControl, GridView, fixedColumns)
            MarkSelectedRows()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            Me.CenterToScreen()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks every row whose key value, as text, appears in the lists held by cont.EditValue and
    ''' btn.Tag; both sources are used when both targets exist.
    ''' </summary>
    Private Sub MarkSelectedRows()
        Try
            FormInitializated = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim i As Integer
            Dim list As List(Of String)
            Dim coli As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))
            Dim colb As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            GridControl.BeginUpdate()

            list = New List(Of String)
            If cont IsNot Nothing Then
                ' One substring is removed before splitting on commas; entries are not trimmed, so
                ' matching below is exact, case-sensitive text.
                list.AddRange(cont.EditValue.ToString.Replace(CallerVerifier.GetString2(-1144118488), String.Empty).Split(","c))
            End If
            If btn IsNot Nothing Then
                list.AddRange(btn.Tag.ToString.Replace(CallerVerifier.GetString2(-1144118488), String.Empty).Split(","c))
            End If

            ' DataRowCount covers only rows that pass the current filter, so rows hidden by a
            ' filter are not ticked.
            For i = 0 To GridView.DataRowCount - 1
                If list.Contains(CStr(GridView.GetRowCellValue(i, coli))) Then
                    GridView.SetRowCellValue(i, colb, True)
                End If
            Next
        Catch ex As Exception
        Finally
            GridControl.EndUpdate()
            FormInitializated = False
            ' With the flag cleared, one full recount sets RowCountItem.Caption to the final
            ' number of ticked rows.
            CountChecked(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Called directly from Load with Nothing arguments, so it reads only FindPanelItem.Checked and
    ''' ignores its parameters.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub ShowGroupPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowGroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = ShowGroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Writes 1-based row numbers in the indicator: handle 0 shows "1", handle 9 shows "10";
    ''' negative handles keep the default text.
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ShowFilterRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowFilterRowItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView,
                False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView,
                True, False, False)
    End Sub

    ''' <summary>
    ''' Switches between row and cell selection and sets a translated caption to match the current
    ''' state.
    ''' </summary>
    Private Sub SelectMultipleItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectMultipleItem.CheckedChanged
        If SelectMultipleItem.Checked Then
            SelectMultipleItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            SelectMultipleItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectCheckItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectCheckItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectCheckItem.Checked
    End Sub

    ''' <summary>
    ''' Reload discards unsaved ticks; MarkSelectedRows then re-ticks from cont and btn, which only
    ''' Apply and Invert change, so the marks from when the form opened return.
    ''' </summary>
    Private Sub RefreshButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButton.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LoadData()
            MarkSelectedRows()
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        ' GetDataRow returns Nothing when the focused handle has no underlying DataRow, which the
        ' next line handles.
        Dim row As DataRow = CType(GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetDataRow(CType(GridView, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedRowHandle)
        If row Is Nothing Then Return
        ' The key value must convert to Integer with CInt; a non-numeric value throws here, since
        ' this handler has no Try.
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(row(CallerVerifier.GetString2(-1144101327))), GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' CloseEditor commits a check cell still being edited before the list is built.
    ''' </summary>
    Private Sub ApplyItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyItem.ItemClick
        Try
            GridView.CloseEditor()
            If cont IsNot Nothing Then
                ' commaerorder returns keys of every row now in the filtered view, ticked or not,
                ' and sets RowCountItem.Caption to that row count.
                cont.EditValue = commaerorder()
            End If
            If btn IsNot Nothing Then
                btn.Tag = commaerorder()
                ' The button text joins the stored name with the count commaerorder just set.
                btn.Text = iDButonNume & CallerVerifier.GetString2(-1144066716) & RowCountItem.Caption & CallerVerifier.GetString2(-1144100262)
                ' For example, 120 rows loaded and a filter leaving 30 gives TabIndex 1; with no
                ' filter, 120 = 120 gives TabIndex 0.
                If NrTotalFiltrRand = CDbl(RowCountItem.Caption) Then 'Se filtreaza toate randurile
                    btn.TabIndex = 0
                Else
                    btn.TabIndex = 1
                End If
            End If
        Catch
        Finally
            ' The form closes in Finally, so it closes even if writing to a target throws.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Joins the key value of each row in the current view, adding the separator after each, then
    ''' drops the final character; with no rows the result is empty.
    ''' </summary>
    Private Function commaerorder() As String
        Try
            Dim tstr As String = String.Empty
            For i As Integer = 0 To GridView.DataRowCount - 1
                tstr = CStr(tstr + (GridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343)))
            Next
            If tstr.Length > 0 Then
                tstr = tstr.Substring(0, tstr.Length - 1)
            End If
            ' The caption becomes the view row count, not the tick count, which ApplyItem then
            ' puts in the button text.
            RowCountItem.Caption = GridView.DataRowCount.ToString

            commaerorder = tstr
        Catch
            commaerorder = String.Empty
        End Try
    End Function

    Private Sub CancelItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CancelItem.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter acts like Apply and Escape closes without writing anything back.
    ''' </summary>
    Private Sub GridControl_KeyPress(sender As Object, e As KeyPressEventArgs)
        If (e.KeyChar = ControlChars.Cr) Then
            ApplyItem_ItemClick(Nothing, Nothing)
        ElseIf (e.KeyChar = ChrW(Keys.Escape)) Then
            Me.Close()
        End If
    End Sub

    Private Sub LockMenuItem_Click(sender As Object, e As EventArgs) Handles LockMenuItem.Click
        ApplyItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub UnlockMenuItem_Click(sender As Object, e As EventArgs) Handles UnlockMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With rowHandle = -1 every row is read from the grid; otherwise the given row uses the passed
    ''' value, because during CellValueChanging the new value is not yet stored.
    ''' </summary>
    Private Sub CountChecked(rowHandle As Integer, value As Boolean)
        Try
            ' Returns early during bulk updates, leaving the caption as it was; the bulk routine
            ' recounts when it finishes.
            If FormInitializated Then Exit Sub
            Try
                Dim i As Integer
                Dim columnTotal As GridColumn = GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                cnt = 0
                For i = 0 To GridView.DataRowCount - 1
                    If rowHandle = -1 Then
                        ' Example: rows 0 and 2 ticked out of three, and the user ticks row 1;
                        ' CellValueChanging passes rowHandle 1 and True, giving cnt = 3.
                        If GridView.GetRowCellValue(i, columnTotal) = True Then cnt += 1
                    ElseIf i = rowHandle Then
                        If value Then cnt += 1
                    Else
                        If GridView.GetRowCellValue(i, columnTotal) = True Then cnt += 1
                    End If
                Next
            Catch
            Finally
                ' The caption is set even if the loop fails, showing whatever count was reached.
                RowCountItem.Caption = cnt.ToString
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fires before the edit is committed, so the count updates as soon as the box is clicked.
    ''' </summary>
    Private Sub GridView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanging
        If (e.Column.FieldName = CallerVerifier.GetString2(-1144258481)) Then
            CountChecked(e.RowHandle, CBool(e.Value))
        End If
    End Sub

    ''' <summary>
    ''' After the commit, a full recount makes the caption match the stored values.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        If (e.Column.FieldName = CallerVerifier.GetString2(-1144258481)) Then
            CountChecked(-1, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets the tick on every row in the current filtered view; hidden rows keep their value.
    ''' </summary>
    Private Sub SetAllChecked(value As Boolean)
        Try
            FormInitializated = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col As GridColumn = GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            GridControl.BeginUpdate()
            For i As Integer = 0 To GridView.DataRowCount - 1
                GridView.SetRowCellValue(i, col, value)
            Next
        Catch
        Finally
            GridControl.EndUpdate()
            FormInitializated = False
            CountChecked(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        SetAllChecked(True)
    End Sub

    Private Sub UncheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        SetAllChecked(False)
    End Sub

    ''' <summary>
    ''' Only rows returned by GetSelectedRows change, so the result depends on the selection mode
    ''' set by SelectMultipleItem.
    ''' </summary>
    Private Sub SetSelectedChecked(value As Boolean)
        Try
            FormInitializated = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col As GridColumn = GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            GridControl.BeginUpdate()
            For Each rowHandle As Integer In GridView.GetSelectedRows()
                GridView.SetRowCellValue(rowHandle, col, value)
            Next
        Catch
        Finally
            GridControl.EndUpdate()
            FormInitializated = False
            CountChecked(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        SetSelectedChecked(True)
    End Sub

    Private Sub ClearAllMenuItem_Click(sender As Object, e As EventArgs) Handles ClearAllMenuItem.Click
        SetSelectedChecked(False)
    End Sub

    ''' <summary>
    ''' Like commaerorder but adds only ticked rows, so the result lists the keys of ticked rows in
    ''' the filtered view.
    ''' </summary>
    Private Function ColumnsListAddToStringByComma() As String
        Dim tstr As String
        Dim i As Integer
        Try
            tstr = String.Empty
            Dim col As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            For i = 0 To GridView.DataRowCount - 1
                If GridView.GetRowCellValue(i, col) = True Then
                    tstr = CStr(tstr + (GridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343)))
                End If
            Next
            If tstr.Length > 0 Then
                tstr = tstr.Substring(0, tstr.Length - 1)
            End If
            ColumnsListAddToStringByComma = tstr
        Catch
            ColumnsListAddToStringByComma = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Writes only ticked keys; RowCountItem.Caption here is the tick count from CountChecked, so
    ''' the button shows the number ticked.
    ''' </summary>
    Private Sub InvertMenuItem_Click(sender As Object, e As EventArgs) Handles InvertMenuItem.Click
        Try
            GridView.CloseEditor()
            If cont IsNot Nothing Then
                cont.EditValue = ColumnsListAddToStringByComma()
            End If
            If btn IsNot Nothing Then
                btn.Tag = ColumnsListAddToStringByComma()
                btn.Text = iDButonNume & CallerVerifier.GetString2(-1144066716) & RowCountItem.Caption & CallerVerifier.GetString2(-1144100262)
                If NrTotalFiltrRand = CDbl(RowCountItem.Caption) Then 'Se filtreaza toate randurile
                    btn.TabIndex = 0
                Else
                    btn.TabIndex = 1
                End If
            End If
            ' Close sits inside Try, so unlike ApplyItem the form stays open if an earlier step
            ' throws.
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub RefreshMenuItemButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshMenuItemButton.ItemClick
        InvertMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' These four toolbar buttons cross their names: SelectAllButton and ClearAllButton change
    ''' every view row, while CheckAllButton and UncheckAllButton change only selected rows.
    ''' </summary>
    Private Sub SelectAllButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectAllButton.ItemClick
        SetAllChecked(True)
    End Sub

    Private Sub ClearAllButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearAllButton.ItemClick
        SetAllChecked(False)
    End Sub

    Private Sub CheckAllButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckAllButton.ItemClick
        SetSelectedChecked(True)
    End Sub

    Private Sub UncheckAllButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckAllButton.ItemClick
        SetSelectedChecked(False)
    End Sub

    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        ' Runs the double-click action, opening the lookup for the focused row's key.
        GridView_DoubleClick(Nothing, Nothing)
    End Sub
End Class
