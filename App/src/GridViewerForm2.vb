' Shows the rows returned by a query string in a read-only DevExpress grid, with a toolbar that
' toggles the find panel, group panel, auto-filter row, footer, column auto-width and selection
' modes. The constructor stores the query and the layout keys, sets which toolbar items are
' visible and sets the starting selection options. The Load handler then checks a feature
' permission, binds the grid and applies summaries, widths, fixed columns, the saved layout and
' the phone column colours. Load also calls the CheckedChanged handlers once, with Nothing
' arguments, so the grid matches the toolbar's checked state; after that, the handlers run on user
' toggles. Double-click, Enter, the toolbar action and the context Open item all share one routine
' that opens a form for the focused row's id_entreprise, chosen by its etat value, and RefreshView
' rebinds the same query while keeping the find text, filters and focused row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Public Class GridViewerForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Text passed to DataAccess2.BindGridFromCode on Load and again on every refresh, so both
    ''' bindings use the same source.
    ''' </summary>
    Private Query As String

    ''' <summary>
    ''' Key handed to GridHelper.ApplyColumnWidths on Load; it is empty when the caller gives no
    ''' Condition.
    ''' </summary>
    Private CoditionKey As String
    ''' <summary>
    ''' Column name handed to GridHelper.FixColumns on Load; it is empty when the caller gives no
    ''' col.
    ''' </summary>
    Private ColumnChamp As String
    ''' <summary>
    ''' One memo editor with a vertical scrollbar, shared by the grid and assigned to the
    ''' Observation column so long text scrolls inside its cell.
    ''' </summary>
    Private colBrush As New RepositoryItemMemoEdit With {.ScrollBars = System.Windows.Forms.ScrollBars.Vertical}

    ''' <summary>
    ''' Every Boot_ flag defaults to True, so a caller passing only the query and title gets every
    ''' listed toolbar item visible. CShort on width and height throws an OverflowException above
    ''' 32767.
    ''' </summary>
    Public Sub New(ByVal Query As String, ByVal titleName As String, Optional ByVal width As Int32 = 1024, Optional ByVal height As Int32 = 728, Optional Condition As String = "", Optional col As String = "",
                   Optional Boot_Tools As Boolean = True, Optional Boot_Find As Boolean = True, Optional Boot_ShowHideRowPanel As Boolean = True, Optional Boot_ShowHideAuto As Boolean = True, Optional Boot_FilterEditor As Boolean = True,
                   Optional Boot_MultiSelectItem As Boolean = True, Optional Boot_MultiSelectMode As Boolean = True, Optional Boot_IsMulti As Boolean = True, Optional Boot_Multiselect As Boolean = True)
        InitializeComponent()

        Me.Query = Query
        Text = titleName

        CoditionKey = Condition
        ColumnChamp = col

        ' Each item's visibility is its flag converted by GridHelper.BoolToIndex, then cast to
        ' BarItemVisibility.
        ToolsMenu.Visibility = CType(GridHelper.BoolToIndex(Boot_Tools), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(Boot_Find), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(Boot_ShowHideRowPanel), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(Boot_ShowHideAuto), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(Boot_FilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(Boot_MultiSelectItem), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(Boot_MultiSelectMode), BarItemVisibility)

        ' IIf returns Object, hence the CType; the result equals Boot_IsMulti. Load later calls
        ' MultiSelectItem_CheckedChanged and MultiSelectModeItem_CheckedChanged, which overwrite
        ' both options from the toolbar items' Checked state.
        GridView.OptionsSelection.MultiSelect = CType(IIf(Boot_IsMulti = True, True, False), Boolean)
        GridView.OptionsSelection.MultiSelectMode = CType(IIf(Boot_Multiselect = True, GridMultiSelectMode.RowSelect, GridMultiSelectMode.CellSelect), GridMultiSelectMode)

        ' The saved bounds are written back by frm_Fermeture when the form closes.
        FormLauncher.RestoreFormBounds(Me, CShort(width), CShort(height))
    End Sub

    Private Sub frm_Fermeture(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub frm_Chargement(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' Permission check for feature 238 under FRM_ListeEntreprise; when it is refused, any
            ' splash form is closed, the refusal message is shown and Close is called.
            If MainMenuHelper.IsFeatureAllowed(238, "FRM_ListeEntreprise") = False Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Vueillez contacter votre administrateur Veuillez contacter votre administrateur Systeme afin de vous attribuer le droit d'acces a l'element le titre (") & CStr(238) & " | FRM_ListeEntreprise)" & AppHelper.AppInfo, TranslationModule.Translate("Acces Refusee!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The quick-search combo gets its default items before its starting text is set.
            GridHelper.AddDefaultComboItems(CType(SearchEditItem.Edit, RepositoryItemComboBox))

            SearchEditItem.EditValue = TranslationModule.Translate("Recherche Rapide")

            ' Every Columns(name) lookup below needs that column in the query result; a missing
            ' name gives Nothing, the next member access throws, and Catch skips the remaining
            ' setup.
            DataAccess2.BindGridFromCode(Me.GridControl, Me.Query)

            ' Read-only grid: rows are opened in other forms, not edited in place.
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True

            ' Checked is set before the handler calls below, so the find panel and auto-filter row
            ' start shown.
            FindPanelItem.Checked = True
            AutoFilterRowItem.Checked = True


            ' The handlers read only their own toolbar item, so calling them with Nothing applies
            ' the current Checked states even where setting Checked raised no event.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            GridView.Columns("Tel2").Caption = "Id"

            ' All nine calls pass 2 as the last argument; the calls with an empty column name are
            ' kept in sequence with the named ones.
            GridHelper.AddFooterSummary(GridView, "", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "Tel1", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "Tel2", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "Fax", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "Mobile", String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, "", String.Empty, 2)

            ' Widths and fixed columns use the keys given to the constructor and are applied
            ' before the saved layout is loaded.
            GridHelper.ApplyColumnWidths(GridControl, GridView, Me, CoditionKey, False, False)
            GridHelper.FixColumns(GridControl, GridView, ColumnChamp)

            ' The memo editor is added to the grid's RepositoryItems before it becomes a column's
            ' ColumnEdit.
            GridControl.RepositoryItems.Add(colBrush)
            GridView.Columns("Observation").ColumnEdit = colBrush

            ' The same layout call is repeated after each refresh in RefreshView.
            GridHelper.LoadGridLayoutForForm(Me, GridView)

            '' FORMATS CHAMPS CLIENT
            GridView.Columns("Tel1").AppearanceCell.BackColor = System.Drawing.Color.LightSkyBlue
            ' Cell colours are set after the layout load.
            GridView.Columns("Tel2").AppearanceCell.BackColor = System.Drawing.Color.LightSkyBlue
            GridView.Columns("Fax").AppearanceCell.BackColor = System.Drawing.Color.LightGray
            GridView.Columns("Mobile").AppearanceCell.BackColor = System.Drawing.Color.LightGray


        Catch ex As Exception
            ' A failure at any step above is shown as a timed alert with 10000 as its duration
            ' instead of propagating; the steps after it are skipped.
            GridHelper.ShowTimedAlert("Erreur lors du chargement du formulaire. ERROR= " & ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error. The Details context item is relabelled only when
            ' ActiveFilterCount is exactly 1 and local mode is on; translation runs last so it
            ' covers captions set above.
            If FormLauncher.ActiveFilterCount = 1 And DataAccess.IsLocalMode = True Then

                Me.ContextDetailsMenuItem.Text = "Etapes Des Articles"
            End If
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Turning the find panel on both allows it and keeps it visible; turning it off disallows and
    ''' hides it.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked = True Then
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
        Me.GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged

        Me.GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked

    End Sub

    ''' <summary>
    ''' The log entry uses code 10 and names the grid's parent control text as origin, written after
    ''' ShowPrintPreview returns.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick

        Me.GridView.ShowPrintPreview()
        MainMenuHelper.WriteLog(10, "Impresion Tableau Liste. Origine = " & Me.GridControl.Parent.Text)

    End Sub

    ''' <summary>
    ''' Sends the view and the quick-search text to GridHelper.ExportGridView; it returns when
    ''' MainView is not a GridView, and any exception is swallowed.
    ''' </summary>
    Private Sub SelectMatchingItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectMatchingItem.ItemClick

        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then
                Return
            End If
            GridHelper.ExportGridView(GridControl, view, CStr(SearchEditItem.EditValue), False, True)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Numbers data rows from 1 in the indicator column: handle 0 shows "1", handle 4 shows "5";
    ''' negative handles keep their default text.
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If (e.Info.IsRowIndicator And e.RowHandle >= 0) Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub DetailsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailsItem.ItemClick

        GridHelper.SetCustomizationVisible(Me.GridView, True)

    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick

        ' The filter editor opens on the second column, or on none when the query returns fewer
        ' than two columns.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.GridView)

    End Sub

    ''' <summary>
    ''' Passes False as the first argument, where ExpandGroupsItem passes True; the other two stay
    ''' False.
    ''' </summary>
    Private Sub CollapseGroupsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick

        GridHelper.SetColumnsVisibility(GridView, False, False, False)

    End Sub

    Private Sub ExpandGroupsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandGroupsItem.ItemClick

        GridHelper.SetColumnsVisibility(GridView, True, False, False)

    End Sub

    ''' <summary>
    ''' The caption names the current mode: checked gives row selection, unchecked gives cell
    ''' selection.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged

        If MultiSelectModeItem.Checked = True Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selection Multiple")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selection Par Case")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged

        ' Equivalent to assigning MultiSelectItem.Checked directly.
        GridView.OptionsSelection.MultiSelect = CType(IIf(MultiSelectItem.Checked = True, True, False), Boolean)

    End Sub

    ''' <summary>
    ''' The wait form stays up during the rebind and is closed in Finally even on failure;
    ''' exceptions are discarded.
    ''' </summary>
    Public Sub RefreshView(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Find text, filter criteria, filter string and focused row handle are read before
            ' rebinding so they can be put back after the rebind and the layout load.
            Dim findFilterText As String = GridView.FindFilterText
            Dim activeFilterCriteria As DevExpress.Data.Filtering.CriteriaOperator = GridView.ActiveFilterCriteria
            Dim activeFilterText As String = GridView.ActiveFilterString
            Dim currentRow As Int32 = GridView.FocusedRowHandle

            DataAccess2.BindGridFromCode(GridControl, Me.Query)

            GridHelper.LoadGridLayoutForForm(Me, GridView)

            GridView.FindFilterText = findFilterText

            ' Applying Nothing and then the saved text reruns the find against the new rows.
            GridView.ApplyFindFilter(Nothing)
            GridView.ApplyFindFilter(findFilterText)

            ' Criteria first, then the string describing the same filter, so the string is the
            ' last one set.
            GridView.ActiveFilterCriteria = activeFilterCriteria
            GridView.ActiveFilterString = activeFilterText
            ' Fills the auto-filter row cells from the restored filter.
            GridView.GuessAutoFilterRowValuesFromFilter()

            ' Focus is restored by row handle, not by record, so a changed row order or count can
            ' focus a different record.
            GridView.FocusedRowHandle = currentRow
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        Me.GridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' etat = 1 opens OpenGridDetail; any other etat opens ShowGridExportDialog. Both receive
    ''' id_entreprise, and a DBNull id makes CInt throw, which ends in the alert below.
    ''' </summary>
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick

        Try
            ' With no valid focused row, GetDataRow gives Nothing, so nothing opens.
            Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            If row Is Nothing Then
                Return
            End If

            If row("etat") = 1 Then
                FormLauncher.OpenGridDetail(Me, CInt(row("id_entreprise")), GridControl, String.Empty, Nothing, False, GridView, False, False, True)
            Else
                FormLauncher.ShowGridExportDialog(Me, CInt(row("id_entreprise")), GridControl, String.Empty, Nothing, False, Nothing, GridView)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Erreur lors de l'ouverture. ERROR= " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        Me.GridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    Private Sub GridView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView.KeyDown
        Try
            ' Parsed as (e.KeyCode = Keys.Enter) = True; Enter reuses the double-click routine,
            ' and errors are swallowed.
            If e.KeyCode = Keys.Enter = True Then
                GridView_DoubleClick(Nothing, Nothing)
            End If

        Catch
        End Try
    End Sub

    Private Sub ToolbarActionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolbarActionItem.ItemClick
        GridView_DoubleClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Runs after Load, acting on the find panel state that Load left.
    ''' </summary>
    Private Sub frm_Affichage(sender As Object, e As EventArgs) Handles Me.Shown
        GridHelper.ToggleFindPanel(GridView)
    End Sub

    Private Sub DetachViewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetachViewItem.ItemClick
        ' As an owned form, the layout window is minimized and closed together with this form.
        Dim layoutForm As New GridLayoutForm(Me, GridView)
        Me.AddOwnedForm(layoutForm)
        layoutForm.Show()
    End Sub

    Private Sub ContextPrintMenuItem_Click(sender As Object, e As EventArgs) Handles ContextPrintMenuItem.Click

        ' Selects every row of the view; nothing is printed here.
        Me.GridView.SelectAll()

    End Sub

    Private Sub ContextClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionMenuItem.Click

        Me.GridView.ClearSelection()

    End Sub

    Private Sub ContextDetailsMenuItem_Click(sender As Object, e As EventArgs) Handles ContextDetailsMenuItem.Click
        Try
            ' Reads id_entreprise from the focused row; with no valid row or an empty value, CInt
            ' throws and the exception is swallowed.
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns("id_entreprise"))), Nothing, String.Empty, Nothing, False, Nothing, Me.GridView, Nothing, "id_entreprise", Nothing)
        Catch
        End Try
    End Sub

    Private Sub ContextOpenMenuItem_Click(sender As Object, e As EventArgs) Handles ContextOpenMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' F9 only shows the access message for 238, as information, and changes nothing else.
    ''' </summary>
    Private Sub frm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 = True Then

            XtraMessageBox.Show(TranslationModule.Translate("Vueillez contacter votre administrateur Veuillez contacter votre administrateur Systeme afin de vous attribuer le droit d'acces a l'element le titre (") & CStr(238), TranslationModule.Translate("Acces Refusee!"), MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub
End Class
