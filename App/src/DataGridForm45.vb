' A read-only master-detail grid form. The constructor stores view, table and key names, sets bar
' item visibility and check states, and restores the saved form bounds. On load, Select_Data
' fetches a DataSet, binds the parent table to MainGrid and attaches a detail GridView level. Each
' CheckedChanged handler is then called directly so the grid options match the bar items' check
' states. The bar items keep driving MainGridView options afterwards, Refresh reruns Select_Data
' behind a wait form, and closing the form saves its bounds.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public Class DataGridForm45

    ''' <summary>
    ''' Holds the MaskPastDate argument. In Form_Load, a zero-length value makes the columns
    ''' best-fit; any other value is passed to GridHelper.ApplyColumnWidths.
    ''' </summary>
    Dim CurrentViewCode As String
    Dim CurrentViewName As String
    Dim CurrentViewCaption As String
    Dim CurrentTableName As String
    ''' <summary>
    ''' CurrentParentKey is both passed to the fetch and used as the name of the detail table in the
    ''' DataSet. CurrentChildQueryKey names a column hidden in the main view, and
    ''' CurrentParentQueryKey names a column hidden in the detail view.
    ''' </summary>
    Dim CurrentParentKey As String
    Dim CurrentParentQueryKey As String
    Dim CurrentChildQueryKey As String
    Dim CurrentHint As String
    ''' <summary>
    ''' The constructor replaces these list instances with the Memory* arguments, so they are
    ''' Nothing unless lists are passed; Select_Data then skips the caption and column-removal
    ''' steps.
    ''' </summary>
    Dim DetailColumns As New List(Of String)
    Dim Posible_Categories As New List(Of String)
    Dim DAT_View_Categories As New List(Of String)
    ''' <summary>
    ''' Replaced on each successful fetch. A Nothing result leaves the grid bound to the previous
    ''' table.
    ''' </summary>
    Dim _dsPM As New DataSet
    ''' <summary>
    ''' Created on the first successful Select_Data and kept for the life of the form.
    ''' </summary>
    Dim DetailGridview As GridView

    Public Sub New(CRUDview As String, CRUDview_name As String, TableName As String, ParenKey As String, ChildQueryName As String, ParentQueryKey As String, Comment As String, Optional Display_Width As Integer = 1024, Optional Display_height As Integer = 728, Optional MaskPastDate As String = "", Optional Detail_Mode As String = "", Optional Display_View_Menu As Boolean = True, Optional Display_Search As Boolean = True, Optional Display_Group_Panel As Boolean = True, Optional Display_Auto_Filter As Boolean = True, Optional Display_Filter_Editor As Boolean = True, Optional Display_MultiSelect As Boolean = True, Optional Display_MultiSelect_Mode As Boolean = True, Optional MultiSelect As Boolean = True, Optional RowSelect_Mode As Boolean = True, Optional Display_Footer As Boolean = True, Optional MemoryMultiSelect As List(Of String) = Nothing, Optional memoryGroupColumn As List(Of String) = Nothing, Optional MemorySummaryColumns As List(Of String) = Nothing)
        InitializeComponent()
        Me.Text = Comment
        ' The arguments are stored under fields with different names: MaskPastDate goes to
        ' CurrentViewCode, Detail_Mode to CurrentHint (passed to GridHelper.FixColumns), and the
        ' three Memory* lists to the category and column lists.
        CurrentViewCode = MaskPastDate
        CurrentViewName = CRUDview
        CurrentViewCaption = CRUDview_name
        CurrentTableName = TableName
        CurrentParentKey = ParenKey
        CurrentChildQueryKey = ChildQueryName
        CurrentParentQueryKey = ParentQueryKey
        CurrentHint = Detail_Mode
        DAT_View_Categories = MemoryMultiSelect
        Posible_Categories = memoryGroupColumn
        DetailColumns = MemorySummaryColumns

        ' Each Display_* flag sets only the visibility of its bar item. The check states of the
        ' find, group and auto-filter items are not changed here, and Form_Load applies whatever
        ' they hold.
        ViewMenuItem.Visibility = CType(GridHelper.BoolToIndex(Display_View_Menu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(Display_Search), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(Display_Group_Panel), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(Display_Auto_Filter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(Display_Filter_Editor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(Display_MultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(Display_MultiSelect_Mode), BarItemVisibility)

        ' Form_Load reapplies these two selection settings from the MultiSelectModeItem and
        ' MultiSelectItem check items, so the check items are set from the same arguments.
        Me.MultiSelectItem.Checked = MultiSelect
        Me.MultiSelectModeItem.Checked = RowSelect_Mode

        ' Form_Load copies this check state into MainGridView.OptionsView.ShowFooter.
        Me.FooterItem.Checked = Display_Footer
        ' CShort throws OverflowException for a width or height outside the Short range.
        FormLauncher.RestoreFormBounds(Me, CShort(Display_Width), CShort(Display_height))
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Paired with RestoreFormBounds in the constructor, so the next opening of this form
        ' reuses these bounds.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Reloads the data set and rebuilds the detail level. A failed fetch, which shows its own
    ''' message, stops the remaining steps; an exception stops them and is shown in an alert.
    ''' </summary>
    Private Sub Select_Data()
        Try

            _dsPM = DataAccess2.FetchRelatedDataSet(CurrentViewName, CurrentTableName, CurrentViewCaption, CurrentParentKey, CurrentChildQueryKey, CurrentParentQueryKey)
            ' A failed fetch returns Nothing after its own message box.
            If _dsPM Is Nothing Then Exit Sub

            ' The parent table is found by CurrentTableName, which was also passed to the fetch.
            MainGrid.DataSource = _dsPM.Tables(CurrentTableName)

            ' The detail GridView is built and added on the first call and reused on each
            ' refresh. DevExpress uses a level only when its key matches a relation name in the
            ' bound DataSet.
            If DetailGridview Is Nothing Then
                DetailGridview = New GridView(MainGrid)
                MainGrid.LevelTree.Nodes.Add("DetailView", DetailGridview)
            End If
            DetailGridview.ViewCaption = " جزئیات "

            ' A VisibleIndex of -1 hides the column while keeping it in the view's Columns
            ' collection.
            MainGridView.Columns(CurrentChildQueryKey).VisibleIndex = -1

            ' Columns are repopulated from the detail table on every call, so the hiding, caption
            ' and removal steps below are repeated on each refresh.
            DetailGridview.PopulateColumns(_dsPM.Tables(CurrentParentKey))

            DetailGridview.Columns(CurrentParentQueryKey).VisibleIndex = -1

            ' Captions are set before the columns are removed, and the same lists are applied to
            ' both the main and the detail view.
            If Not DAT_View_Categories Is Nothing Then GridHelper.SetGridColumnCaptions(Me.MainGridView, DAT_View_Categories, Posible_Categories)
            If Not DAT_View_Categories Is Nothing Then GridHelper.SetGridColumnCaptions(DetailGridview, DAT_View_Categories, Posible_Categories)
            If Not DetailColumns Is Nothing Then GridHelper.RemoveGridColumns(Me.MainGridView, DetailColumns)
            If Not DetailColumns Is Nothing Then GridHelper.RemoveGridColumns(DetailGridview, DetailColumns)

        Catch EX As Exception
            GridHelper.ShowTimedAlert(EX.Message.ToString, 10000)
        End Try


    End Sub



    ''' <summary>
    ''' Order matters: the data must be bound before the option handlers, the width step and
    ''' FixColumns touch MainGridView's columns. An exception skips the remaining steps, but the
    ''' Finally block still translates the form.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            GridHelper.AddDefaultComboItems(CType(LayoutEditItem.Edit, RepositoryItemComboBox))
            ' This value is what ApplyLayoutItem passes to GridHelper.ExportGridView until the
            ' user picks another combo item.
            LayoutEditItem.EditValue = TranslationModule.Translate("مجزا")
            Select_Data()
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True
            ' The handlers ignore sender and e, so passing Nothing is enough. Calling them
            ' directly applies check states that never changed and so never raised CheckedChanged.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            FooterItem_CheckedChanged(Nothing, Nothing)
            ' Widths are set after the options above, so best fit measures the grid as configured.
            If CurrentViewCode.Length = 0 Then MainGridView.BestFitColumns() Else GridHelper.ApplyColumnWidths(MainGrid, MainGridView, Me, CurrentViewCode, False, False)
            GridHelper.FixColumns(MainGrid, MainGridView, CurrentHint)

        Catch EX As Exception
            GridHelper.ShowTimedAlert(EX.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' The panel is both allowed and forced visible, or both disallowed and hidden, so the two
    ''' options never disagree.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked

    End Sub
    ''' <summary>
    ''' Logs with code 10 and the Text of the grid's parent control.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
        MainMenuHelper.WriteLog(10, "Print: " & _
        Me.MainGrid.Parent.Text)
    End Sub

    ''' <summary>
    ''' Acts only when MainGrid's main view is a GridView. Any exception from the export is caught
    ''' and ignored.
    ''' </summary>
    Private Sub ApplyLayoutItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyLayoutItem.ItemClick
        Try
            Dim CurrentCategory As GridView = TryCast(MainGrid.MainView, GridView)
            If CurrentCategory Is Nothing Then Return
            GridHelper.ExportGridView(MainGrid, CurrentCategory, CType(Me.LayoutEditItem.EditValue, String), False, True)
        Catch X As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Data rows show 1-based numbers: row handle 0 displays "1" and handle 41 displays "42".
    ''' Negative handles, such as group rows, keep their default indicator text.
    ''' </summary>
    Private Sub MainGridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim View As GridView = CType(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + (1)).ToString()
        End If
    End Sub

    Private Sub EditableItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles EditableItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.MainGridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.MainGridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        ' Collapse and Expand call the same helper and differ only in the first flag, False here
        ' and True in ExpandAllItem.
        GridHelper.SetColumnsVisibility(Me.MainGridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, True, False, False)
    End Sub

    ''' <summary>
    ''' The caption is translated again on each change, so it always names the mode that matches the
    ''' check state: checked means row selection, unchecked means cell selection.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("فیلتر گروهی")
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("تک گزینه ای")
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.MainGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' The wait form is closed in Finally, so it goes away even if Select_Data throws. Select_Data
    ''' already catches its own exceptions and shows them.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Select_Data()

        Catch ex As Exception

        Finally

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    ''' <summary>
    ''' Form_Load does not call this handler, so ColumnAutoWidth keeps the grid's own setting until
    ''' the item is toggled.
    ''' </summary>
    Private Sub AutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Me.MainGridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

End Class
