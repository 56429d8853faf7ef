' A grid browser that binds one query's rows to MainGridView and lets the user shape, filter,
' export and act on them. The constructor stores the query, the layout key and the columns key,
' and sets which bar items show and the starting selection mode. Load checks right 238, registers
' the form in ServiceRegistry, binds the grid, and then replays the check-item handlers so the
' view options match the items. Detail, record and delete actions all read the focused row's
' KeyColumnName value as an Integer. RefreshData rebinds and keeps the user's find text, filters
' and focused row, and FormClosed saves the bounds and clears the registry slot.
Imports System.Drawing.Printing
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class GridDataForm7
    ''' <summary>
    ''' The query that is bound on Load and bound again on each RefreshData.
    ''' </summary>
    Dim _strQuery As String
    ''' <summary>
    ''' The layout key from the constructor, passed only to ApplyColumnWidths; it is an empty string
    ''' when the caller gives none.
    ''' </summary>
    Dim _MD5Query As String
    ''' <summary>
    ''' The columns key from the constructor, passed only to FixColumns.
    ''' </summary>
    Dim _targetQuery As String
    Dim _mainView As DevExpress.XtraGrid.Views.Base.BaseView
    Dim _mainColumn As DevExpress.XtraGrid.Columns.GridColumn
    ' No piece holds these: the right checked on load is the one FilterForm and GridEditorForm7
    ' check for the same feature 238, and the key column is the key the program's grids use. The
    ' memo column and the delete statement around the key are not in the first commit, so the
    ' memo editor is not attached and the delete job cannot run.
    Dim PermissionKey As String = CallerVerifier.GetString2(-1144247508)
    ''' <summary>
    ''' Double-click, the record form and delete each read this field and convert it with CInt, so a
    ''' DBNull or non-numeric value throws inside their Try blocks.
    ''' </summary>
    Dim KeyColumnName As String = CallerVerifier.GetString2(-1144101327)
    Dim YJ_Prettyname, DeleteQueryStart, DeleteQueryEnd As String

    ''' <summary>
    ''' The memo editor is added to DataGrid's repository on Load before it is assigned to a column,
    ''' so the grid holds it in its own collection.
    ''' </summary>
    Dim emi As New RepositoryItemMemoEdit() With {.ScrollBars = System.Windows.Forms.ScrollBars.Vertical}

    ''' <summary>
    ''' Each show flag goes through GridHelper.BoolToIndex to a BarItemVisibility. Note the
    ''' crossing: multiSelect sets MultiSelect and CheckRowItem, while rowSelect picks RowSelect or
    ''' CellSelect and sets MultiSelectItem, which matches the two CheckedChanged handlers.
    ''' </summary>
    Public Sub New(query As String,
                   title As String,
                   Optional formWidth As Integer = 1024,
                   Optional formHeight As Integer = 728,
                   Optional layoutKey As String = "",
                   Optional columnsKey As String = "",
                   Optional showViewMenu As Boolean = True,
                   Optional showFindPanel As Boolean = True,
                   Optional showGroupPanel As Boolean = True,
                   Optional showAutoFilter As Boolean = True,
                   Optional showFilterEditor As Boolean = True,
                   Optional showCheckRow As Boolean = True,
                   Optional showMultiSelect As Boolean = True,
                   Optional multiSelect As Boolean = True,
                   Optional rowSelect As Boolean = True)
        InitializeComponent()
        Me._strQuery = query
        Me.Text = title
        Me._MD5Query = layoutKey
        Me._targetQuery = columnsKey
        Me.ViewSubItem.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        Me.ShowGroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        Me.CheckRowItem.Visibility = CType(GridHelper.BoolToIndex(showCheckRow), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        Me.MainGridView.OptionsSelection.MultiSelect = multiSelect
        If rowSelect Then
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' Keeping the check items equal to the options set just above means the handler replay in
        ' Load leaves the same selection state.
        Me.MultiSelectItem.Checked = rowSelect
        Me.CheckRowItem.Checked = multiSelect
        ' CShort narrows the size, so a width or height above 32767 throws OverflowException here,
        ' before the form is shown.
        FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))
    End Sub

    Private Sub frmInformesAcciones_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved before the slot is cleared; both run on every close, including the
        ' close that follows a denied permission.
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetGridDataForm7(Nothing)
    End Sub

    ''' <summary>
    ''' Any exception is shown as a timed alert for 10000 ms, that is 10 seconds. The Finally block
    ''' translates the form and its bar manager whether or not loading failed.
    ''' </summary>
    Private Sub fActualizar_Estadistico(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(238, PermissionKey) Then
                ' The splash form is closed first so the denial message is not left behind it.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No tienes permisos para: ") & CStr(238) & " " & AppHelper.AppInfo, TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' This form stays registered in the GridDataForm7 slot until FormClosed clears it.
            ServiceRegistry.SetGridDataForm7(Me)

            GridHelper.AddDefaultComboItems(CType(Me.EditorBarItem.Edit, RepositoryItemComboBox))
            ' This translated default becomes the editor value that ClearFilterItem passes to
            ' ExportGridView.
            EditorBarItem.EditValue = TranslationModule.Translate("Todos")

            ' Binding has to come first, because column widths, FixColumns and the saved layout
            ' below all act on the columns it creates.
            DataAccess2.BindGridFromCode(DataGrid, Me._strQuery)

            Me.MainGridView.OptionsBehavior.Editable = False
            Me.MainGridView.OptionsFind.HighlightFindResults = True

            FindPanelItem.Checked = True
            Me.AutoFilterRowItem.Checked = True

            ' The handlers are called directly with Nothing arguments, which is safe because they
            ' read only their item's Checked state; this applies each state even if setting
            ' Checked above raised no event.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            ShowGroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            ' These two calls apply the check items' current states, which the constructor set
            ' from its multiSelect and rowSelect choices.
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            CheckRowItem_CheckedChanged(Nothing, Nothing)
            GridHelper.ApplyColumnWidths(Me.DataGrid, Me.MainGridView, Me, Me._MD5Query, False, False)

            GridHelper.FixColumns(Me.DataGrid, Me.MainGridView, Me._targetQuery)

            ' The saved layout loads after the widths and the column fixes, so whatever it sets is
            ' applied last.
            GridHelper.LoadGridLayoutForForm(Me, Me.MainGridView)

            Me.DataGrid.RepositoryItems.Add(Me.emi)
            Me.MainGridView.Columns(YJ_Prettyname).ColumnEdit = Me.emi

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub ShowGroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowGroupPanelItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowGroupPanel = Me.ShowGroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
    End Sub

    Private Sub ClearFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearFilterItem.ItemClick
        Try
            ' TryCast gives Nothing when the main view is not a GridView, and then nothing is
            ' exported.
            Dim view As GridView = TryCast(Me.DataGrid.MainView, GridView)
            If view Is Nothing Then Return

            ' The combo editor's current value is passed as text. Any failure is swallowed and the
            ' user sees nothing.
            GridHelper.ExportGridView(Me.DataGrid, view, CStr(Me.EditorBarItem.EditValue), False, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MainGridView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        Dim view = CType(sender, GridView)
        ' The indicator shows 1-based numbers, so row handle 0 displays "1" and handle 9 displays
        ' "10". Negative handles, used by group and special rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub CustomizationItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CustomizationItem.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Columns(1) is the second column; with fewer than two the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.MainGridView)
    End Sub

    Private Sub ExportExcelItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportExcelItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, False, False, False)
    End Sub

    Private Sub ExportPdfItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportPdfItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainGridView, True, False, False)
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        If Me.MultiSelectItem.Checked Then
            ' The caption is translated on each toggle, so it always describes the current mode in
            ' the user's language.
            MultiSelectItem.Caption = TranslationModule.Translate("Permitir múltiples marcas")
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectItem.Caption = TranslationModule.Translate("Permitir una única marca")
            Me.MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub CheckRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles CheckRowItem.CheckedChanged
        Me.MainGridView.OptionsSelection.MultiSelect = Me.CheckRowItem.Checked
    End Sub

    Public Sub RefreshData(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(Global.WaitForm), True, True, False)

            ' Find text, filter criteria, filter string and focused handle are captured before the
            ' rebind, so they can be put back after the rebind and the layout reload.
            Dim localFindFilterText As String = Me.MainGridView.FindFilterText
            Dim activeFilterCriteria As DevExpress.Data.Filtering.CriteriaOperator = Me.MainGridView.ActiveFilterCriteria
            Dim activeFilterString As String = Me.MainGridView.ActiveFilterString
            Dim lastFocusedRowHandle As Integer = Me.MainGridView.FocusedRowHandle

            DataAccess2.BindGridFromCode(DataGrid, Me._strQuery)
            GridHelper.LoadGridLayoutForForm(Me, Me.MainGridView)
            Me.MainGridView.FindFilterText = localFindFilterText
            ' Clearing the find filter and then applying the saved text makes the grid filter
            ' again against the new rows.
            Me.MainGridView.ApplyFindFilter(Nothing)
            Me.MainGridView.ApplyFindFilter(localFindFilterText)
            Me.MainGridView.ActiveFilterCriteria = activeFilterCriteria
            ' The filter string is assigned after the criteria, so if the two differ, the string
            ' is the one that stays in effect.
            Me.MainGridView.ActiveFilterString = activeFilterString
            Me.MainGridView.GuessAutoFilterRowValuesFromFilter()
            ' Focus is restored by handle and not by key, so if the rows changed, focus lands on
            ' whatever row now sits at that position.
            Me.MainGridView.FocusedRowHandle = lastFocusedRowHandle
        Catch ex As Exception
        Finally
            ' The wait form is closed in Finally, so it also closes when an error is swallowed.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        Me.MainGridView.OptionsView.ColumnAutoWidth = Me.ColumnAutoWidthItem.Checked
    End Sub

    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
        Try
            ' When no data row is focused, dr is Nothing and the key lookup throws; the empty
            ' Catch then turns the double-click into a no-op.
            Dim dr As DataRow = Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle)
            FormLauncher.OpenDetailForm(Me, CInt(dr(KeyColumnName)), Me.DataGrid, String.Empty, Nothing, False, Nothing, Me.MainGridView, Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ShowFooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowFooterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowFooter = Me.ShowFooterItem.Checked
    End Sub

    Private Sub ContextOpenItem_Click(sender As Object, e As EventArgs) Handles ContextOpenItem.Click
        FormLauncher.OpenLookUpForm2(Me, Nothing, Nothing)
    End Sub

    Private Sub ContextRefreshItem_Click(sender As Object, e As EventArgs) Handles ContextRefreshItem.Click
        ' This context item opens the focused row's detail form through the double-click path.
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteItem_Click(sender As Object, e As EventArgs) Handles ContextDeleteItem.Click
        Try
            ' Only Yes proceeds. No and Cancel both leave the row, and the default button is No.
            If XtraMessageBox.Show(TranslationModule.Translate("Desea eliminar el registro activo?"), TranslationModule.Translate("Solicitud de confirmación."), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim dr As DataRow = Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle)
                Dim _Query As New List(Of String)

                ' Exactly one statement is built around the key: for key 42 it is DeleteQueryStart
                ' & "42" & DeleteQueryEnd.
                _Query.Add(DeleteQueryStart & CInt(dr(KeyColumnName)).ToString() & DeleteQueryEnd)
                ' The grid is refreshed only when the script runner returns True.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, _Query, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshData(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DetailsViewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailsViewItem.ItemClick
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        ' The toolbar delete reuses the context handler, so it asks the same confirmation and
        ' handles errors the same way.
        ContextDeleteItem_Click(Nothing, Nothing)
    End Sub

    Private Sub DetailsOpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailsOpenItem.ItemClick
        FormLauncher.OpenLookUpBrowser(Me, Nothing, Nothing)
    End Sub

    Private Sub GridDataForm7_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This runs once the form is first displayed, after Load has already enabled and shown the
        ' find panel.
        GridHelper.ToggleFindPanel(Me.MainGridView)
    End Sub

    Private Sub LayoutItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LayoutItem.ItemClick
        Dim layoutForm As New GridLayoutForm(Me, Me.MainGridView)
        ' Because the layout form is owned by this form, WinForms closes and minimizes it together
        ' with this one.
        MyBase.AddOwnedForm(layoutForm)
        layoutForm.Show()
    End Sub

    Private Sub GridDataForm7_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate("No tienes permisos para: ") & CStr(238), TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ContextFilterItem_Click(sender As Object, e As EventArgs) Handles ContextFilterItem.Click
        Try
            Dim dr As DataRow = Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle)
            ' The record form receives only the key. A missing row or bad key is swallowed
            ' silently.
            FormLauncher.OpenRecordForm(CInt(dr(KeyColumnName)))
        Catch ex As Exception
        End Try
    End Sub

End Class
