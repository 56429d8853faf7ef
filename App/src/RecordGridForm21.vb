Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm21

#Region "Constructor"
    ' -- Variable to hold the SQL query string for the form.
    Private sqlstr As String
    Private wherestr As String
    Private billview As BaseView ' -- Variable to hold the current bill view.
    Private column As GridColumn ' -- Variable to hold a grid column.
    Private selectedRowCount As Integer ' -- Variable to track the number of checked rows.
    Private activeApplyEvent As Boolean = False ' -- Flag to indicate if a bulk row checking is active.

    ' -- Constructor for the form with optional parameters to control buttons and properties.
    Public Sub New(Optional Width As Integer = 1024, Optional Height As Integer = 728,
                   Optional strwhere As String = "", Optional allmenu As String = "",
                   Optional _print As Boolean = True, Optional _preview As Boolean = True, Optional _export As Boolean = True,
                   Optional _refresh As Boolean = True, Optional _add As Boolean = True, Optional _delete As Boolean = True,
                   Optional _edit As Boolean = True, Optional _search As Boolean = True, Optional _end As Boolean = True)

        InitializeComponent() ' -- Create components
        sqlstr = CallerVerifier.GetString2(-1144318841)
        wherestr = strwhere

        ' -- Show or hide different bar items based on the provided parameters.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(_print), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(_preview), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(_export), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(_refresh), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(_add), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(_delete), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(_edit), BarItemVisibility)

        ' Form load sets MultiSelect and MultiSelectMode again from the bar items, which replaces
        ' these values.
        DataGridView.OptionsSelection.MultiSelect = _search
        If _end Then
            DataGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else : DataGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub
#End Region

#Region "Form Load/Closing"
    ' -- Event handler for the form's closed event.
    Private Sub form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ' -- A method to populate the data and bind it to the grid.
    Private Sub PopulateData()
        Dim searchquery As DataTable = DataAccess2.FillDataTable(sqlstr, CallerVerifier.GetString2(-1144099859))
        Dim colinsert As DataColumn
        colinsert = New DataColumn(CallerVerifier.GetString2(-1144258481), System.Type.GetType(CallerVerifier.GetString2(-1144185892)))
        ' Nulls are refused and the default is False, so every loaded row starts unticked and the
        ' count starts at zero.
        colinsert.AllowDBNull = False
        colinsert.DefaultValue = False
        searchquery.Columns.Add(colinsert)
        ' Moves the tick column to the second position of the table, so it is generated next to
        ' the first column.
        searchquery.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)
        ' Bind the data to the grid control.
        DataGrid.DataSource = searchquery.DefaultView
    End Sub

    ' -- Lock every column against editing.
    Private Sub RestrictName()
        ' Every column is locked here. Form load must call this after PopulateData, because the
        ' grid columns exist only after binding, and before unlocking the tick column, or that
        ' column would be locked too.
        For i As Integer = 0 To DataGridView.Columns.Count - 1
            DataGridView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ' -- Event handler for the form's load event.
    Private Sub form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(60, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(60) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 730, 750)
            ' -- Populate data and bind it to the grid.
            PopulateData()
            ' -- Apply grid settings.  
            DataGridView.OptionsBehavior.Editable = True
            DataGridView.OptionsFind.HighlightFindResults = True
            ' -- Default the state of the buttons and views
            FindPanelItem.Checked = True
            ' The handlers are called directly so the grid matches the item states. They do not
            ' read sender or e, so Nothing is accepted.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterRowItem.Checked = True
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            ' MultiSelectModeItem and MultiSelectItem start checked in the designer, so these two
            ' calls replace the selection settings made from _search and _end in the constructor.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            barCheckMultiSelect_CheckedChanged(Nothing, Nothing)

            ' -- Lock all columns, then enable editing for the check column
            RestrictName()
            ' Only the tick column is editable, so CellValueChanging and CellValueChanged fire
            ' only for user ticks.
            DataGridView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            DataGridView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            DataGridView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink
            ' -- Hide the key column.
            DataGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DataGridView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 60
            DataGridView.Columns(CallerVerifier.GetString2(-1144318045)).Width = 220
            DataGridView.Columns(CallerVerifier.GetString2(-1144256874)).Width = 220
            DataGridView.Columns(CallerVerifier.GetString2(-1144318030)).Width = 100
            DataGridView.Columns(CallerVerifier.GetString2(-1144318030)).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns(CallerVerifier.GetString2(-1144318030)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144307563)
            DataGridView.Columns(CallerVerifier.GetString2(-1144318030)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            GridHelper.FixColumns(DataGrid, DataGridView, String.Empty)
        Catch ex As Exception
            ' The splash is closed before the message box so the message is not hidden behind it.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs whether loading succeeded or not, so the form is always translated and
            ' centred and the splash is closed.
            TranslationModule.TranslateForm(Me, BarManagerControl, Nothing)
            Me.CenterToScreen()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try
    End Sub

#End Region

#Region "Normal View"

    ' -- Handles the "Find Panel" check item and controls its behavior.
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True ' -- Always visible find panel
            DataGridView.ShowFindPanel() ' -- Show the find panel
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub

    ' -- Handles the "Group Panel" check item and controls the grouping panel visibility.
    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged

        DataGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    ' -- Handles the "Column Autofilter" check item and controls the visibility of the autofilter row.
    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged

        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

#End Region

#Region "Right Click Event"
    ' -- Draws the row numbers in the row indicator.
    Private Sub gridView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles DataGridView.CustomDrawRowIndicator
        ' -- Get the GridView
        Dim View As GridView = DirectCast(sender, GridView)

        ' -- Check if we are drawing a row indicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            ' -- Draw the row number
            e.Info.DisplayText = (e.RowHandle + 1).ToString()

        End If
    End Sub

    Private Sub ApplyLayoutItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ApplyLayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(DataGridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens the filter editor on the column at index 1, which is where PopulateData places the
        ' tick column.
        GridHelper.ShowFilterEditorOnSecondColumn(DataGridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(DataGridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(DataGridView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            DataGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            DataGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    ' -- Handles the event when the user clicks on the multi select option
    Private Sub barCheckMultiSelect_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        DataGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick

        ' Load errors are ignored here, and the splash is closed in Finally in every case.
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, sqlstr)

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ' -- Handles the event when the user clicks on the column auto width option
    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        DataGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub
#End Region

#Region "Bottom Total Sum/Count Change Event"
    Private Function TotalRecordSum() As String
        Try
            Dim pp As String = String.Empty
            ' -- Join the key of every row.
            For i As Integer = 0 To DataGridView.DataRowCount - 1
                ' Appends each row key and a separator for every row in the filtered view, checked
                ' or not.
                pp += DataGridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343)
            Next
            If pp.Length > 0 Then pp = pp.Substring(0, pp.Length - 1)
            ' Shows the number of rows in the view, not the number of ticked rows.
            RecordCountItem.Caption = DataGridView.DataRowCount.ToString
            Return pp
        Catch
            Return String.Empty
        End Try
    End Function

#End Region

#Region "Fire Event"
    ' -- Handles a key press while the form has focus.
    Private Sub form_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is consumed without action, and Escape closes the form.
        If e.KeyChar = Chr(Keys.Enter) Then
            Exit Sub
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' This context menu item closes the form.
    ''' </summary>
    Private Sub CloseMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshMenuItem.Click
        Me.Close()
    End Sub
#End Region

#Region "Grand Total Sum Function"
    ''' <summary>
    ''' Recounts ticked rows into RecordCountItem. With rowHandle -1 every row is read from the
    ''' grid. Otherwise the row at rowHandle is counted from value and the rest from the grid,
    ''' because during CellValueChanging the cell still holds its old value. Example: rows 0 and 3
    ''' ticked and the user ticks row 2, so Total_Sum(2, True) shows 3.
    ''' </summary>
    Private Sub Total_Sum(ByVal rowHandle As Integer, ByVal value As Boolean)

        Try
            ' While CheckAll or CheckRow is setting many cells, each change would recount every
            ' row. The flag skips those recounts, and one recount runs when the flag is cleared.
            If activeApplyEvent Then Return
            Try
                Dim i As Integer
                Dim column As GridColumn = DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                ' The count restarts at zero on every call, so it never drifts from the grid, but
                ' only rows in the current filter are counted.
                selectedRowCount = 0
                For i = 0 To DataGridView.DataRowCount - 1

                    If rowHandle = -1 Then
                        If DataGridView.GetRowCellValue(i, column) = True Then
                            selectedRowCount += 1
                        End If

                    Else
                        If i = rowHandle Then
                            If value = True Then
                                selectedRowCount += 1
                            End If

                        Else
                            ' -- Count the other rows that are already checked.
                            If DataGridView.GetRowCellValue(i, column) = True Then
                                selectedRowCount += 1
                            End If
                        End If
                    End If
                Next
            Catch
            Finally

                ' This runs even if the loop throws, so the caption may show a partial count.
                RecordCountItem.Caption = selectedRowCount.ToString
            End Try
        Catch
        End Try
    End Sub
#End Region

#Region "Checking Result And Apply Changes"
    Private Sub CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles DataGridView.CellValueChanging
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then

            ' e.Value is the new value not yet stored, so it is passed in for the row being
            ' changed.
            Total_Sum(e.RowHandle, CBool(e.Value))
        End If
    End Sub

    Private Sub CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataGridView.CellValueChanged
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then

            ' After the value is stored, all rows are recounted from the grid.
            Total_Sum(-1, False)
        End If
    End Sub

#End Region

#Region "Check/Uncheck all from the menu"
    ''' <summary>
    ''' Sets the tick column on every row in the filtered view to brush and then recounts once.
    ''' </summary>
    Private Sub CheckAll(brush As Boolean)
        Try
            ' -- Suspend the running count while all rows are set
            activeApplyEvent = True

            ' -- Display a splash screen
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' -- Find the check column
            Dim col As GridColumn = DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            ' -- Begin updating the grid
            DataGrid.BeginUpdate()

            ' -- Loop through each row in the grid and set the cell value of the check column
            For i As Integer = 0 To DataGridView.DataRowCount - 1
                DataGridView.SetRowCellValue(i, col, brush)
            Next
        Catch
        Finally
            ' -- End updating the grid
            DataGrid.EndUpdate()
            ' The flag must be cleared before Total_Sum, otherwise that recount would return at
            ' once and the caption would stay stale.
            activeApplyEvent = False
            Total_Sum(-1, False) ' -- call total and sum function 
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ' -- Check all rows 
    Private Sub CheckAllButton_ItemClick(sender As Object, e As EventArgs) Handles LockEditingMenuItem.Click

        CheckAll(True)
    End Sub

    ' -- Uncheck all rows 
    Private Sub UnCheckAll_ItemClick(sender As Object, e As EventArgs) Handles ApplyLayoutMenuItem.Click

        CheckAll(False)
    End Sub

    ''' <summary>
    ''' Sets the tick column on the selected rows only to brush and then recounts once.
    ''' </summary>
    Private Sub CheckRow(brush As Boolean)
        Try

            ' -- Suspend the running count while the selected rows are set
            activeApplyEvent = True
            ' -- Display a splash screen
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' -- Find the check column
            Dim col As GridColumn = DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            ' -- Begin updating the grid
            DataGrid.BeginUpdate()

            ' -- Loop through each selected row in the grid and set the cell value of the check column
            For Each i As Integer In DataGridView.GetSelectedRows()
                DataGridView.SetRowCellValue(i, col, brush)
            Next
        Catch
        Finally
            ' -- End updating the grid
            DataGrid.EndUpdate()
            activeApplyEvent = False
            Total_Sum(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ' -- Check selected rows 
    Private Sub TickSelectedRows(sender As Object, e As EventArgs) Handles FilterEditorMenuItem.Click

        CheckRow(True)
    End Sub

    ' -- Uncheck selected rows 
    Private Sub UntickSelectedRows(sender As Object, e As EventArgs) Handles CollapseMenuItem.Click
        CheckRow(False)
    End Sub

#End Region

#Region "Delete Selected"
    ''' <summary>
    ''' Joins the key column of every ticked row in the filtered view, with the last separator
    ''' removed.
    ''' </summary>
    Private Function ValueDeleteChecked() As String
        Dim checkedText As String
        Dim i As Integer
        Dim result As String
        Try
            checkedText = String.Empty
            ' -- Find the check column
            Dim col As GridColumn = DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            ' -- Loop through each row in the grid 
            For i = 0 To DataGridView.DataRowCount - 1
                ' The tick column does not allow nulls and defaults to False, so every row has a
                ' value to compare here.
                If DataGridView.GetRowCellValue(i, col) = True Then
                    checkedText += DataGridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            ' Substring drops only the final character, which is the separator appended after the
            ' last key.
            If checkedText.Length > 0 Then checkedText = checkedText.Substring(0, checkedText.Length - 1)

            result = checkedText
        Catch
            result = String.Empty
        End Try
        Return result
    End Function

    Private Sub ShowSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles ShowSelectedMenuItem.Click
        ' Posts a tick still open in the cell editor to the row before the ticked rows are read,
        ' otherwise the last click would be missed.
        DataGridView.CloseEditor()
        Try

            Dim checkedText As String = ValueDeleteChecked()
            ' -- Check if there are any rows checked
            If checkedText.Length > 0 Then

                ' -- Create the confirmation message with the checked rows
                Dim confirmMsg As String = CallerVerifier.GetString2(-1144318061) & checkedText & CallerVerifier.GetString2(-1144318153)

                ' -- Show the confirmation dialog
                FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144317720)), confirmMsg)

            Else

                ' -- Show a warning if no rows are checked
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144317803)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If

        Catch

        End Try
    End Sub

#End Region

#Region "Bar Manager Buttons"
    Private Sub ShowTickedRows(sender As Object, e As ItemClickEventArgs) Handles ShowSelectedItem.ItemClick
        ' Same action as the context menu item. It builds the confirmation from the ticked rows,
        ' not from the selected ones.
        ShowSelectedMenuItem_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' SelectAllItem ticks every row in the filtered view. It does not change the grid selection.
    ''' </summary>
    Private Sub barButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAllItem.ItemClick
        CheckAll(True)
    End Sub

    Private Sub barButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeselectAllItem.ItemClick
        CheckAll(False)
    End Sub

    ''' <summary>
    ''' CheckAllItem ticks only the selected rows, not all rows.
    ''' </summary>
    Private Sub barButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        CheckRow(True)
    End Sub

    ''' <summary>
    ''' UncheckAllItem unticks only the selected rows.
    ''' </summary>
    Private Sub barButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        CheckRow(False)
    End Sub

#End Region

End Class
