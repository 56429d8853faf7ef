' Shows the rows returned by a stored query in a DevExpress grid and lets the user switch grid
' features on and off from bar items. The constructor stores the query, table name and id, sets
' which bar items are visible and the starting selection options, and restores the saved window
' bounds. Load checks a feature permission, binds the grid from the query, brings the view options
' in line with the bar items by calling their CheckedChanged handlers directly, and then applies
' column widths, column fixes and the saved layout. Refresh rebinds from the same query.
' Double-click, Enter, the context menu item and the HTML item all open a lookup for the focused
' row. Window bounds are saved when the form closes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public Class ResultsForm
    ''' <summary>
    ''' Both Load and OnRefresh bind the grid from this query and from nothing else, and it is only
    ''' set in the constructor.
    ''' </summary>
    Private _Query As String
    ''' <summary>
    ''' _tablename is passed to FixColumns and _Id to ApplyColumnWidths, both during Load.
    ''' </summary>
    Private _tablename As String
    Private _Id As String

    ''' <summary>
    ''' Each optional Boolean shows or hides one bar item through GridHelper.BoolToIndex, paired as
    ''' the lines below set them; for example, statusbar controls GroupPanelItem and groupby
    ''' controls MultiSelectEnabledItem.
    ''' </summary>
    Public Sub New(ByVal Query As String, ByVal Title As String, Optional width As Integer = 1024, Optional height As Integer = 728, Optional Id As String = "", Optional tablename As String = "",
                   Optional caption As Boolean = True,
                   Optional frissites As Boolean = True,
                   Optional statusbar As Boolean = True,
                   Optional exel As Boolean = True,
                   Optional filter As Boolean = True,
                   Optional groupby As Boolean = True,
                   Optional HorizontalView As Boolean = True,
                   Optional multiselect As Boolean = True,
                   Optional multiselectmode As Boolean = True)
        InitializeComponent()
        _Query = Query
        Me.Text = Title
        Me._Id = Id
        Me._tablename = tablename
        ViewMenu.Visibility = GridHelper.BoolToIndex(caption)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(frissites)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(statusbar)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(exel)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(filter)
        MultiSelectEnabledItem.Visibility = GridHelper.BoolToIndex(groupby)
        MultiSelectItem.Visibility = GridHelper.BoolToIndex(HorizontalView)
        ' These set only the starting selection, because Load later calls
        ' bciSelectStatus_CheckedChanged and MultiSelectItem_CheckedChanged, which overwrite both
        ' settings from the bar items' Checked states.
        ListView.OptionsSelection.MultiSelect = multiselect
        If multiselectmode Then
            ListView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            ListView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
        ' This runs after InitializeComponent, so the restored bounds are applied after the
        ' designer's size.
        FormLauncher.RestoreFormBounds(Me, width, height)
    End Sub
    Private Sub ResultsForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub ResultsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dtdt As DateTime = Now
        Try
            ' When the feature with id 69 is not allowed, the splash form is closed, an error box
            ' is shown and Close is called.
            If MainMenuHelper.IsFeatureAllowed(69, "" & $"Nincs jogosultsága megnyitni az űrlapot[69]! {vbNewLine}Az admin tudna segíteni!") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Nincs Jogosultsága ") & 69 & " azonosító jogosultsághoz" & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Információ"), buttons:=Windows.Forms.MessageBoxButtons.OK, icon:=Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
            End If
            GridHelper.AddDefaultComboItems(ComboEditItem.Edit)
            ComboEditItem.EditValue = TranslationModule.Translate("Szótár kategória")
            ' Binding comes before the column width, column fix and layout calls, so those calls
            ' see the columns the query produced.
            DataAccess2.BindGridFromCode(Grid, _Query)
            ListView.OptionsFind.HighlightFindResults = True
            ' Setting Checked and then calling each handler directly makes every view option match
            ' its bar item, whether or not setting Checked raised CheckedChanged.
            FindPanelItem.Checked = True
            AutoFilterRowItem.Checked = True
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            bciShowGroupPanel_CheckedChanged(Nothing, Nothing)
            bchAutoFilterRow_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            bciSelectStatus_CheckedChanged(Nothing, Nothing)
            ' The order is stored widths for _Id, then column fixes for _tablename, then the saved
            ' layout, so the layout is applied last.
            GridHelper.ApplyColumnWidths(Grid, ListView, Me, _Id, False, False)
            Call GridHelper.FixColumns(Grid, ListView, _tablename)
            Call GridHelper.LoadGridLayoutForForm(Me, ListView)
        Catch ex As Exception
            ' A failure in any step above is shown as a timed alert instead of being thrown on, so
            ' the form still opens.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation and the load-time display sit in Finally, so captions are translated and
            ' the elapsed seconds since dtdt, rounded to three decimals, show on the host form's
            ' lstTime caption even when loading fails.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
            Dim freq As TimeSpan = Now.Subtract(dtdt)
            My.Forms.AppHost.lstTime.Caption = Math.Round(freq.TotalSeconds, 3).ToString
        End Try
    End Sub


    ''' <summary>
    ''' AlwaysVisible is switched together with AllowFindPanel, so the find panel stays shown while
    ''' the item is checked and is fully disabled when it is not.
    ''' </summary>
    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            ListView.OptionsFind.AllowFindPanel = True
            ListView.OptionsFind.AlwaysVisible = True
            ListView.ShowFindPanel()
        Else
            ListView.OptionsFind.AllowFindPanel = False
            ListView.OptionsFind.AlwaysVisible = False
            ListView.HideFindPanel()
        End If
    End Sub
    Private Sub bciShowGroupPanel_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        ListView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub bchAutoFilterRow_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        ListView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        ListView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Bound to FindByTextItem's click, it exports the main view only when that view is a GridView,
    ''' and passes the ComboEditItem value that Load set to a translated category.
    ''' </summary>
    Private Sub ExportGrid(sender As Object, e As ItemClickEventArgs) Handles FindByTextItem.ItemClick
        Try
            Dim gv0 As GridView = TryCast(Grid.MainView, GridView)
            If gv0 Is Nothing Then Return
            ' Export errors are shown to the user as a timed alert.
            GridHelper.ExportGridView(Grid, gv0, ComboEditItem.EditValue, False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ListView_CustomDrawRowIndicator(sender As Object,
    e As RowIndicatorCustomDrawEventArgs) Handles ListView.CustomDrawRowIndicator

        Dim view As GridView = CType(sender, GridView)

        ' Group rows and other special rows have negative handles and keep their default indicator
        ' text, so only data rows are numbered.
        If (e.Info.IsRowIndicator And e.RowHandle >= 0) Then
            ' Add 1 so the row numbered start with 1
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
    Private Sub bbiGridCustomization_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CustomizationItem.ItemClick
        GridHelper.SetCustomizationVisible(ListView, True)

    End Sub
    Private Sub bciShowFilter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns(1) is the second column; a single-column result set uses the first column.
        ListView.ShowFilterEditor(If(ListView.Columns.Count > 1, ListView.Columns(1), ListView.Columns(0)))
    End Sub
    ''' <summary>
    ''' HideAllColumns and ShowAllColumns differ only in the first flag passed to
    ''' SetColumnsVisibility.
    ''' </summary>
    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles CollapseItem.ItemClick
        GridHelper.SetColumnsVisibility(ListView, False, False, False)
    End Sub
    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles ExpandItem.ItemClick
        GridHelper.SetColumnsVisibility(ListView, True, False, False)
    End Sub
    ''' <summary>
    ''' Checked selects whole rows and unchecked selects single cells; the caption is translated
    ''' again on each change to match the state.
    ''' </summary>
    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        If MultiSelectItem.Checked Then
            MultiSelectItem.Caption = TranslationModule.Translate("PCode Bontás")
            ListView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectItem.Caption = TranslationModule.Translate("PCode összevonás")
            ListView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub bciSelectStatus_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectEnabledItem.CheckedChanged
        ListView.OptionsSelection.MultiSelect = MultiSelectEnabledItem.Checked

    End Sub
    Public Sub OnRefresh(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The focused handle is saved before rebinding and restored after it, so focus returns
            ' to the same row position, which may now hold a different record if the reloaded data
            ' changed.
            Dim ff As Int32 = ListView.FocusedRowHandle
            DataAccess2.BindGridFromCode(Grid, _Query)
            ListView.FocusedRowHandle = ff
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This runs on success and on failure, so the wait form is always closed. Errors
            ' during the reload are shown as a timed alert.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Column auto width and the footer simply follow their items; Load does not call either
    ''' handler, so they take effect only when the user toggles them.
    ''' </summary>
    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        ListView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked

    End Sub

    ''' <summary>
    ''' This is the shared open action: ContextMenuItem, HtmlItem and Enter in ListView_KeyDown call
    ''' it with Nothing arguments, which it ignores. It reads the focused row's Jog_Azon column, so
    ''' the query has to return that column with a value CInt can convert. When no data row is
    ''' focused, it does nothing.
    ''' </summary>
    Private Sub ListView_DoubleClick(sender As Object, e As EventArgs) Handles ListView.DoubleClick
        Dim myRow As DataRow = ListView.GetDataRow(ListView.FocusedRowHandle)
        If myRow Is Nothing Then Return
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(myRow("Jog_Azon")), Grid, String.Empty, Nothing, False, Nothing, ListView, Nothing, Nothing)
    End Sub
    Private Sub bciShowFooter_CheckChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        ListView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub
    Private Sub ContextMenuItem_Click(sender As Object, e As EventArgs) Handles ContextMenuItem.Click
        ListView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Only Enter is handled here, and errors raised while opening the lookup from this path are
    ''' shown as a timed alert.
    ''' </summary>
    Private Sub ListView_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ListView_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs)
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub

    Private Sub btnAJAX_ItemClick_2(sender As Object, e As ItemClickEventArgs) Handles HtmlItem.ItemClick
        ListView_DoubleClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Shown fires after Load, so ToggleFindPanel acts on the find panel state that Load already
    ''' set.
    ''' </summary>
    Private Sub ResultsForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        GridHelper.ToggleFindPanel(ListView)
    End Sub


    ''' <summary>
    ''' The layout form is opened on this form's ListView as an owned form, so it stays in front of
    ''' this form and is minimized and closed together with it.
    ''' </summary>
    Private Sub btnHoriontalView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailItem.ItemClick
        Dim mater As New GridLayoutForm(Me, ListView)
        AddOwnedForm(mater)
        mater.Show()
    End Sub

End Class
