' A read-only grid viewer that runs the given SQL text through DataAccess2, binds the result to
' DataGrid and lets the user reshape the view from bar items. The constructor stores the query and
' two keys, sets bar item visibility and selection options and restores the window size. Load then
' checks feature 229, binds the data and replays the bar items' checked states onto MainGridView
' before adding footer summaries, stored column widths and fixed columns. Refresh reruns the same
' stored query, and double-click or the context menu opens a detail or a window for the focused
' row according to its IsShow value.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridViewerForm5

#Region "PUBLIC VARIABLES"


    ''' <summary>
    ''' formWidth and formHeight go through CShort, so a value above 32767 throws an
    ''' OverflowException in the constructor. id later keys the stored column widths and idx the
    ''' fixed columns, both applied in Load.
    ''' </summary>
    Public Sub New(sqlText As String, ByVal caption As String, Optional formWidth As Integer = 1024, Optional formHeight As Integer = 728, Optional id As String = "", Optional idx As String = "", Optional showViewMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showRowSelect As Boolean = True, Optional showMultiSelect As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelectMode As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        _sqltext = sqlText
        Me.Text = caption
        _id = id
        _idx = idx

        ' Each show flag becomes the item's BarItemVisibility through GridHelper.BoolToIndex; the
        ' item's Checked state is not touched here.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        RowSelectItem.Visibility = CType(GridHelper.BoolToIndex(showRowSelect), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)

        ' These selection settings hold only until Load, where MultiSelectItem_CheckedChanged and
        ' RowSelectItem_CheckedChanged set MultiSelectMode and MultiSelect again from those items'
        ' Checked states.
        MainGridView.OptionsSelection.MultiSelect = multiSelect
        If rowSelectMode = True Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))


    End Sub

#End Region

    Private _sqltext As String
    Private _id As String
    Private _idx As String
    Private _selectedView As BaseView
    Private _selectedColumn As GridColumn

#Region "FORM EVENTS"

    Private Sub frmMusteriUM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the constructor.
        FormLauncher.SaveFormBounds(Me)
    End Sub


    Private Sub frmProject_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' When feature 229 is not allowed, the wait form is closed before the error box
            ' appears, the message carries the code 229 and AppHelper.AppInfo, and the form is
            ' asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(229, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("msgsmpl") & 229 & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("msgser"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("mUstrK")

            ' Binding must come before the column steps below, because MainGridView.Columns is
            ' filled from the query result; Editable False keeps the grid view-only.
            DataAccess2.BindGridFromCode(DataGrid, _sqltext)
            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True
            ' The handlers are called with Nothing arguments because they read only the bar items'
            ' Checked properties, so this pushes the designer's initial states onto the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            RowSelectItem_CheckedChanged(Nothing, Nothing)

            ' Ten footer summaries are added, each for a column named by a CallerVerifier string,
            ' all with the same empty text and trailing argument.
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144682288), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144682355), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144806505), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1143361819), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144099913), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144212019), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144099987), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1143534217), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1143534252), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144357670), String.Empty, 2)
            ' Columns(name) returns Nothing when the query has no such field, and the resulting
            ' exception stops the remaining setup and is reported by the timed alert.
            MainGridView.Columns("BarOkKod").OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns("IsShow").OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns("SBarOkKod").OptionsColumn.ShowInCustomizationForm = False
            GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, _id, False, False)
            GridHelper.FixColumns(DataGrid, MainGridView, _idx)

        Catch ex As Exception
            ' A failure in any step above is shown for 10000 milliseconds, ten seconds, in a timed
            ' alert instead of leaving Load as an exception.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Translation runs in Finally, so captions are translated even when loading failed
            ' partway.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Setting AllowFindPanel together with the show or hide call keeps the panel open when
        ' checked and keeps the user from opening it when unchecked.
        If FindPanelItem.Checked = True Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    Private Sub ExportItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            ' The combo's current value is passed as the export choice; with no GridView as main
            ' view, or on any error, nothing is exported and no message appears.
            Dim view As GridView = TryCast(DataGrid.MainView, GridView)
            If view Is Nothing Then
                Exit Sub
            End If

            GridHelper.ExportGridView(DataGrid, view, CStr(ComboEditItem.EditValue), False, True)


        Catch ex As Exception

        End Try
    End Sub
    Private Sub MainGridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Row handles are zero-based, so handle 0 shows as 1 and handle 41 as 42; negative
        ' handles, such as group rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub ViewActionItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewActionItem.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub barbtnColumnFilter_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' The editor opens on the second column, or on none when the grid has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub
    ''' <summary>
    ''' Hides every column through the helper; ShowAllColumns below differs only in its first flag.
    ''' </summary>
    Private Sub HideAllColumns(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub
    Private Sub ShowAllColumns(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    ''' <summary>
    ''' This item switches MultiSelectMode between row and cell selection, and in each state its
    ''' caption is the translation of a fixed key.
    ''' </summary>
    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged

        If MultiSelectItem.Checked = True Then
            MultiSelectItem.Caption = TranslationModule.Translate("Otomatik Filtre")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectItem.Caption = TranslationModule.Translate("")
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub
    ''' <summary>
    ''' This item controls whether more than one row or cell can be selected at once; the selection
    ''' unit itself is set by MultiSelectItem.
    ''' </summary>
    Private Sub RowSelectItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RowSelectItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = RowSelectItem.Checked
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it goes away even when the query fails; a
            ' failure gives no message.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, _sqltext)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
        Try
            ' The first six characters of IsShow choose the action: one value opens a grid detail
            ' and the other a grid window, each for the focused row's BarOkKod as an Integer. A
            ' value shorter than six characters, no focused data row or a non-numeric code throws,
            ' and the handler ends without a message; any other value does nothing.
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
            If row("IsShow").ToString().Substring(0, 6) = CallerVerifier.GetString2(-1143534325) Then
                FormLauncher.OpenGridDetail(Me, CInt(row("BarOkKod")), DataGrid, String.Empty, Nothing, False, MainGridView, False, False, True)
            ElseIf row("IsShow").ToString().Substring(0, 6) = CallerVerifier.GetString2(-1143534330) Then
                FormLauncher.OpenGridWindow(Me, CInt(row("BarOkKod")), DataGrid, String.Empty, Nothing, False, MainGridView)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FooterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterItem.CheckedChanged
        MainGridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub frmProject_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            ' F9 shows the same code 229 as the feature check, as an information box without
            ' AppInfo.
            XtraMessageBox.Show(TranslationModule.Translate("msgsmpl") & 229, TranslationModule.Translate("msgser"), MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    Private Sub ContextMenuItem_Click(sender As Object, e As EventArgs) Handles ContextMenuItem.Click
        ' The context menu reuses the double-click logic; that handler ignores its arguments, so
        ' Nothing is enough.
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

#End Region

End Class
