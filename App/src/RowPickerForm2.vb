' Shows a grid of records loaded by name, lets the user tick rows in an added Boolean "Chon"
' column, and hands the chosen IDs back to whichever control the caller passed in: a
' CheckedComboBoxEdit, a SimpleButton (through its Tag and Text), or a SearchLookUpEdit. Load
' builds the table, pre-ticks rows whose IDs appear in the incoming control's comma-separated
' value, and CountLabel then shows the number of ticked rows, kept current by the cell-change
' events. The blnInEvents flag is shared state: bulk updates set it so that each SetRowCellValue
' does not trigger a recount, then clear it and recount once. There are two return paths:
' SelectAndCloseItem returns every row in the view, while ContextOkMenu returns only ticked rows.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RowPickerForm2
    ''' <summary>
    ''' Name of the table or view read by DataAccess2; falls back to "v_dbTable" when the caller
    ''' passes an empty string.
    ''' </summary>
    Dim strObjName As String
    Dim StrSchema As String
    ''' <summary>
    ''' Set from the constructor, but Load replaces it with "Chon" before passing it to
    ''' GridHelper.FixColumns.
    ''' </summary>
    Dim StrFirstField As String
    Dim objFormView As DevExpress.XtraGrid.Views.Base.BaseView
    Dim objFieldSelected As GridColumn
    ''' <summary>
    ''' Target for a comma-separated ID list; its EditValue also decides which rows start ticked.
    ''' </summary>
    Dim ctrlControl As CheckedComboBoxEdit
    ''' <summary>
    ''' Scratch counter of ticked rows, rebuilt from zero on every ShowFocusRecord call.
    ''' </summary>
    Dim intDataRowCount As Integer

    ''' <summary>
    ''' Alternative target: its Tag carries the comma-separated ID list both in and out, and its
    ''' Text receives a summary.
    ''' </summary>
    Dim txtObj_Text As SimpleButton = Nothing
    ''' <summary>
    ''' True while a bulk update writes Chon cells, so ShowFocusRecord returns at once instead of
    ''' recounting after each cell.
    ''' </summary>
    Dim blnInEvents As Boolean = False
    ''' <summary>
    ''' Prefix placed before the count in txtObj_Text's caption.
    ''' </summary>
    Dim KeyQuery As String = String.Empty
    ''' <summary>
    ''' Row count in the view right after loading; compared with CountLabel to tell whether every
    ''' row was returned.
    ''' </summary>
    Dim DataRowCount As Integer = 0

    ''' <summary>
    ''' Single-value target that receives one row's ID.
    ''' </summary>
    Dim objReturn As SearchLookUpEdit
    ''' <summary>
    ''' Only stores arguments and sets options; no data is read until Load. The bar flags map onto
    ''' items by position, so for example svBarAutoWidth drives MultiSelectToggle and
    ''' svBarSearchData drives MultiSelectModeItem. The multi-select settings made here are replaced
    ''' in Load by the current state of MultiSelectToggle and MultiSelectModeItem.
    ''' </summary>
    Public Sub New(_strObjName As String, Optional svIntWidth As Integer = 1024, Optional svIntHeight As Integer = 728, Optional _strSchema As String = "", Optional _ctrlControl As CheckedComboBoxEdit = Nothing, Optional _dbViewFirstFiled As String = "", Optional svBarSearch As Boolean = True, Optional svBarFindRecord As Boolean = True, Optional svBarGroupBox As Boolean = True, Optional svBarFindPanel As Boolean = True, Optional svBarAddRecord As Boolean = True, Optional svBarAutoWidth As Boolean = True, Optional svBarSearchData As Boolean = True, Optional svMultiSelect As Boolean = True, Optional svMultiSelectMode As Boolean = True, Optional ByVal txtObjParent As SimpleButton = Nothing, Optional KeyQuery As String = "", Optional objReturn As SearchLookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        If _strObjName = String.Empty Then
            strObjName = "v_dbTable"
        Else
            strObjName = _strObjName
        End If


        Me.Text = "Tìm kiếm"

        StrSchema = _strSchema
        StrFirstField = _dbViewFirstFiled
        ctrlControl = _ctrlControl
        txtObj_Text = txtObjParent
        Me.KeyQuery = KeyQuery
        Me.objReturn = objReturn
        ViewMenu.Visibility = GridHelper.BoolToIndex(svBarSearch)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(svBarFindRecord)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(svBarGroupBox)
        AutoFilterItem.Visibility = GridHelper.BoolToIndex(svBarFindPanel)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(svBarAddRecord)
        MultiSelectToggle.Visibility = GridHelper.BoolToIndex(svBarAutoWidth)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(svBarSearchData)

        GridView.OptionsSelection.MultiSelect = svMultiSelect
        If svMultiSelectMode Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

#Region "Form Event"

    ''' <summary>
    ''' Runs on every way the form closes, so the bounds are saved whether the user applied a choice
    ''' or cancelled.
    ''' </summary>
    Private Sub RowPickerForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Loads the rows into a DataTable and adds the in-memory Chon column. It is non-null with a
    ''' default of False, so every row starts unticked and comparisons with True never meet DBNull.
    ''' </summary>
    Private Sub LoadData()
        Dim dtData As DataTable = DataAccess2.FillDataTable(strObjName, "Table1")
        Dim colSelect As New DataColumn("Chon", System.Type.GetType("System.Boolean"))
        colSelect.AllowDBNull = False
        colSelect.DefaultValue = False
        dtData.Columns.Add(colSelect)
        ' Moves Chon to the second position, just after the first column of the loaded data.
        dtData.Columns("Chon").SetOrdinal(1)
        GridControl.DataSource = dtData.DefaultView
    End Sub

    ''' <summary>
    ''' Makes every column read-only; Load calls this before re-enabling editing on Chon alone, so
    ''' Chon is the only cell the user can change.
    ''' </summary>
    Private Sub DisableGridControl()
        For intCol As Integer = 0 To GridView.Columns.Count - 1
            GridView.Columns(intCol).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Any failing step, such as a column name absent from the loaded data, jumps to the message
    ''' box and skips the rest of the setup, including LoadCurrentList. The Finally block still
    ''' centres the form, translates it and closes the wait form.
    ''' </summary>
    Private Sub RowPickerForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Call FormLauncher.RestoreFormBounds(Me, 950, 750)
            Call LoadData()
            ' Captured once here; later filtering does not change it.
            DataRowCount = GridView.DataRowCount
            ' Editing must be on at view level for Chon to accept clicks, even though
            ' DisableGridControl then locks every other column.
            GridView.OptionsBehavior.Editable = True
            GridView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True

            ' The handlers are called directly with Nothing arguments so the view options match
            ' the bar items' current Checked state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem.Checked = True
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' These two calls overwrite the multi-select options set in the constructor with the
            ' toggles' current state.
            Me.MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            Me.MultiSelectToggle_CheckedChanged(Nothing, Nothing)

            DisableGridControl()

            GridView.Columns("Chon").OptionsColumn.AllowEdit = True
            GridView.Columns("Chon").Fixed = FixedStyle.Left
            GridView.Columns("Chon").AppearanceCell.BackColor = Color.LightPink

            GridView.Columns("ID").Visible = False
            GridView.Columns("Chon").Width = 60
            GridView.Columns("CodeRoot").Width = 80
            GridView.Columns("FullName").Width = 180
            GridView.Columns("NamCung").Width = 80
            GridView.Columns("SiBo").Width = 80
            GridView.Columns("SiLe").Width = 70
            GridView.Columns("Mach").Width = 80
            GridView.Columns("MachKho").Width = 80
            GridView.Columns("Column8").Width = 70
            GridView.Columns("FirstDateC").Width = 80
            GridView.Columns("FirstDateC").DisplayFormat.FormatType = FormatType.Custom
            GridView.Columns("FirstDateC").DisplayFormat.FormatString = "dd/MM/yyyy"
            GridView.Columns("FirstDateC").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            GridView.Columns("AdrSHL").Width = 80
            GridView.Columns("FirstDateU").Width = 60
            GridView.Columns("U_KPIKHL").Width = 70
            GridView.Columns("Column13").Width = 80
            GridView.Columns("Column14").Width = 80
            GridView.Columns("Column15").Width = 80
            GridView.Columns("ChossNumber").Width = 80
            GridView.Columns("IsSupply").Width = 60
            GridView.Columns("Sale_Percent").Width = 80
            GridView.Columns("PPT").Width = 80
            GridView.Columns("PPT_DA_TAO").Width = 90
            GridView.Columns("FirstDateTCKIPVC").Width = 80

            ' Always pins Chon, whatever first field the caller supplied.
            StrFirstField = "Chon"

            GridHelper.FixColumns(GridControl, GridView, StrFirstField)

            ' Runs last so the ticks land on the fully configured grid and CountLabel starts with
            ' the right count.
            LoadCurrentList()

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Call CenterToScreen()
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks the rows whose ID already appears in the caller's control. Example: if
    ''' ctrlControl.EditValue is "5,12" and the Tag is "7", ArrData holds "5", "12" and "7", and
    ''' rows whose ID text equals one of them get Chon = True. Matching is an exact string
    ''' comparison, so an entry with a surrounding space matches nothing.
    ''' </summary>
    Private Sub LoadCurrentList()
        Try
            ' Suppresses the per-cell recount that SetRowCellValue would otherwise trigger through
            ' CellValueChanged.
            blnInEvents = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim GridColumnValue As GridColumn = GridView.Columns.ColumnByFieldName("ID")
            Dim GridColumnSelect As GridColumn = GridView.Columns.ColumnByFieldName("Chon")

            GridControl.BeginUpdate()

            Dim ArrData As New List(Of String)

            If Not ctrlControl Is Nothing Then
                ' Carriage returns are removed, then the value is split on commas. If EditValue or
                ' Tag is Nothing the call throws, the empty Catch skips the loop, and no rows are
                ' ticked.
                ArrData.AddRange((ctrlControl.EditValue).ToString().Replace(Chr(13), String.Empty).Split(Chr(44)))
            End If

            If Not txtObj_Text Is Nothing Then
                ArrData.AddRange(txtObj_Text.Tag.ToString().Replace(Chr(13), String.Empty).Split(Chr(44)))
            End If

            For intRow As Integer = 0 To GridView.DataRowCount - 1
                If ArrData.Contains(CStr(GridView.GetRowCellValue(intRow, GridColumnValue))) Then
                    GridView.SetRowCellValue(intRow, GridColumnSelect, True)
                End If
            Next

        Catch ex As Exception
        Finally
            ' Runs even after an error: the grid repaints, the flag is cleared, and one full
            ' recount sets CountLabel.
            GridControl.EndUpdate()
            blnInEvents = False
            ShowFocusRecord(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Turning the panel off also clears AllowFindPanel, so the user cannot reopen it from the
    ''' keyboard either.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Writes 1-based row numbers in the indicator; group rows have negative handles and keep their
    ''' default text.
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()

        End If

    End Sub

    Private Sub ApplyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplyItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick

        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub CollapseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ExpandItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    ''' <summary>
    ''' When checked, whole rows are selected; when unchecked, individual cells are. This affects
    ''' which handles GetSelectedRows returns for the range tick commands.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Lựa không chọn")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Lựa cho phép chọn")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    Private Sub MultiSelectToggle_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectToggle.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectToggle.Checked
    End Sub

    ''' <summary>
    ''' Rebinds the grid through DataAccess2.BindGridFromCode; errors are swallowed and the wait
    ''' form is always closed.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl, (strObjName))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub


#Region "Xử lý giá trị sau chọn"

    ''' <summary>
    ''' With a single-value target, the focused row's ID is returned directly, regardless of ticks;
    ''' otherwise this behaves like Select and Close. An error in the first branch is ignored and
    ''' leaves the form open.
    ''' </summary>
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            If Not objReturn Is Nothing Then
                objReturn.EditValue = GridView.GetRowCellValue(GridView.FocusedRowHandle, "ID")
                Me.Close()
            Else
                SelectAndCloseItem_ItemClick(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the ID of the first ticked row in view order, or 0 when no row is ticked or reading
    ''' fails. Example: ticks on rows with IDs 8 and then 3 give 8.
    ''' </summary>
    Private Function GetFocusValue() As Integer

        Try
            Dim GridColumnPrice As GridColumn = GridView.Columns.ColumnByFieldName("Chon")

            For intRow As Integer = 0 To GridView.DataRowCount - 1
                If GridView.GetRowCellValue(intRow, GridColumnPrice) = True Then
                    Return GridView.GetRowCellValue(intRow, "ID")
                End If
            Next

            Return 0
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns every row currently in the view, ticked or not, because it uses GetCurrentListValue.
    ''' The form closes in Finally whatever happens, so an error simply discards the result.
    ''' </summary>
    Private Sub SelectAndCloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAndCloseItem.ItemClick
        Try
            ' Commits an open Chon edit so its value is in the data before any rows are read.
            GridView.CloseEditor()

            If Not ctrlControl Is Nothing Then
                ' Besides returning the list, GetCurrentListValue rewrites CountLabel with the
                ' view's row count, which the later lines read.
                ctrlControl.EditValue = GetCurrentListValue()
            End If

            If Not objReturn Is Nothing Then
                ' Compares the count label against a fixed caption; on any other caption a warning
                ' is shown and the target is left unchanged.
                If CountLabel.Caption = "Dòng" Then
                    objReturn.EditValue = GetFocusValue()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Chỉ được chọn dạng Dòng"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

            If Not txtObj_Text Is Nothing Then
                ' Tag is set before Text because GetCurrentListValue updates CountLabel, which
                ' Text then embeds.
                txtObj_Text.Tag = GetCurrentListValue()
                txtObj_Text.Text = KeyQuery + " " + CountLabel.Caption + " khách trong "
                ' TabIndex serves as a flag: 0 when the returned count equals the row count
                ' captured at load, 1 otherwise. Example: 120 rows loaded and a filter leaving 40
                ' gives the caption "40" and TabIndex 1. The caption string is converted to a
                ' number for the comparison.
                If DataRowCount = CountLabel.Caption Then
                    txtObj_Text.TabIndex = 0
                Else
                    txtObj_Text.TabIndex = 1
                End If

            End If

        Catch
        Finally
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Joins the ID of every data row in the view, excluding rows hidden by a filter, then drops
    ''' the trailing comma. For example, IDs 3, 7 and 9 give "3,7,9," trimmed to "3,7,9", and no
    ''' rows give an empty string. As a side effect, CountLabel is set to the row count. Errors
    ''' return an empty string.
    ''' </summary>
    Private Function GetCurrentListValue() As String
        Try
            Dim strValue As String = String.Empty

            For intRow As Integer = 0 To GridView.DataRowCount - 1
                strValue += GridView.GetRowCellValue(intRow, "ID") & ","
            Next

            If strValue.Length > 0 Then
                strValue = strValue.Substring(0, strValue.Length - 1)
            End If

            CountLabel.Caption = GridView.DataRowCount.ToString()
            Return strValue

        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter applies the selection as Select and Close does; Escape closes without returning
    ''' anything.
    ''' </summary>
    Private Sub RowPickerForm2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(13) Then
            SelectAndCloseItem_ItemClick(Nothing, Nothing)
        ElseIf e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub

    Private Sub ContextApplyMenu_Click(sender As Object, e As EventArgs) Handles ContextApplyMenu.Click
        SelectAndCloseItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextCloseMenu_Click(sender As Object, e As EventArgs) Handles ContextCloseMenu.Click
        Me.Close()
    End Sub

#End Region

#Region "Thay đổi giá trị cột chọn"

    ''' <summary>
    ''' Counts ticked rows into CountLabel. With intRowIndex = -1 it reads the stored Chon values;
    ''' otherwise it substitutes blnIsSelect for that row, because CellValueChanging fires before
    ''' the new value is stored. Example: rows 0 and 2 are ticked and the user ticks row 1; row 1
    ''' still stores False, but blnIsSelect is True, so the count is 3. Only rows in the view are
    ''' counted.
    ''' </summary>
    Private Sub ShowFocusRecord(ByVal intRowIndex As Integer, ByVal blnIsSelect As Boolean)
        Try
            ' Bulk updates set this flag, then clear it and call once with -1.
            If blnInEvents = True Then Exit Sub

            Try
                Dim GridColumnPrice As GridColumn = GridView.Columns.ColumnByFieldName("Chon")
                intDataRowCount = 0

                For intRow As Integer = 0 To GridView.DataRowCount - 1
                    If intRowIndex = -1 Then
                        If GridView.GetRowCellValue(intRow, GridColumnPrice) = True Then
                            intDataRowCount += 1
                        End If
                    Else
                        If intRow = intRowIndex Then
                            If blnIsSelect = True Then
                                intDataRowCount += 1
                            End If
                        Else
                            If GridView.GetRowCellValue(intRow, GridColumnPrice) = True Then
                                intDataRowCount += 1
                            End If
                        End If
                    End If
                Next

            Catch
            Finally
                ' Written even if counting fails part way, in which case it shows the partial
                ' count.
                CountLabel.Caption = intDataRowCount.ToString()
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gives immediate feedback while the tick changes; e.Value is converted to Boolean for the
    ''' call.
    ''' </summary>
    Private Sub GridView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanging
        If e.Column.FieldName = "Chon" Then
            ShowFocusRecord(e.RowHandle, e.Value)
        End If
    End Sub

    ''' <summary>
    ''' Recounts from the stored values once the change is committed.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
        If e.Column.FieldName = "Chon" Then
            ShowFocusRecord(-1, False)
        End If
    End Sub


    ''' <summary>
    ''' Ticks or unticks every row in the view; rows hidden by a filter keep their value. Counting
    ''' is suppressed during the loop and done once at the end.
    ''' </summary>
    Private Sub SetSelectAllRecord(ByVal blnIsChecked As Boolean)
        Try
            blnInEvents = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim GridColumnPrice As GridColumn = GridView.Columns.ColumnByFieldName("Chon")

            GridControl.BeginUpdate()

            For intRow As Integer = 0 To GridView.DataRowCount - 1
                GridView.SetRowCellValue(intRow, GridColumnPrice, blnIsChecked)
            Next

        Catch ex As Exception
        Finally
            GridControl.EndUpdate()
            blnInEvents = False
            ShowFocusRecord(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ContextCheckAllMenu_Click(sender As Object, e As EventArgs) Handles ContextCheckAllMenu.Click
        SetSelectAllRecord(True)
    End Sub

    Private Sub ContextUncheckAllMenu_Click(sender As Object, e As EventArgs) Handles ContextUncheckAllMenu.Click
        SetSelectAllRecord(False)
    End Sub

    ''' <summary>
    ''' Works like SetSelectAllRecord but only on the handles from GetSelectedRows, so the result
    ''' depends on the multi-select settings.
    ''' </summary>
    Private Sub SetSelectRangeRecord(ByVal blnIsChecked As Boolean)
        Try
            blnInEvents = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim GridColumnPrice As GridColumn = GridView.Columns.ColumnByFieldName("Chon")

            GridControl.BeginUpdate()
            Dim SelRow() As Int32 = GridView.GetSelectedRows()

            For Each intSelRow As Int32 In SelRow
                GridView.SetRowCellValue(intSelRow, GridColumnPrice, blnIsChecked)
            Next


        Catch ex As Exception
        Finally
            GridControl.EndUpdate()
            blnInEvents = False
            ShowFocusRecord(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ContextCheckSelectedMenu_Click(sender As Object, e As EventArgs) Handles ContextCheckSelectedMenu.Click
        SetSelectRangeRecord(True)
    End Sub

    Private Sub ContextUncheckSelectedMenu_Click(sender As Object, e As EventArgs) Handles ContextUncheckSelectedMenu.Click
        SetSelectRangeRecord(False)
    End Sub

    ''' <summary>
    ''' Like GetCurrentListValue, but includes only ticked rows and leaves CountLabel unchanged, so
    ''' the label keeps the ticked count from ShowFocusRecord. Example: rows with IDs 4 (ticked), 8
    ''' and 15 (ticked) give "4,15".
    ''' </summary>
    Private Function GetCurrentListValueTemp() As String
        Try
            Dim strValue As String = String.Empty
            Dim GridColumnSelect As GridColumn = GridView.Columns.ColumnByFieldName("Chon")

            For intRow As Integer = 0 To GridView.DataRowCount - 1
                If GridView.GetRowCellValue(intRow, GridColumnSelect) = True Then
                    strValue += GridView.GetRowCellValue(intRow, "ID") & ","
                End If
            Next

            If strValue.Length > 0 Then
                strValue = strValue.Substring(0, strValue.Length - 1)
            End If

            Return strValue
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns only ticked rows, unlike SelectAndCloseItem. There is no Try here, so an exception
    ''' escapes before Close and the form stays open.
    ''' </summary>
    Private Sub ContextOkMenu_Click(sender As Object, e As EventArgs) Handles ContextOkMenu.Click
        GridView.CloseEditor()

        If Not ctrlControl Is Nothing Then
            ctrlControl.EditValue = GetCurrentListValueTemp()
        End If

        If Not objReturn Is Nothing Then
            If CountLabel.Caption = "Dòng" Then
                objReturn.EditValue = GetFocusValue()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Chỉ được chọn dạng Dòng"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

        If Not txtObj_Text Is Nothing Then
            txtObj_Text.Tag = GetCurrentListValueTemp()
            ' CountLabel here holds the ticked count, so both the text and the TabIndex flag
            ' reflect ticked rows rather than all rows in the view.
            txtObj_Text.Text = KeyQuery + " " + CountLabel.Caption + " khách trong "
            If DataRowCount = CountLabel.Caption Then
                txtObj_Text.TabIndex = 0
            Else
                txtObj_Text.TabIndex = 1
            End If
        End If

        Me.Close()
    End Sub


#End Region


#Region "Grid Info"

    ''' <summary>
    ''' The toolbar route to the ticked-only return path.
    ''' </summary>
    Private Sub ConfirmItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ConfirmItem.ItemClick
        ContextOkMenu_Click(Nothing, Nothing)
    End Sub

    Private Sub CheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        SetSelectAllRecord(True)
    End Sub

    Private Sub UncheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        SetSelectAllRecord(False)
    End Sub

    Private Sub CheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        SetSelectRangeRecord(True)
    End Sub

    Private Sub UncheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        SetSelectRangeRecord(False)
    End Sub
#End Region

End Class
