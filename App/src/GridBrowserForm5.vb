' Shows a read-only data grid bound through DataAccess2 with the connection string given to the
' constructor, and lets the user toggle the find panel, group panel, auto-filter row, selection
' options and column layout from bar items. The constructor stores its arguments and sets item
' visibility and check states. Load then calls AppHelper.IsLicenseValid, restores bounds, binds
' the grid, replays the toggle handlers so the view matches the check items, and attaches date and
' lookup editors to named columns. Refresh rebinds while keeping find text, filters and focus. The
' context action runs one script per selected row and then refreshes.
Option Explicit On

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridBrowserForm5
    ''' <summary>
    ''' Used by BindGridFromCode both in Load and on every refresh.
    ''' </summary>
    Dim _ConnectionString As String
    Dim _MenuId As String
    Dim _MenuTitle As String

    Dim _gView As BaseView
    Dim _gColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Filled in Load from MainMenuHelper.SectionTable and attached to the StatoId column.
    ''' </summary>
    Dim _ridx As New RepositoryItemLookUpEdit()
    ' No piece holds this mask: its name asks for the full date and time, the standard "F" pattern.
    Const DateFormatFull As String = "F"
    ''' <summary>
    ''' Attached to the DataModifica column in Load, which also makes the mask the display format.
    ''' </summary>
    Dim _rDateEdit As New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit() With {
        .EditMask = DateFormatFull,
        .VistaEditTime = DefaultBoolean.True,
        .VistaDisplayMode = DefaultBoolean.True}

    ''' <summary>
    ''' Only stores values and sets bar items; the grid is not bound until Load. Flags do not all
    ''' match item names: ShowAddButton governs FilterEditorItem, ShowQuickModify governs
    ''' MultiSelectItem and ShowClearGridButton governs MultiSelectModeItem.
    ''' </summary>
    Sub New(ByVal conStr As String,
            ByVal formTitle As String,
            Optional ByVal formWidth As Integer = 1024,
            Optional ByVal formHeight As Integer = 728,
            Optional ByVal menuId As String = "",
            Optional ByVal menuTitle As String = "",
            Optional ByVal ShowSalesTool As Boolean = True,
            Optional ByVal ShowGroupButton As Boolean = True,
            Optional ByVal ShowGridSearchButton As Boolean = True,
            Optional ByVal ShowGridFilterButton As Boolean = True,
            Optional ByVal ShowAddButton As Boolean = True,
            Optional ByVal ShowQuickModify As Boolean = True,
            Optional ByVal ShowClearGridButton As Boolean = True,
            Optional ByVal ShowMultiSelect As Boolean = True,
            Optional ByVal ShowEditCell As Boolean = True)

        InitializeComponent()

        _ConnectionString = conStr
        Me.Text = formTitle
        _MenuId = menuId
        _MenuTitle = menuTitle

        ViewMenu.Visibility = GridHelper.BoolToIndex(ShowSalesTool)

        FindPanelItem.Visibility = GridHelper.BoolToIndex(ShowGridSearchButton)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(ShowGroupButton)
        AutoFilterItem.Visibility = GridHelper.BoolToIndex(ShowGridFilterButton)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(ShowAddButton)
        MultiSelectItem.Visibility = GridHelper.BoolToIndex(ShowQuickModify)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(ShowClearGridButton)

        View.OptionsSelection.MultiSelect = ShowMultiSelect

        If ShowEditCell Then
            View.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            View.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' The check items receive the same flags so that the handler replay in Load restores these
        ' selection settings; for example ShowEditCell False leaves MultiSelectModeItem unchecked,
        ' which again gives CellSelect.
        MultiSelectItem.Checked = ShowMultiSelect
        MultiSelectModeItem.Checked = ShowEditCell

    End Sub

    Private Sub PHForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in Load.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub PHForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            If Not AppHelper.IsLicenseValid Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Vl5Fc2Nwe0ACQQ==") & "EidZTWZsYw==" & AppHelper.AppInfo, TranslationModule.Translate("Vl5Fc2Nwe0g="), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 900, 700)

            ' The combo value chosen here is what ComboApplyItem passes to ExportGridView.
            GridHelper.AddDefaultComboItems(ComboEditItem.Edit)
            ComboEditItem.EditValue = TranslationModule.Translate("Vl5Fc2Nwe0c=")

            ' Binding must come before the lookups by column name below; if a named column is
            ' missing, View.Columns returns Nothing, the assignment throws, and the remaining
            ' steps are skipped in favour of the timed alert.
            DataAccess2.BindGridFromCode(Grid, _ConnectionString)

            ' With editing off, the repository items attached below affect how values are shown,
            ' not how they are entered.
            View.OptionsBehavior.Editable = False

            View.OptionsFind.HighlightFindResults = True


            ' The handlers only read the check state of their items, so passing Nothing for sender
            ' and e is enough. MultiSelectModeItem runs before MultiSelectItem so both selection
            ' options end up taken from the items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            ' This resets MultiSelect and MultiSelectMode from the check items, which the
            ' constructor set to its values.
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            GridHelper.ApplyColumnWidths(Grid, View, Me, _MenuId, False, False)

            GridHelper.FixColumns(Grid, View, _MenuTitle)


            _rDateEdit.Mask.UseMaskAsDisplayFormat = True
            Grid.RepositoryItems.Add(_rDateEdit)
            View.Columns("DataModifica").ColumnEdit = _rDateEdit

            ' definisce le colonne ad elenco con lookup
            GridHelper.BindRepositoryLookUpTable(_ridx, MainMenuHelper.SectionTable, "partId", "Stato", String.Empty, False, 12)
            Grid.RepositoryItems.Add(_ridx)
            View.Columns("StatoId").ColumnEdit = _ridx

            View.Columns("measureType").Caption = "Tipo di unità di misura"
            View.Columns("DataModifica").Caption = "Ultima modifica"
            View.Columns("StatoId").Caption = "Stato"
            View.Columns("SupplierPartCategory").Caption = "Categoria fornitore"

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading failed, so the form and bar captions are translated in every
            ' case.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Checking turns on the find panel, keeps it shown and opens it; unchecking disallows it and
    ''' hides it.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then
            View.OptionsFind.AllowFindPanel = True
            View.OptionsFind.AlwaysVisible = True
            View.ShowFindPanel()
        Else
            View.OptionsFind.AllowFindPanel = False
            View.OptionsFind.AlwaysVisible = False
            View.HideFindPanel()
        End If

    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        View.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        View.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        View.ShowPrintPreview()
        ' The log entry appends the text of the grid's parent control.
        MainMenuHelper.WriteLog(10, "YFpCRFBwW0FSeUVSR0ByZ18GXVxfdlUEZVBJ" & Grid.Parent.Text)
    End Sub

    Private Sub ComboApplyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ComboApplyItem.ItemClick

        ' Any export error is swallowed with no message.
        Try

            ' Export applies only when the main view is a GridView; otherwise the click does
            ' nothing.
            Dim mainView As GridView = TryCast(Grid.MainView, GridView)
            If mainView Is Nothing Then
                Return
            End If

            GridHelper.ExportGridView(Grid, mainView, CStr(ComboEditItem.EditValue), False, True)

        Catch
        End Try

    End Sub

    Private Sub View_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles View.CustomDrawRowIndicator
        Dim senderView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, GridView)
        ' Negative handles belong to group rows and other non-data rows, which keep their default
        ' text; data row handle 0 is shown as "1", handle 4 as "5".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

#Region "Ribbon Menu"

#Region "Visual Menu"

    ''' <summary>
    ''' The same item toggles the customization form: it is shown and restyled when absent, hidden
    ''' when already present.
    ''' </summary>
    Private Sub CustomizeItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CustomizeItem.ItemClick

        ' imposta il controllo del menu
        If View.CustomizationForm Is Nothing Then

            ' permette la modifica grafica delle colonne
            View.ShowCustomization()

            Dim gridPopup As DevExpress.XtraGrid.Views.Grid.Customization.CustomizationForm
            gridPopup = View.CustomizationForm
            gridPopup.Text = TranslationModule.Translate("UkdpbyZ7Yg==")
            gridPopup.Opacity = 0.9
            gridPopup.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog

            ' Only the local reference is cleared; the form stays open and owned by the view.
            gridPopup = Nothing


        Else
            ' altrimenti lo disabilita
            View.HideCustomization()
        End If

    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Index 1 is the second column; with fewer than two columns the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(View)

    End Sub

    ''' <summary>
    ''' Collapse and expand call the same helper, differing only in the first flag.
    ''' </summary>
    Private Sub CollapseAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(View, False, False, False)
    End Sub
    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(View, True, False, False)
    End Sub

    ''' <summary>
    ''' Checked means row selection; the caption is switched to match the mode.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged

        ' selezione multipla...
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selezione multipla")
            View.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("XltYQURYLE5YVyQ=")
            View.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        View.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

#End Region

#Region "Elabora"

    ''' <summary>
    ''' Find text, filters and focused row are saved before rebinding and reloading the layout, then
    ''' written back afterwards.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        Try
            ' Visualizza splash screen
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' mantieni il filtro attivo
            Dim findText As String = View.FindFilterText
            Dim activateCriteria = View.ActiveFilterCriteria
            Dim activeFilter = View.ActiveFilterString
            Dim focusedRow As Integer = View.FocusedRowHandle

            DataAccess2.BindGridFromCode(Grid, _ConnectionString)

            GridHelper.LoadGridLayoutForForm(Me, View)

            View.FindFilterText = findText
            ' Clearing and then reapplying the find text makes the search run again over the newly
            ' bound rows.
            View.ApplyFindFilter(Nothing)
            View.ApplyFindFilter(findText)
            View.ActiveFilterCriteria = activateCriteria
            View.ActiveFilterString = activeFilter
            ' Brings the auto-filter row cells in line with the restored filter.
            View.GuessAutoFilterRowValuesFromFilter()
            ' The focus is restored by row handle, so if the row count or order changed it lands
            ' on whatever record now has that handle.
            View.FocusedRowHandle = focusedRow


        Catch ex As Exception

        Finally

            ' Chiude splash screen
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub
    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        View.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' After the validity check, builds one script per selected row from its partId value, asks for
    ''' confirmation showing the selection count, runs the scripts and refreshes the grid if they
    ''' succeed.
    ''' </summary>
    Private Sub ContextActionMenuItem_Click(sender As Object, e As EventArgs) Handles ContextActionMenuItem.Click

        Try

            If Not AppHelper.IsLicenseValid Then
                XtraMessageBox.Show(TranslationModule.Translate("Vl5Fc2Nwe0ACQQ==") & "EidZTWZsYw==" & AppHelper.AppInfo, TranslationModule.Translate("Vl5Fc2Nwe0g="), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim AllSKU As List(Of String) = New List(Of String)
            ' GetSelectedRows returns row handles; with nothing selected the prompt shows 0 and
            ' the script list is empty.
            Dim selectedRows = View.GetSelectedRows

            For Each rowIndex In selectedRows
                AllSKU.Add("GV5fQlxAMCI2W1MmSUUkJw==" & View.GetRowCellValue(rowIndex, View.Columns("partId")) & "BwAH")
            Next

            ' Only Yes continues; No is the default button, and Cancel acts like No.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("BUVHXEVjJkdYRnU3VVZHXERVdUVeQV9MbA=="), selectedRows.Length), TranslationModule.Translate("VUViR1h1VVxfQA=="), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' The grid is refreshed only when the run reports success.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, AllSKU, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    RefreshItem_ItemClick(Nothing, Nothing)
                End If

            End If

        Catch
        End Try

    End Sub

#End Region

#End Region

End Class
