' Shows read-only tabular data in a DevExpress grid inside a form with a bar of toggles and
' commands. The constructor stores the data source inputs and sets which bar items are visible and
' what their initial checked states are. Load then binds the grid, preferring a passed DataSet,
' then a DataTable, then the stored query, and applies column captions, removals, widths and
' footer summaries. Load also replays each toggle handler so the view options match the bar. Load
' registers the instance with ServiceRegistry and FormClosed clears it, so the registry entry
' exists only while the form is open.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DataGridForm17
    ''' <summary>
    ''' Query text passed to DataAccess2.BindGridFromCode, both on load when no DataSet or DataTable
    ''' was given and on every refresh.
    ''' </summary>
    Private strsqlQuery As String
    Private strIDNotSelected As String
    Private strFormatNotSelected As String
    Private dataset1 As DataSet
    Private datatable1 As DataTable

    ''' <summary>
    ''' The constructor replaces these four initializers with its optional arguments, which default
    ''' to Nothing, so each list can be Nothing at Load, where it is checked before use.
    ''' </summary>
    Private _listSummaryColumn As List(Of String) = New List(Of String)
    Private _indexSummaryColumn As List(Of String) = New List(Of String)
    Private _listColumnGroup As List(Of String) = New List(Of String)
    Private _listOnlyView As List(Of String) = New List(Of String)

    Sub New(ByVal nid As String, ByVal ncaption As String, Optional ByVal mWidth As Integer = 1024, Optional ByVal mHeight As Integer = 728, Optional ByVal nIDNotSelected As String = "", Optional ByVal nFormatNotSelected As String = "", Optional ByVal nDockedViewCaption As Boolean = True, Optional ByVal nDockedViewIndicator As Boolean = True, Optional ByVal nDockedViewGroupPanel As Boolean = True, Optional ByVal nDockedViewAutoFilter As Boolean = True, Optional ByVal nDockedViewAutoFind As Boolean = True, Optional ByVal nDockedViewAutoWidth As Boolean = True, Optional ByVal nDockedViewFixColumn As Boolean = True, Optional ByVal nDockedViewMultiSelect As Boolean = True, Optional ByVal nDockedViewMultiSelectMode As Boolean = True, Optional ByVal nDockedViewAutoGroup As Boolean = True, Optional ByVal nListSummaryColumn As List(Of String) = Nothing, Optional ByVal nIndexSummaryColumn As List(Of String) = Nothing, Optional ByVal nListColumnGroup As List(Of String) = Nothing, Optional ByVal nDataset As DataSet = Nothing, Optional ByVal nDatatable As DataTable = Nothing, Optional ByVal nListOnlyView As List(Of String) = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        strsqlQuery = nid
        Me.Text = ncaption
        strIDNotSelected = nIDNotSelected
        dataset1 = nDataset
        datatable1 = nDatatable

        strFormatNotSelected = nFormatNotSelected
        _listSummaryColumn = nListSummaryColumn
        _indexSummaryColumn = nIndexSummaryColumn
        _listColumnGroup = nListColumnGroup
        _listOnlyView = nListOnlyView

        ' Each visibility comes from a Boolean converted by GridHelper.BoolToIndex and cast to
        ' BarItemVisibility; the pairing is fixed by position, for example nDockedViewIndicator
        ' controls FindPanelItem and nDockedViewAutoWidth controls MultiSelectToggleItem.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(nDockedViewCaption), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(nDockedViewIndicator), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(nDockedViewGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(nDockedViewAutoFilter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(nDockedViewAutoFind), BarItemVisibility)
        MultiSelectToggleItem.Visibility = CType(GridHelper.BoolToIndex(nDockedViewAutoWidth), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(nDockedViewFixColumn), BarItemVisibility)
        ' Load later calls MultiSelectModeItem_CheckedChanged and
        ' MultiSelectToggleItem_CheckedChanged, which set both selection options again from those
        ' items' checked states, so these values last only until the form loads.
        MainView.OptionsSelection.MultiSelect = nDockedViewMultiSelect
        If (nDockedViewMultiSelectMode = True) Then
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' Only the checked state is set here; ShowFooter follows it when Load calls
        ' FooterItem_CheckedChanged.
        FooterItem.Checked = nDockedViewAutoGroup

        ' CShort throws OverflowException for a width or height above 32767, so sizes must fit in
        ' a Short.
        FormLauncher.RestoreFormBounds(Me, CShort(mWidth), CShort(mHeight))
    End Sub

    ''' <summary>
    ''' Saves the bounds used by the next RestoreFormBounds and clears the registry entry that Load
    ''' set.
    ''' </summary>
    Private Sub DataGridForm17_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetDataGridForm17(Nothing)
    End Sub

    Private Sub DataGridForm17_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetDataGridForm17(Me)
            GridHelper.AddDefaultComboItems(CType(Me.SearchEditItem.Edit, RepositoryItemComboBox))
            SearchEditItem.EditValue = TranslationModule.Translate("System Default")

            ' Source priority: a DataSet wins over a DataTable, and the query runs only when both
            ' are Nothing.
            If dataset1 Is Nothing Then
                If datatable1 Is Nothing Then
                    DataAccess2.BindGridFromCode(Me.GridControl, strsqlQuery)
                Else
                    Me.GridControl.DataSource = datatable1
                End If
            Else
                Me.GridControl.DataSource = dataset1
            End If

            MainView.OptionsPrint.RtfPageHeader = Me.Text
            ' The timestamp is fixed when the form loads, so a later print shows the load time
            ' rather than the print time.
            MainView.OptionsPrint.RtfPageFooter = "Print Date : " & Format(Now, "dd-MMM-yyyy HH:mm:ss")

            If (_listSummaryColumn IsNot Nothing) Then
                ' _indexSummaryColumn is passed alongside the caption list without its own Nothing
                ' check.
                GridHelper.SetGridColumnCaptions(MainView, _listSummaryColumn, _indexSummaryColumn)
            End If
            If (_listColumnGroup IsNot Nothing) Then
                GridHelper.RemoveGridColumns(MainView, _listColumnGroup)
            End If

            Me.MainView.OptionsBehavior.Editable = False
            MainView.OptionsFind.HighlightFindResults = True

            ' The handlers ignore sender and e, so passing Nothing replays each one to copy the
            ' bar items' checked states into MainView once the data is bound.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectToggleItem_CheckedChanged(Nothing, Nothing)
            FooterItem_CheckedChanged(Nothing, Nothing)

            ' An empty ID fits every column to its content; any other ID is handed to
            ' GridHelper.ApplyColumnWidths instead.
            If (strIDNotSelected.Length = 0) Then
                MainView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(Me.GridControl, Me.MainView, Me, strIDNotSelected, False, False)
            End If

            GridHelper.FixColumns(Me.GridControl, Me.MainView, strFormatNotSelected)

            If (_listOnlyView IsNot Nothing) Then
                Dim i As Integer
                ' One footer summary is added per listed column name, in list order.
                For i = 0 To _listOnlyView.Count - 1
                    GridHelper.AddFooterSummary(Me.MainView, _listOnlyView(i), String.Empty, 2)
                Next
            End If
        Catch ex As Exception
            ' Any failure above skips the remaining setup steps and is shown to the user as a
            ' timed alert instead of being rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs even after a failure, so the form's captions are translated whether or not
            ' binding succeeded.
            TranslationModule.TranslateForm(Me, Me.ItemManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AlwaysVisible is switched together with AllowFindPanel, so the find panel stays shown
        ' while checked and the user cannot open it while unchecked.
        If FindPanelItem.Checked = True Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.MainView.ShowPrintPreview()
        ' Writes a log entry naming the grid's parent control text after the preview has been
        ' shown.
        MainMenuHelper.WriteLog(10, "Membuka Printing Document Pada : " & Me.GridControl.Parent.Text)
    End Sub

    Private Sub ApplyFilterItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ApplyFilterItem.ItemClick
        Try
            ' Export needs a GridView; any other main view type returns without exporting, and
            ' export errors are ignored. The search box value is passed as the export's string
            ' argument.
            Dim gridview1 As GridView = TryCast(Me.GridControl.MainView, GridView)
            If gridview1 Is Nothing Then Return
            GridHelper.ExportGridView(Me.GridControl, gridview1, CStr(Me.SearchEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub MainView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainView.CustomDrawRowIndicator
        ' Row handles start at 0, so the first data row shows 1; negative handles, which the grid
        ' uses for rows such as group rows, keep their default indicator text.
        If e.Info.IsRowIndicator Then
            If e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
            End If
        End If
    End Sub

    Private Sub ApplySelectionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplySelectionItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.MainView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens the editor on the second column, or on none when the grid has fewer than two
        ' columns.
        GridHelper.ShowFilterEditorOnSecondColumn(MainView)
    End Sub

    Private Sub CollapseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseItem.ItemClick
        ' Passes False as the first flag to hide columns; ExpandItem passes True with the same
        ' remaining flags.
        GridHelper.SetColumnsVisibility(Me.MainView, False, False, False)
    End Sub

    Private Sub ExpandItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' The caption is translated from a fixed key on each change, so it follows the current
        ' mode: RowSelect when checked, CellSelect when not.
        If (MultiSelectModeItem.Checked) Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("AutoGroup")
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("One Grup")
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectToggleItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectToggleItem.CheckedChanged
        MainView.OptionsSelection.MultiSelect = MultiSelectToggleItem.Checked
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so it does not stay open when binding throws,
            ' and any such exception is ignored. Refresh always rebinds from strsqlQuery, even for
            ' a form first filled from a DataSet or DataTable.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(Me.GridControl, strsqlQuery)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        MainView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        MainView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub

    Private Sub DataGridForm17_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' F10 opens the same preview as HelpItem.
            If e.KeyCode = (Keys.F10) Then
                ReportHelper.ShowControlPreview(Me, Me.Text)
            End If

        Catch
        End Try

    End Sub

    Private Sub HelpItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles HelpItem.ItemClick
        ReportHelper.ShowControlPreview(Me, Me.Text)
    End Sub

    Private Sub MainView_CustomDrawFooter(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs) Handles MainView.CustomDrawFooter
        Try
            Using centerFormat As New StringFormat()
                centerFormat.Alignment = StringAlignment.Near
                centerFormat.LineAlignment = StringAlignment.Center
                ' Rectangle is a structure, so bounds is a copy and the 10-pixel shift moves only
                ' the title text, not the footer itself.
                Dim bounds As Rectangle = e.Bounds
                bounds.X += 10  ' Some padding
                ' The default footer is drawn first, and the form title is then drawn over it near
                ' the left edge, vertically centred. Setting Handled stops the grid from painting
                ' the footer again.
                e.DefaultDraw()
                e.Cache.DrawString(Me.Text, e.Appearance.GetFont(), e.Appearance.GetForeBrush(e.Cache), bounds, centerFormat)
                e.[Handled] = True
            End Using

        Catch
        End Try


    End Sub
End Class
