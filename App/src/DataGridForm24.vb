' Shows the rows of a SQL query in a DevExpress grid, with bar items that switch the find panel,
' group panel, auto filter row, footer, column auto width and selection modes on and off. The
' constructor stores the query and two layout keys and sets the visibility and checked state of
' those items. Load then checks feature 225, registers the form with ServiceRegistry, binds the
' grid and calls each CheckedChanged handler directly so the grid options match the items.
' RefreshFilter rebinds the grid without losing the user's search, filter or focused row. The
' detail and delete actions both work from the focused row's ID column, and FormClosed saves the
' bounds and clears the registration.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm24

    ''' <summary>
    ''' Query text, bound once in Load and again on every RefreshFilter.
    ''' </summary>
    Private strSQL As String
    ''' <summary>
    ''' Key passed to ApplyColumnWidths when the columns are sized on load.
    ''' </summary>
    Private frmMainKey As String
    ''' <summary>
    ''' Passed to FixColumns on load; it is not used anywhere else in this form.
    ''' </summary>
    Private PencereModulAdi As String

    ''' <summary>
    ''' Each Show flag sets the Visibility of one bar item through BoolToIndex, paired as on the
    ''' following lines, so a flag's name and its item's name do not always match.
    ''' </summary>
    Public Sub New(ByVal SQL As String, ByVal Text As String, Optional ByVal en As Integer = 1024, Optional ByVal boy As Integer = 728, Optional ByVal Identifier As String = "", Optional ByVal OpenDetayAfterLoad As String = "", Optional ByVal ShowAutofit As Boolean = True, Optional ByVal ShowRibbon As Boolean = True, Optional ByVal ShowMenuPanel As Boolean = True, Optional ByVal ShowStatusBar As Boolean = True, Optional ByVal ShowSecondaryPanel As Boolean = True, Optional ByVal ShowAdd As Boolean = True, Optional ByVal ShowDetails As Boolean = True, Optional ByVal MultiSelect As Boolean = True, Optional ByVal CheckBoxSelect As Boolean = True)
        InitializeComponent()
        strSQL = SQL
        Me.Text = Text
        frmMainKey = Identifier
        PencereModulAdi = OpenDetayAfterLoad

        ViewMenuItem.Visibility = GridHelper.BoolToIndex(ShowAutofit)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(ShowRibbon)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(ShowMenuPanel)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(ShowStatusBar)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(ShowSecondaryPanel)
        MultiSelectItem.Visibility = GridHelper.BoolToIndex(ShowAdd)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(ShowDetails)
        ' Load reapplies both from these two items, so they are set from the arguments first.
        MultiSelectItem.Checked = MultiSelect
        MultiSelectModeItem.Checked = CheckBoxSelect
        ' The grid options are also set directly, not only through the items, so the view already
        ' has the requested mode before Load runs the handlers; for example, CheckBoxSelect False
        ' gives CellSelect here.
        GridView.OptionsSelection.MultiSelect = MultiSelect
        If CheckBoxSelect Then
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
        ' en and boy are narrowed with CShort, so values outside the Short range throw
        ' OverflowException in the constructor.
        FormLauncher.RestoreFormBounds(Me, CShort(en), CShort(boy))
    End Sub
    ''' <summary>
    ''' Saves the bounds and clears the instance held by ServiceRegistry, which Load set.
    ''' </summary>
    Private Sub Kapat(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetDataGridForm24(Nothing)
    End Sub
    ''' <summary>
    ''' The order matters: the grid is bound before the summary, column widths, fixed columns and
    ''' saved layout are applied, because those steps act on the columns that binding creates.
    ''' </summary>
    Private Sub Genel(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(225, "LC_Bayi_ModulBilgisi") Then
                SplashScreenManager.CloseForm(False)
                ' The message is the translated text followed by the feature number and
                ' AppHelper.AppInfo; the splash form is closed first so the message box is not
                ' hidden behind it.
                XtraMessageBox.Show(TranslationModule.Translate("Module_Yetkisi") & CStr(225) & ". " & AppHelper.AppInfo, TranslationModule.Translate("UyariMesaji"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ServiceRegistry.SetDataGridForm24(Me)
            GridHelper.AddDefaultComboItems(CType(SearchEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            SearchEditItem.EditValue = TranslationModule.Translate("")
            DataAccess2.BindGridFromCode(Grid, strSQL)
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True
            ' Find panel and auto filter row are forced on, while the group panel follows whatever
            ' GroupPanelItem state it already has.
            FindPanelItem.Checked = True
            AutoFilterRowItem.Checked = True
            ' CheckedChanged fires only when the value changes, so each handler is called directly
            ' to push the current item state into the grid.
            ShowHideFind(Nothing, Nothing)
            ShowHideGroupPanel(Nothing, Nothing)
            ShowHideAutoFilter(Nothing, Nothing)
            ' These two calls take their state from the check items, which the constructor sets
            ' from the MultiSelect and CheckBoxSelect arguments.
            ShowHideMultiSelect(Nothing, Nothing)
            ToggleMultiSelect(Nothing, Nothing)
            ' Adds a footer summary on the DosyaAdi column.
            GridHelper.AddFooterSummary(GridView, "DosyaAdi", String.Empty, 2)
            GridHelper.ApplyColumnWidths(Grid, GridView, Me, frmMainKey, False, False)
            GridHelper.FixColumns(Grid, GridView, PencereModulAdi)
            ' The saved layout is loaded last, so it overrides the widths and fixed columns set on
            ' the two lines above.
            GridHelper.LoadGridLayoutForForm(Me, GridView)
        Catch ex As Exception
            ' Any failure above is shown as an alert for 10000 ms, and the Finally block still
            ' translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    Private Sub ShowHideFind(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are switched together with the panel itself, so
        ' unchecking the item hides the panel and keeps it from staying pinned open.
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
    Private Sub ShowHideGroupPanel(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub ShowHideAutoFilter(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Exports the grid, passing SearchEditItem's current value as the export argument; nothing
    ''' happens when the main view is not a GridView.
    ''' </summary>
    Private Sub LocateRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LocateRowItem.ItemClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            GridHelper.ExportGridView(Grid, view, CStr(SearchEditItem.EditValue), False, True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OnRowIndicatorCustomDraw(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Numbers the row indicators from 1: handle 0 shows "1" and handle 4 shows "5". Negative
        ' handles, such as group rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub ShowHideCustomization(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub
    Private Sub ApplyFilterEditor(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub
    ''' <summary>
    ''' Hides every column; ShowAllColumns below makes the same call with True.
    ''' </summary>
    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub
    Private Sub ShowHideMultiSelect(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' The caption swaps between two translated texts to match the state: checked gives
        ' RowSelect and unchecked gives CellSelect.
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Filtreleri_Gizle")
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Filtreleri_Goster")
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub ToggleMultiSelect(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub
    ''' <summary>
    ''' Rebinding and reloading the layout reset the find text, filter and focus, so they are
    ''' captured first and written back afterwards.
    ''' </summary>
    Public Sub RefreshFilter(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim search As String = GridView.FindFilterText
            Dim activeFilterCriteria1 As DevExpress.Data.Filtering.CriteriaOperator = GridView.ActiveFilterCriteria
            Dim activeFilterString1 As String = GridView.ActiveFilterString
            Dim row As Integer = GridView.FocusedRowHandle
            DataAccess2.BindGridFromCode(Grid, strSQL)
            GridHelper.LoadGridLayoutForForm(Me, GridView)
            GridView.FindFilterText = search
            ' Clearing the find filter before applying the saved text forces the view to run the
            ' search again on the new data.
            GridView.ApplyFindFilter(Nothing)
            GridView.ApplyFindFilter(search)
            GridView.ActiveFilterCriteria = activeFilterCriteria1
            GridView.ActiveFilterString = activeFilterString1
            ' Fills the auto filter row cells from the restored filter so they show the active
            ' conditions.
            GridView.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by row handle, not by record. If rows were added or removed,
            ' handle 3 can now point at a different record.
            GridView.FocusedRowHandle = row
        Catch
        Finally
            ' The wait form shown at the start is closed whether or not the refresh succeeded.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ShowHideColumnAutoWidth(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub
    ''' <summary>
    ''' Opens the popup for the focused row's ID. It is shared by the double click, the context
    ''' detail item and DetailItem, and errors such as having no focused row are caught here.
    ''' </summary>
    Private Sub CustomerDetails(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            Dim drSelected As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            FormLauncher.OpenGridPopup(Me, CInt(drSelected("ID")), Grid, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ShowHideFooter(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        GridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub
    Private Sub ContextSearchItem_Click(sender As Object, e As EventArgs) Handles ContextSearchItem.Click
        FormLauncher.OpenLookUpPopup(Me, Nothing, Nothing)
    End Sub
    Private Sub ContextDetailItem_Click(sender As Object, e As EventArgs) Handles ContextDetailItem.Click
        CustomerDetails(Nothing, Nothing)
    End Sub
    Private Sub DeleteRecord(sender As Object, e As EventArgs) Handles ContextDeleteItem.Click
        Try
            ' Only Yes goes on; No is the default button and Cancel also ends the handler.
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Dim drSelected As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
                Dim scripts As New List(Of String)
                ' Builds a one-item script list that embeds the focused row's ID, converted with
                ' CInt.
                scripts.Add("" & CInt(drSelected("ID")) & "")
                ' The grid is refreshed only when running the scripts reports True.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshFilter(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub DetailItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailItem.ItemClick
        CustomerDetails(Nothing, Nothing)
    End Sub
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        DeleteRecord(Nothing, Nothing)
    End Sub
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick
        FormLauncher.OpenLookUpBrowser(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Runs after Load has finished, so ToggleFindPanel acts on the find panel state that Load set
    ''' up.
    ''' </summary>
    Private Sub DefaultGridView(sender As Object, e As EventArgs) Handles MyBase.Shown
        GridHelper.ToggleFindPanel(GridView)
    End Sub
    Private Sub ChildFormItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ChildFormItem.ItemClick
        Dim frm As New GridLayoutForm(Me, GridView)
        ' Making GridLayoutForm an owned form keeps it above this form and closes it when this
        ' form closes.
        AddOwnedForm(frm)
        frm.Show()
    End Sub
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F9 shows the feature number message without the AppInfo part.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Module_Yetkisi") & CStr(225), TranslationModule.Translate("UyariMesaji"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
