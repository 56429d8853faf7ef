' Shows the rows of the table named by strTabla in a read-only DevExpress grid and lets the user
' toggle grid options (find panel, group panel, auto filter row, footer, selection mode, column
' auto width) from bar check items, and act on rows from bar buttons and a context menu. The
' constructor stores the table, identifier and division, sets which bar items are visible, sets
' the selection options and restores the saved bounds. Load checks a permission, binds the data,
' replays the CheckedChanged handlers so the grid follows the items, then applies widths, fixed
' columns and the saved layout. Double-click, Enter and two context items open the focused record
' by its "Id". The context delete action runs scripts over the selected rows' "Codigo" values and
' then reloads through RefreshRecords.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordListForm8

    ''' <summary>
    ''' tabla de la que se toman los datos a mostrar
    ''' </summary>
    Private strTabla As String
    ''' <summary>
    ''' Identifier from the constructor, used only as an argument to GridHelper.ApplyColumnWidths
    ''' during Load.
    ''' </summary>
    Private varFiltroBotonera As String
    ''' <summary>
    ''' Division value from the constructor, used only as an argument to GridHelper.FixColumns
    ''' during Load.
    ''' </summary>
    Private varDivision As String

    ''' <summary>
    ''' The window size defaults to 1024 by 728 and every bar item defaults to visible. x and y are
    ''' converted with CShort, so a value above 32767 throws an OverflowException before the form is
    ''' shown.
    ''' </summary>
    Public Sub New(tablaADatos As String, titulo As String, Optional x As Integer = 1024, Optional y As Integer = 728, Optional identificador As String = "",
                   Optional varDivision1 As String = "", Optional botonAdd As Boolean = True, Optional BotonEdit As Boolean = True, Optional BotonDelete As Boolean = True,
                   Optional barButtonAdd1 As Boolean = True, Optional barButtonEdit1 As Boolean = True, Optional barButtonDelete1 As Boolean = True,
                   Optional barButtonSearch1 As Boolean = True, Optional booAllowMultiSelect As Boolean = True, Optional booMultiSelectMode As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.strTabla = tablaADatos
        Me.Text = titulo
        varFiltroBotonera = identificador
        varDivision = varDivision1
        ' Each Boolean goes through GridHelper.BoolToIndex and is cast to BarItemVisibility. The
        ' pairing is by position: botonAdd drives ViewMenu, BotonEdit drives FindPanelItem, and so
        ' on down to barButtonSearch1, which drives SelectionModeItem.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(botonAdd), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(BotonEdit), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(BotonDelete), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(barButtonAdd1), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(barButtonEdit1), BarItemVisibility)
        MultiSelectToggleItem.Visibility = CType(GridHelper.BoolToIndex(barButtonDelete1), BarItemVisibility)
        SelectionModeItem.Visibility = CType(GridHelper.BoolToIndex(barButtonSearch1), BarItemVisibility)
        ' AllowMultiSelect
        gridView1.OptionsSelection.MultiSelect = booAllowMultiSelect
        ' The check items receive the same values as the grid options, so when Load calls their
        ' CheckedChanged handlers the options keep what the caller asked for.
        MultiSelectToggleItem.Checked = booAllowMultiSelect
        SelectionModeItem.Checked = booMultiSelectMode
        ' True gives whole-row selection and False gives cell selection, the same mapping that
        ' SelectionModeItem_CheckedChanged uses.
        If booMultiSelectMode Then
            gridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            gridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' Pairs with SaveFormBounds in FormClosed, so the size and position the user leaves are
        ' reused on the next open.
        Call FormLauncher.RestoreFormBounds(Me, CShort(x), CShort(y))
    End Sub

    Private Sub RecordListForm8_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub RecordListForm8_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            'VERIFICA PERMISO
            If Not MainMenuHelper.IsFeatureAllowed(230, "LISTADO_REGISTROS") Then
                ' When feature 230 is not allowed, any open splash form is closed before the error
                ' message is shown, and Close is requested on the form.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No tiene permiso para esta opción ") & CStr(230) & " - " & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The combo gets its default items, then shows a translated prompt as its value.
            ' ApplyFilterItem passes that value on to ExportGridView.
            GridHelper.AddDefaultComboItems(CType(barEditItemSearchByColumn.Edit, RepositoryItemComboBox))

            barEditItemSearchByColumn.EditValue = TranslationModule.Translate("Buscar por columna")

            ' The grid is made read-only once the data is bound, so a double-click or Enter opens
            ' the record through gridView1_DoubleClick instead of starting an edit.
            Call DataAccess2.BindGridFromCode(gridControl1, strTabla)
            gridView1.OptionsBehavior.Editable = False
            gridView1.OptionsFind.HighlightFindResults = True

            ' These two items are checked before the handlers below are called, so the find panel
            ' and the auto filter row start out shown.
            FindPanelItem.Checked = True
            AutoFilterItem.Checked = True

            ' The handlers are called directly with Nothing because they read only the items'
            ' Checked state and never use sender or e.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            ' These calls run after the Checked values above are set, so the grid options follow
            ' the bar items. The last two reapply MultiSelectMode and MultiSelect from the check
            ' items, which the constructor set from its arguments.
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SelectionModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectToggleItem_CheckedChanged(Nothing, Nothing)

            ' Column widths are applied first, then fixed columns, and the saved layout is loaded
            ' last.
            GridHelper.ApplyColumnWidths(gridControl1, gridView1, Me, varFiltroBotonera, False, False)

            GridHelper.FixColumns(gridControl1, gridView1, varDivision)

            GridHelper.LoadGridLayoutForForm(Me, gridView1)

        Catch ex As Exception
            ' Any failure while loading is shown as a timed alert, with 10000 passed as its
            ' duration argument, and the form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation is in Finally, so captions are translated even when loading fails part
            ' way.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

#Region "Barra de herramientas"

    ''' <summary>
    ''' Muestra u oculta el panel de búsqueda
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Checking the item allows the find panel, keeps it visible and shows it. Unchecking
        ' disables it and hides it.
        If FindPanelItem.Checked Then
            gridView1.OptionsFind.AllowFindPanel = True
            gridView1.OptionsFind.AlwaysVisible = True
            gridView1.ShowFindPanel()
        Else
            gridView1.OptionsFind.AllowFindPanel = False
            gridView1.OptionsFind.AlwaysVisible = False
            gridView1.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Muestra el panel de agrupación de la cabecera
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        gridView1.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    ''' <summary>
    ''' Muestra el panel del autofiltro
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        gridView1.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        ' This button opens the grid's print preview.
        gridView1.ShowPrintPreview()
    End Sub

    Private Sub ApplyFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplyFilterItem.ItemClick
        Try
            ' TryCast yields Nothing when the main view is not a GridView, and the export is then
            ' skipped. Any exception from the export is swallowed without a message.
            Dim view As GridView = TryCast(gridControl1.MainView, GridView)
            If view Is Nothing Then Return

            GridHelper.ExportGridView(gridControl1, view, CStr(barEditItemSearchByColumn.EditValue), False, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Numera las filas en el indicador
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub gridView1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles gridView1.CustomDrawRowIndicator
        Dim view As GridView = DirectCast(sender, GridView)
        ' Group rows and other special rows have negative handles and keep their default text.
        ' Data rows are numbered from 1, so handle 0 shows "1" and handle 9 shows "10".
        If e.Info.IsRowIndicator = True And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub SelectAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAllItem.ItemClick
        GridHelper.SetCustomizationVisible(gridView1, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' This opens the editor on the second column, or on none when there are fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(gridView1)
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        ' Both this button and ExpandAllItem call SetColumnsVisibility and differ only in the
        ' first flag, which is False here and True there.
        GridHelper.SetColumnsVisibility(gridView1, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(gridView1, True, False, False)
    End Sub

    Private Sub SelectionModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles SelectionModeItem.CheckedChanged
        ' The caption changes together with the mode, so the item's text follows the current
        ' selection mode.
        If SelectionModeItem.Checked Then
            SelectionModeItem.Caption = TranslationModule.Translate("Comisiones")
            gridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            SelectionModeItem.Caption = TranslationModule.Translate("Selección por celdas")
            gridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectToggleItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectToggleItem.CheckedChanged
        gridView1.OptionsSelection.MultiSelect = MultiSelectToggleItem.Checked
    End Sub

    ''' <summary>
    ''' Vuelve a cargar los datos manteniendo la fila seleccionada
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Public Sub RefreshRecords(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The focused handle is a position, not a record key. After the rebind, focus returns
            ' to the same position, for example handle 5, which can be another record if the data
            ' changed.
            Dim focusedRow As Integer = gridView1.FocusedRowHandle
            DataAccess2.BindGridFromCode(gridControl1, strTabla)
            gridView1.FocusedRowHandle = focusedRow
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The wait form is closed even when the reload fails; errors are shown to the user.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoColumnWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        gridView1.OptionsView.ColumnAutoWidth = AutoColumnWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Abre el registro seleccionado
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub gridView1_DoubleClick(sender As Object, e As EventArgs) Handles gridView1.DoubleClick
        Try
            ' GetDataRow gives Nothing when no data row is focused. row("Id") then throws, and the
            ' empty Catch means nothing opens.
            Dim row As DataRow = gridView1.GetDataRow(gridView1.FocusedRowHandle)
            FormLauncher.OpenGridChildForm(Me, CInt(row("Id")), gridControl1, String.Empty, Nothing, False, Nothing, gridView1)
        Catch
        End Try
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        gridView1.OptionsView.ShowFooter = FooterItem.Checked
    End Sub
#End Region

    ''' <summary>
    ''' Ejecuta la acción sobre los registros seleccionados
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ContextDeleteMenuItem_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenuItem.Click
        Try

            ' This action needs feature 5. Without it, a message is shown and the method returns
            ' before asking for confirmation.
            If Not MainMenuHelper.IsFeatureAllowed(5, "SUSPENDER_REGISTROS") Then
                XtraMessageBox.Show(TranslationModule.Translate("No tiene permiso para esta opción ") & CStr(230) & " - " & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Only Yes continues. No and Cancel end the action, and the default button is the
            ' second one (No).
            If XtraMessageBox.Show(TranslationModule.Translate("¿Desea continuar con los registros seleccionados?"), TranslationModule.Translate("Confirmación"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim i As Integer
                Dim strIdCondicion As New List(Of String)
                Dim drLote As DataRow
                ' The list of selected row handles is fetched again on each pass, and each handle
                ' gives the DataRow whose "Codigo" is collected.
                For i = 0 To gridView1.SelectedRowsCount - 1
                    ' A selected group row yields no DataRow, so Item throws. The Catch below
                    ' then shows the error and ends the action before any script runs.
                    drLote = gridView1.GetDataRow(gridView1.GetSelectedRows()(i))
                    ' Single quotes inside each code are doubled before the value is added to the
                    ' list.
                    strIdCondicion.Add("" & drLote.Item("Codigo").ToString().Replace("'", "''") & "'")
                Next

                ' The grid is reloaded only when the script runner returns True. Otherwise the
                ' current rows stay on screen.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, strIdCondicion, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    RefreshRecords(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub gridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles gridView1.KeyDown
        Try
            ' Enter reuses the double-click handler, so both open the focused record in the same
            ' way.
            If e.KeyCode = Keys.Return Then
                gridView1_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        ' This button shows the export dialog for this form.
        FormLauncher.ShowExportDialog(Me)
    End Sub

    Private Sub ContextRefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ContextRefreshItem.ItemClick
        ' This context item opens the focused record, the same as a double-click.
        gridView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ContextDeleteItem.ItemClick
        ' The bar context item runs the same delete flow as the context menu entry, including its
        ' permission check and confirmation.
        ContextDeleteMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub RecordListForm8_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The find panel is toggled through GridHelper once the form is first shown, after Load
        ' has set it up.
        GridHelper.ToggleFindPanel(gridView1)
    End Sub

    Private Sub DetailItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailItem.ItemClick
        ' The layout window is owned by this form, so it stays above it and closes when this form
        ' closes.
        Dim layoutForm As New GridLayoutForm(Me, gridView1)
        Me.AddOwnedForm(layoutForm)
        layoutForm.Show()
    End Sub

    Private Sub ContextSelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenuItem.Click
        gridView1.SelectAll()
    End Sub

    Private Sub ContextClearMenuItem_Click(sender As Object, e As EventArgs) Handles ContextClearMenuItem.Click
        gridView1.ClearSelection()
    End Sub

    Private Sub ContextRefreshMenuItem_Click(sender As Object, e As EventArgs) Handles ContextRefreshMenuItem.Click
        Try

            ' This menu entry opens the focused record through the double-click handler, and any
            ' error is ignored.
            gridView1_DoubleClick(Nothing, Nothing)

        Catch
        End Try
    End Sub
End Class
