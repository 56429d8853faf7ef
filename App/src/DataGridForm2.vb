' Shows tables from a DataSet in a DevExpress grid form with two nested detail levels. The
' constructor stores the tables, column lists and options, then sets which bar items are visible.
' Load builds the views through viewfunction, applies each bar toggle's current state by calling
' its CheckedChanged handler directly, sizes and fixes the columns and translates the form. After
' that, the bar items switch grid options, and Reload runs viewfunction again behind a wait form.
' Form bounds are restored on construction and saved on close.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm2

    ''' <summary>
    ''' Each optional flag sets the bar item on its own line below, which is not always the item its
    ''' name suggests. For example, Add sets FindPanelItem's visibility and IsTimer sets
    ''' SelectionModeItem's. W and H go through CShort, so values above 32767 throw an
    ''' OverflowException.
    ''' </summary>
    Public Sub New(ByVal Table As DataSet, ByVal NameTable As String, ByVal TableName As String, ByVal NameView As String, ByVal id As String,
                    Optional W As Integer = 1024, Optional H As Integer = 728,
                    Optional Color As String = "", Optional FormatText As String = "",
                    Optional Window As Boolean = True,
                    Optional Add As Boolean = True, Optional IsFind As Boolean = True, Optional Sort As Boolean = True, Optional Filter As Boolean = True, Optional Grouped As Boolean = True, Optional IsTimer As Boolean = True, Optional Multi As Boolean = True, Optional CellMode As Boolean = True, Optional IsAutoWidth As Boolean = True,
                    Optional NameColumnsClone As List(Of String) = Nothing, Optional NameColumsObedinit As List(Of String) = Nothing, Optional NameColumnsHidden As List(Of String) = Nothing)
        InitializeComponent()
        Me.Text = id
        Me.ColorText = Color
        Me.Table = Table
        Me.NameTable = NameTable
        Me.TableName = TableName
        Me.NameView = NameView
        Me.FormatText = FormatText
        ' The three lists are stored as given and replace the empty lists from the field
        ' initialisers. Passing Nothing leaves a field Nothing, and viewfunction tests for that
        ' before using the lists.
        Me.NameColumnsClone = NameColumnsClone
        Me.NameColumsObedinit = NameColumsObedinit
        Me.NameColumnsHidden = NameColumnsHidden


        ' Window controls the whole root menu. Each other flag sets one item's visibility by
        ' casting GridHelper.BoolToIndex's result to BarItemVisibility.
        Me.RootMenu.Visibility = CType(GridHelper.BoolToIndex(Window), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(Add), BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(IsFind), BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(Sort), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(Filter), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(Grouped), BarItemVisibility)
        Me.SelectionModeItem.Visibility = CType(GridHelper.BoolToIndex(IsTimer), BarItemVisibility)
        ' These selection settings last only until Load, where SelectionModeItem_CheckedChanged
        ' and MultiSelectItem_CheckedChanged overwrite both from the bar items' Checked states.
        ' CellMode True gives RowSelect here.
        MainGridView.OptionsSelection.MultiSelect = Multi
        If CellMode Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' This only sets the toggle. Load's call to FooterVisibleItem_CheckedChanged copies its
        ' state into ShowFooter.
        FooterVisibleItem.Checked = IsAutoWidth

        FormLauncher.RestoreFormBounds(Me, CShort(W), CShort(H))
    End Sub

    ''' <summary>
    ''' Field initialisers run before the constructor body, so the constructor always replaces these
    ''' lists with the caller's values, including Nothing.
    ''' </summary>
    Dim NameColumnsClone As New List(Of String)
    Dim NameColumsObedinit As New List(Of String)
    Dim NameColumnsHidden As New List(Of String)

    Dim ColorText As String
    Dim FormatText As String
    Dim Table As New DataSet()
    Dim NameTable As String
    Dim TableName As String
    Dim NameView As String

    ''' <summary>
    ''' Runs on every close, saving the bounds that the constructor's RestoreFormBounds call reads
    ''' back next time.
    ''' </summary>
    Private Sub Primechanie(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Any failure is shown in an alert, and every step after the failing one is skipped,
    ''' leaving the grid partly set up.
    ''' </summary>
    Private Sub viewfunction()
        Try
            ' The main view's rows come from the NameTable table. A name missing from the DataSet
            ' makes the Tables indexer return Nothing, leaving the grid without data.
            MainGrid.DataSource = Table.Tables(NameTable)

            Dim GRIDCLONEGRID As New GridView(MainGrid)

            ' Clearing the level tree first lets Reload call this again without stacking extra
            ' detail levels. The first argument to Add is the relation name, so this view shows
            ' detail rows through a relation named "1".
            MainGrid.LevelTree.Nodes.Clear()
            Dim GRIDCLONEGRIDLEVELNODE1 As GridLevelNode = MainGrid.LevelTree.Nodes.Add("1", GRIDCLONEGRID)
            GRIDCLONEGRID.ViewCaption = TranslationModule.Translate("Вкладка")
            ' Setting VisibleIndex to -1 hides the ID column while keeping it in the view. If no
            ' ID column exists, this line throws and setup stops in the catch block.
            MainGridView.Columns("ID").VisibleIndex = -1
            ' The detail view's columns are built from TableName's schema, not from the main data
            ' source.
            GRIDCLONEGRID.PopulateColumns(Table.Tables(TableName))
            GRIDCLONEGRID.Columns("ID").VisibleIndex = -1

            Dim GRIDOBEDINITGRID As New GridView(MainGrid)
            ' This level is nested under the first one, so it details the first level's rows
            ' through a relation named "2".
            GRIDCLONEGRIDLEVELNODE1.Nodes.Add("2", GRIDOBEDINITGRID)
            GRIDOBEDINITGRID.ViewCaption = TranslationModule.Translate("Объедениные типы")
            GRIDOBEDINITGRID.PopulateColumns(Table.Tables(NameView))

            ' All three caption calls test only NameColumnsClone, so NameColumsObedinit is passed
            ' even when it is Nothing.
            If NameColumnsClone IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(MainGridView, NameColumnsClone, NameColumsObedinit)
            End If
            If NameColumnsClone IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(GRIDCLONEGRID, NameColumnsClone, NameColumsObedinit)
            End If
            If NameColumnsClone IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(GRIDOBEDINITGRID, NameColumnsClone, NameColumsObedinit)
            End If
            If NameColumnsHidden IsNot Nothing Then
                GridHelper.RemoveGridColumns(MainGridView, NameColumnsHidden)
            End If
            If NameColumnsHidden IsNot Nothing Then
                GridHelper.RemoveGridColumns(GRIDCLONEGRID, NameColumnsHidden)
            End If
            ' This removes the first NameView column by position, before the hidden columns are
            ' removed. An empty table throws and is shown in an alert.
            GRIDOBEDINITGRID.Columns.Remove(GRIDOBEDINITGRID.Columns(0))
            If NameColumnsHidden IsNot Nothing Then
                GridHelper.RemoveGridColumns(GRIDOBEDINITGRID, NameColumnsHidden)
            End If

        Catch ex As Exception
            ' Because the error is caught here, viewfunction returns normally and Load carries on
            ' with its remaining steps.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub Grid_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' The combo's value is what SettingsItem_ItemClick later passes to ExportGridView.
            GridHelper.AddDefaultComboItems(CType(ComboItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            ComboItem.EditValue = TranslationModule.Translate("Сетка по умолчанию")
            viewfunction()
            ' Editing is turned off after the views are built, so a rebuild through Reload does
            ' not change this setting.
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True
            ' Each handler is called with Nothing arguments to push the bar items' initial Checked
            ' states into the view; none of these handlers reads sender or e. ColumnAutoWidthItem
            ' is not called here, so ColumnAutoWidth keeps its designer value until that item is
            ' toggled.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            SelectionModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            FooterVisibleItem_CheckedChanged(Nothing, Nothing)
            ' An empty ColorText uses best-fit widths. Any other value is passed to
            ' ApplyColumnWidths. A Nothing ColorText throws here, which skips FixColumns.
            If ColorText.Length = 0 Then
                MainGridView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(MainGrid, MainGridView, Me, ColorText, False, False)
            End If

            GridHelper.FixColumns(MainGrid, MainGridView, FormatText)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally makes sure the form is translated even when an earlier step fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The find panel is shown or hidden together with its option, so turning the item off also
        ' stops it from being reopened.
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    Private Sub SettingsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SettingsItem.ItemClick
        Try
            ' Returns quietly when the main view is not a GridView. Any export failure is
            ' discarded without a message.
            Dim view = TryCast(MainGrid.MainView, GridView)
            If view Is Nothing Then
                Return
            End If
            GridHelper.ExportGridView(MainGrid, view, CStr(ComboItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub Grid_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Row handles are zero-based and negative for group and special rows, so only data rows
        ' get a number, shown 1-based: handle 0 displays 1.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ExportItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExportItem.ItemClick
        ' ExportItem opens the view's column customization rather than an export.
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        ' CollapseAllItem and ExpandAllItem differ only in the first flag, False or True, passed
        ' to SetColumnsVisibility.
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    Private Sub SelectionModeItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SelectionModeItem.CheckedChanged
        ' A checked item means row selection and an unchecked one means cell selection, replacing
        ' whatever the constructor's CellMode set.
        If SelectionModeItem.Checked Then
            SelectionModeItem.Caption = TranslationModule.Translate("По отдельности")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            SelectionModeItem.Caption = TranslationModule.Translate("Отдельные друг под другом")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form is shown before the rebuild. Finally closes it even if showing it or
            ' rebuilding throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            viewfunction()
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        ' This is the only place ColumnAutoWidth changes, since Load does not call this handler.
        MainGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub FooterVisibleItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterVisibleItem.CheckedChanged
        MainGridView.OptionsView.ShowFooter = FooterVisibleItem.Checked
    End Sub

    Private Sub ShowAllGroupsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowAllGroupsItem.ItemClick
        ' The expand and collapse items act on master rows, which open the detail levels built in
        ' viewfunction.
        GridHelper.SetAllMasterRowsExpanded(MainGridView, True)
    End Sub

    Private Sub HideAllGroupsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles HideAllGroupsItem.ItemClick
        GridHelper.SetAllMasterRowsExpanded(MainGridView, False)
    End Sub
End Class
