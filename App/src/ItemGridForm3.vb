' Shows the rows of one query, DataSet or DataTable in a read-only DevExpress grid, with bar items
' for find, grouping, auto-filter, footer, selection mode, printing, export and column layout. The
' constructor stores the data source, column lists and layout strings in fields, sets which bar
' items are visible and restores the window bounds. Load binds the data, shapes the columns and
' then runs each CheckedChanged handler once, so the view options follow the check states.
' FormClosed saves the bounds that the constructor restored.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ItemGridForm3

    ''' <summary>
    ''' The constructor replaces all three lists with its arguments, so they are Nothing when the
    ''' caller passes none, and Load tests for that before using them.
    ''' </summary>
    Private ListVisibleblecolumn As New List(Of String)
    Private ListNeedreturn_Visiblecolumn As New List(Of String)
    Private ListNeedreturn_NotVisiblecolumn As New List(Of String)
    Private SQL_string As String
    Private Text_Message_Info_datagrid As String
    Private Fix_column_string As String
    Private DS As System.Data.DataSet
    Private DataTable_In As System.Data.DataTable
    Private Audit_info_string As String = String.Empty
    Private Form_number As Integer
    Private Label_number As Integer

    ''' <summary>
    ''' Count_button_left and Count_button_width go through CShort, so values outside -32768 to
    ''' 32767 throw OverflowException here; the defaults 1024 and 728 fit.
    ''' </summary>
    Public Sub New(Form_address As Integer, Label_number_In As Integer, SQL_In As String,
                   Caption_In As String,
                   Optional Count_button_left As Integer = 1024, Optional Count_button_width As Integer = 728,
                   Optional Text_Info_DataGrid As String = "", Optional Fix_column_In As String = "",
                   Optional BarSubItem1_IN As Boolean = True, Optional BarCheckItem9_IN As Boolean = True, Optional BarCheckItemGroupRow_IN As Boolean = True,
                   Optional BarCheckItemBarHideGroup_IN As Boolean = True, Optional BarButtonItem4_IN As Boolean = True,
                   Optional BarCheckItemHide_IN As Boolean = True, Optional BarCheckItem_MultiSelectModeControlClick_TF_IN As Boolean = True, Optional MultiSelect_IN As Boolean = True,
                   Optional MultiSelectMode_RowSelect_IN As Boolean = True, Optional BarCheckItem7_IN As Boolean = True,
                   Optional ListVisibleblecolumn_In As List(Of String) = Nothing,
                   Optional ListNeedreturn_Visiblecolumn_IN As List(Of String) = Nothing,
                   Optional ListNeedreturn_NotVisiblecolumn_IN As List(Of String) = Nothing,
                   Optional DS_IN As System.Data.DataSet = Nothing, Optional DT_IN As System.Data.DataTable = Nothing, Optional Setings_Audit_info As String = "")

        InitializeComponent()
        Label_number = Label_number_In
        Form_number = Form_address
        Audit_info_string = Setings_Audit_info
        SQL_string = SQL_In
        Me.Text = Caption_In
        Text_Message_Info_datagrid = Text_Info_DataGrid
        DS = DS_IN
        DataTable_In = DT_IN
        Fix_column_string = Fix_column_In
        ListVisibleblecolumn = ListVisibleblecolumn_In
        ListNeedreturn_Visiblecolumn = ListNeedreturn_Visiblecolumn_IN
        ListNeedreturn_NotVisiblecolumn = ListNeedreturn_NotVisiblecolumn_IN

        ' Each bar item's visibility is the BarItemVisibility value that GridHelper.BoolToIndex
        ' returns for its flag.
        Me.BarSubItem1.Visibility = CType(GridHelper.BoolToIndex(BarSubItem1_IN), BarItemVisibility)
        Me.BarCheckItem9.Visibility = CType(GridHelper.BoolToIndex(BarCheckItem9_IN), BarItemVisibility)
        Me.BarCheckItemGroupRow.Visibility = CType(GridHelper.BoolToIndex(BarCheckItemGroupRow_IN), BarItemVisibility)
        Me.BarCheckItemBarHideGroup.Visibility = CType(GridHelper.BoolToIndex(BarCheckItemBarHideGroup_IN), BarItemVisibility)
        Me.BarButtonItem4.Visibility = CType(GridHelper.BoolToIndex(BarButtonItem4_IN), BarItemVisibility)
        Me.BarCheckItemHide.Visibility = CType(GridHelper.BoolToIndex(BarCheckItemHide_IN), BarItemVisibility)
        Me.BarCheckItem_MultiSelectModeControlClick_TF.Visibility = CType(GridHelper.BoolToIndex(BarCheckItem_MultiSelectModeControlClick_TF_IN), BarItemVisibility)
        ' Load later calls BarCheckItemHide_CheckedChanged and
        ' BarCheckItem_MultiSelectModeControlClick_TF_CheckedChanged. Those replace MultiSelect
        ' and MultiSelectMode with the two check states, so the check states are set from the
        ' same arguments.
        GridView1.OptionsSelection.MultiSelect = MultiSelect_IN
        Me.BarCheckItemHide.Checked = MultiSelect_IN
        Me.BarCheckItem_MultiSelectModeControlClick_TF.Checked = MultiSelectMode_RowSelect_IN

        ' This sets the starting mode, but Load's call to the ControlClick handler sets the same
        ' mode again from the check state assigned just above.
        If MultiSelectMode_RowSelect_IN = True Then
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        Me.BarCheckItem7.Checked = BarCheckItem7_IN
        ' Bounds are restored here and saved again in FormClosed.
        FormLauncher.RestoreFormBounds(Me, CShort(Count_button_left), CShort(Count_button_width))
    End Sub

    Private Sub BarManager3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub ItemGridForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' The combo is filled before its value is set, and that value is later passed to the
            ' export as a string.
            GridHelper.AddDefaultComboItems(CType(Me.BarEditItem1.Edit, RepositoryItemComboBox))
            Me.BarEditItem1.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

            ' Only one source is used, in this order: DS, then DataTable_In, then a query on
            ' SQL_string. If both DS and DT_IN are passed, the DataTable is ignored.
            If DS Is Nothing Then
                If DataTable_In Is Nothing Then
                    DataAccess2.BindGridFromCode(GridControl1, SQL_string)
                Else
                    GridControl1.DataSource = DataTable_In
                End If
            Else
                GridControl1.DataSource = DS
            End If

            ' Columns exist only after binding, so captions and removals must come after the data
            ' source is set.
            If ListVisibleblecolumn Is Nothing = False Then
                GridHelper.SetGridColumnCaptions(GridView1, ListVisibleblecolumn, ListNeedreturn_Visiblecolumn)
            End If
            If ListNeedreturn_NotVisiblecolumn Is Nothing = False Then
                GridHelper.RemoveGridColumns(GridView1, ListNeedreturn_NotVisiblecolumn)
            End If

            GridView1.OptionsBehavior.Editable = False
            GridView1.OptionsFind.HighlightFindResults = True

            ' The handlers ignore sender and e, so passing Nothing is enough to push each check
            ' state into the view options.
            BarCheckItem9_CheckedChanged(Nothing, Nothing)
            BarCheckItemGroupRow_CheckedChanged(Nothing, Nothing)
            BarCheckItemBarHideGroup_CheckedChanged(Nothing, Nothing)
            BarCheckItem_MultiSelectModeControlClick_TF_CheckedChanged(Nothing, Nothing)
            BarCheckItemHide_CheckedChanged(Nothing, Nothing)
            BarCheckItem7_CheckedChanged(Nothing, Nothing)

            ' An empty layout string means columns are sized to fit their content; otherwise
            ' GridHelper applies the widths from that string.
            If Text_Message_Info_datagrid.Length = 0 Then
                GridView1.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(GridControl1, GridView1, Me, Text_Message_Info_datagrid, False, False)
            End If

            ' Fixing columns comes last, after the columns have been removed and sized.
            GridHelper.FixColumns(GridControl1, GridView1, Fix_column_string)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' fails and an alert has been shown.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try

    End Sub

    Private Sub BarCheckItem9_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem9.CheckedChanged
        ' The find panel is allowed and kept always visible together, and both are turned off
        ' together, so a user cannot close it while the item is checked.
        If BarCheckItem9.Checked Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItemGroupRow_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemGroupRow.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = BarCheckItemGroupRow.Checked
    End Sub

    Private Sub BarCheckItemBarHideGroup_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemBarHideGroup.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = BarCheckItemBarHideGroup.Checked
    End Sub

    Private Sub A_Print_GridControl1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles A_Print_GridControl1.ItemClick

        ' The log line is written after ShowPrintPreview returns and uses the caption of the
        ' grid's parent control.
        GridView1.ShowPrintPreview()
        MainMenuHelper.WriteLog(10, "Data export in excel table " & Me.GridControl1.Parent.Text)

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' This local GridView1 hides the field of the same name and is read from MainView, so
            ' the export goes to whatever view the control shows at the time.
            Dim GridView1 = TryCast(GridControl1.MainView, GridView)
            If GridView1 Is Nothing Then Exit Sub
            ' The format or target comes from the combo value chosen in BarEditItem1.
            GridHelper.ExportGridView(GridControl1, GridView1, CStr(BarEditItem1.EditValue), False, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        ' Row handles start at 0, so handle 0 shows as "1"; negative handles, used for group and
        ' special rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)
    End Sub

    Private Sub A_Back_page_ItemClick(sender As Object, e As ItemClickEventArgs) Handles A_Back_page.ItemClick
        ' The two page items differ only in the first flag passed to SetColumnsVisibility: False
        ' here, True for the next-page item.
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub

    Private Sub A_Next_page_ItemClick(sender As Object, e As ItemClickEventArgs) Handles A_Next_page.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub

    Private Sub BarCheckItem_MultiSelectModeControlClick_TF_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem_MultiSelectModeControlClick_TF.CheckedChanged

        ' The caption is translated on every toggle, so it follows the current language each time
        ' it changes.
        If BarCheckItem_MultiSelectModeControlClick_TF.Checked Then
            Me.BarCheckItem_MultiSelectModeControlClick_TF.Caption = TranslationModule.Translate("Select on Multi click")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.BarCheckItem_MultiSelectModeControlClick_TF.Caption = TranslationModule.Translate("Select on simple click")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub BarCheckItemHide_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemHide.CheckedChanged
        ' MultiSelect follows the check item's state, which the constructor set from
        ' MultiSelect_IN.
        GridView1.OptionsSelection.MultiSelect = BarCheckItemHide.Checked
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Refresh always rebinds from SQL_string, even if the form was opened with a DataSet
            ' or DataTable, and that replaces the supplied source. The wait form is closed in
            ' Finally, so it goes away even when the query fails.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl1, SQL_string)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarCheckItem8_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem8.CheckedChanged
        ' Load does not call this handler, so column auto-width keeps the designer value until the
        ' item is toggled.
        GridView1.OptionsView.ColumnAutoWidth = BarCheckItem8.Checked
    End Sub

    Private Sub BarCheckItem7_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem7.CheckedChanged
        GridView1.OptionsView.ShowFooter = BarCheckItem7.Checked
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Try
            ' A missing column or an empty focused row throws here, and the alert then shows the
            ' exception message.
            Dim XX As String = CStr(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns(CallerVerifier.GetString2(-1144014441))))
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            ' The cell is read from the focused row, in the column whose name comes from the same
            ' lookup as in the other menu item, and is then placed between two text parts in a
            ' 5000 ms alert.
            Dim XX As String = CStr(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns(CallerVerifier.GetString2(-1144014441))))
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142659890) & XX & CallerVerifier.GetString2(-1142659959), 5000)
        Catch ex As Exception
            ' Any open wait form is closed before the 10000 ms alert, so the alert is not hidden
            ' behind it.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
