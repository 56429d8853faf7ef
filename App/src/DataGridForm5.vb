' Shows a table's rows in a DevExpress grid with an added Boolean "chk" column, lets the user tick
' rows one at a time or in bulk, and passes the IDs of ticked rows on for processing. The
' constructor picks the table name and sets the toolbar visibility and the initial Checked state
' of the selection items. Load fills the grid and applies the view options by calling each item's
' CheckedChanged handler directly, so startup and user clicks run the same code. The actualizando
' flag is shared by the bulk check routines and the counting routine, so the per-row change events
' fired during a bulk update do not each recount; one recount follows instead. RowCountItem shows
' the resulting count of ticked rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm5
    Private TempTabla As String
    Private ConStr As String

    Dim Row As DevExpress.XtraGrid.Views.Base.BaseView
    Dim colCheckBox As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Number of ticked rows as last counted by fcp_FollowUp_SeleccionarChecks, which also copies
    ''' it into RowCountItem.
    ''' </summary>
    Dim filasSeleccionadas As Integer
    ''' <summary>
    ''' True while a bulk check or uncheck is running. fcp_FollowUp_SeleccionarChecks returns at
    ''' once while it is set, so the CellValueChanging and CellValueChanged events raised for each
    ''' row do not each recount.
    ''' </summary>
    Dim actualizando As Boolean = False

    Public Sub New(Optional cc_ancho As Int32 = 1024,
                   Optional cc_alto As Int32 = 728,
                   Optional TempTabla As String = "",
                   Optional ConStr As String = "",
                   Optional disp_ButtCheckUncheck As Boolean = True,
                   Optional disp_btnExcel As Boolean = True,
                   Optional disp_btnActualizarGird As Boolean = True,
                   Optional disp_btnVerColum As Boolean = True,
                   Optional disp_btnVerFiltros As Boolean = True,
                   Optional disp_btnSeleccion As Boolean = True,
                   Optional disp_btnBuscadorRapido As Boolean = True,
                   Optional Vis_PanelBuscadorRapido As Boolean = True,
                   Optional Vis_SeleccionMultiple As Boolean = True)

        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

        If TempTabla <> "" Then
            ' A non-empty argument wins. Otherwise the table name depends on
            ' DataAccess.IsLocalMode.
            Me.TempTabla = TempTabla
        ElseIf DataAccess.IsLocalMode Then
            Me.TempTabla = "hl_FileteCab_G"
        Else
            Me.TempTabla = "hl_FileteCab"
        End If
        Me.ConStr = ConStr
        ' Each disp_ flag shows or hides one bar item through GridHelper.BoolToIndex.
        ViewMenu.Visibility = GridHelper.BoolToIndex(disp_ButtCheckUncheck)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(disp_btnExcel)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(disp_btnActualizarGird)
        AutoFilterItem.Visibility = GridHelper.BoolToIndex(disp_btnVerColum)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(disp_btnVerFiltros)
        MultiSelectEnabledItem.Visibility = GridHelper.BoolToIndex(disp_btnSeleccion)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(disp_btnBuscadorRapido)
        ' Load reapplies MultiSelect and MultiSelectMode from MultiSelectEnabledItem and
        ' MultiSelectModeItem, so those items are set from the arguments (row select when
        ' Vis_SeleccionMultiple is True).
        MultiSelectEnabledItem.Checked = Vis_PanelBuscadorRapido
        MultiSelectModeItem.Checked = Vis_SeleccionMultiple
    End Sub

    Private Sub DataGridForm5_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Loads the table and adds the Boolean "chk" column. The grid builds its columns from this
    ''' table, so Load must call this before it looks up any column by name.
    ''' </summary>
    Private Sub fcp_FollowUp_DatosIniciales()

        Dim tbl As DataTable = DataAccess2.FillDataTable(TempTabla, "General")
        Dim checkCol As New DataColumn("chk", System.Type.GetType("System.Boolean"))
        checkCol.AllowDBNull = False
        ' When a column is added to a DataTable that already has rows, those rows take the
        ' DefaultValue. With AllowDBNull False, every row therefore holds False rather than
        ' DBNull, so the "= True" tests in the counting and ID routines compare real Booleans.
        checkCol.DefaultValue = False
        tbl.Columns.Add(checkCol)
        ' Ordinal 1 places the check column second, right after the table's first column.
        tbl.Columns("chk").SetOrdinal(1)
        DataGrid.DataSource = tbl.DefaultView
    End Sub

    ''' <summary>
    ''' Makes every column read-only. Load calls this before it re-enables editing on "chk", so the
    ''' check column ends up as the only editable one even though the view as a whole is Editable.
    ''' </summary>
    Private Sub fcp_FollowUpSeleccion_Ocultar()
        For i As Integer = 0 To GridView.Columns.Count - 1
            GridView.Columns(i).OptionsColumn.AllowEdit = False
        Next i
    End Sub

    Private Sub UC_Followup_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' If feature 34 is not allowed, the wait form is closed before the error message box
            ' is shown and Close is requested.
            If Not MainMenuHelper.IsFeatureAllowed(34, "BuscadorGeneral") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("acceso autorizado a nivel ") & 34 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 730, 750)

            fcp_FollowUp_DatosIniciales()
            GridView.OptionsBehavior.Editable = True
            GridView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True

            ' The handlers are called with Nothing arguments because they read only the bar items'
            ' Checked state, so they apply the current settings without a click.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' This applies the mode from the item's Checked state, which the constructor set from
            ' its argument. The next call does the same for MultiSelect.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectEnabledItem_CheckedChanged(Nothing, Nothing)

            ' Must run before the "chk" settings below; reversing the order would leave the check
            ' column read-only too.
            fcp_FollowUpSeleccion_Ocultar()

            GridView.Columns("chk").OptionsColumn.AllowEdit = True
            GridView.Columns("chk").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            GridView.Columns("chk").AppearanceCell.BackColor = Color.LightPink
            ' The column is hidden but stays in the view, because the ID routines read "__ID" from
            ' each row.
            GridView.Columns("__ID").Visible = False

            GridView.Columns("chk").Width = 60
            GridView.Columns("Comentarios").Width = 280
            GridView.Columns("Fecha Envío").Width = 130
            GridView.Columns("Fecha Envío").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ' The colon is escaped so it is taken literally as the separator, giving text such as
            ' 05-03-2024 14:30.
            GridView.Columns("Fecha Envío").DisplayFormat.FormatString = "dd-MM-yyyy HH\:mm"
            GridView.Columns("Fecha Envío").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            GridHelper.FixColumns(DataGrid, GridView, String.Empty)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on both success and failure, so the wait form is always closed and the form is
            ' always centred and translated.
            CenterToScreen()
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Shows a 1-based row number in the indicator cell; handle 0 is shown as "1". Negative
    ''' handles, such as group rows, keep their default text.
    ''' </summary>
    Private Sub GridView_RowIndicatorCustomDraw(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim v As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    Private Sub LayoutItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' The caption and the grid mode change together. When checked, whole rows are selected;
        ' when unchecked, single cells are selected.
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selección por &fila")
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Selección &múltiple")
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If

    End Sub

    Private Sub MultiSelectEnabledItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectEnabledItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectEnabledItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Rebinds the grid to the same table behind a wait form. The Finally block closes the
            ' wait form whether or not the rebind throws.
            DataAccess2.BindGridFromCode(DataGrid, TempTabla)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Function fcp_FollowUp_DatoVisibleSeleccionado() As String
        Try
            Dim filas As String = String.Empty
            For i As Integer = 0 To GridView.DataRowCount - 1
                filas += GridView.GetRowCellValue(i, "__ID") & ","
            Next
            If filas.Length > 0 Then filas = filas.Substring(0, filas.Length - 1)
            RowCountItem.Caption = GridView.DataRowCount.ToString
            fcp_FollowUp_DatoVisibleSeleccionado = filas
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Sub DataGridForm5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is ignored. Escape closes the form.
        If e.KeyChar = Chr(Keys.Enter) Then
            Exit Sub
        End If
        If e.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub CloseMenuItem_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts the ticked rows among those that pass the current filter (handles 0 to
    ''' DataRowCount-1). With si = -1 it reads every stored value. With a row handle, that row's
    ''' stored value is replaced by toogle, because during CellValueChanging the new value is not
    ''' yet in the data. Example: rows 0 and 2 are ticked and the user ticks row 1; with si = 1 and
    ''' toogle = True the count is 1 + 1 + 1 = 3 before the edit commits.
    ''' </summary>
    Private Sub fcp_FollowUp_SeleccionarChecks(si As Integer, toogle As Boolean)
        Try
            If actualizando Then Exit Sub
            Try
                Dim colCheckBox As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("chk")
                filasSeleccionadas = 0
                For i As Integer = 0 To GridView.DataRowCount - 1
                    If si = -1 Then
                        If GridView.GetRowCellValue(i, colCheckBox) = True Then filasSeleccionadas += 1
                    Else
                        If i = si Then
                            If toogle Then filasSeleccionadas += 1
                        ElseIf GridView.GetRowCellValue(i, colCheckBox) = True Then
                            filasSeleccionadas += 1
                        End If
                    End If
                Next
            Catch
            Finally
                ' In the Finally block, so the caption is updated even if reading a cell throws
                ' part way through the loop.
                RowCountItem.Caption = filasSeleccionadas.ToString
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fires before the new check value is stored, so the pending value e.Value is passed in to
    ''' give the user immediate feedback.
    ''' </summary>
    Private Sub GridView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanging
        If e.Column.FieldName = "chk" Then fcp_FollowUp_SeleccionarChecks(e.RowHandle, e.Value)
    End Sub

    ''' <summary>
    ''' Once the value is stored, a full recount from the data makes the count match the committed
    ''' values.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        If e.Column.FieldName = "chk" Then fcp_FollowUp_SeleccionarChecks(-1, False)
    End Sub

    'Marcar y desmarcar
    Private Sub fcp_FollowUp_MarcarCheckMultiple(selected As Boolean)
        '//=================================================================================================================
        '// Descripción:    Marcar los checks cuando está visible (filtrados o no)
        '//=================================================================================================================
        Try
            ' Set before any cell is written, so the per-row change events skip counting during
            ' the loop.
            actualizando = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim currCol As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("chk")
            ' Suppresses repainting while many cells change. EndUpdate in the Finally block always
            ' restores it.
            DataGrid.BeginUpdate()

            ' Only rows that pass the current filter are written, so rows filtered out keep their
            ' check state.
            For i As Integer = 0 To GridView.DataRowCount - 1
                GridView.SetRowCellValue(i, currCol, selected)
            Next

        Catch
        Finally
            ' The flag is cleared before the recount; fcp_FollowUp_SeleccionarChecks would return
            ' at once while it is still set.
            DataGrid.EndUpdate()
            actualizando = False
            fcp_FollowUp_SeleccionarChecks(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckAllMenuItem.Click
        fcp_FollowUp_MarcarCheckMultiple(True)
    End Sub

    Private Sub UncheckAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UncheckAllMenuItem.Click
        fcp_FollowUp_MarcarCheckMultiple(False)
    End Sub

    ''' <summary>
    ''' Same flow as fcp_FollowUp_MarcarCheckMultiple, but it writes only the row handles returned
    ''' by GetSelectedRows instead of every filtered row.
    ''' </summary>
    Private Sub fcp_FollowUpSeleccion_Marcar(selected As Boolean)
        '//=================================================================================================================
        '// Descripción:    Marcar los checks de las filas seleccionadas en el grid
        '//=================================================================================================================
        Try
            actualizando = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim currCol As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("chk")
            DataGrid.BeginUpdate()

            Dim selectedRows As Integer() = GridView.GetSelectedRows()

            For Each RowHandle As Integer In selectedRows
                GridView.SetRowCellValue(RowHandle, currCol, selected)
            Next

        Catch
        Finally
            DataGrid.EndUpdate()
            actualizando = False
            fcp_FollowUp_SeleccionarChecks(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckSelectedMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckSelectedMenuItem.Click
        fcp_FollowUpSeleccion_Marcar(True)
    End Sub

    Private Sub UncheckSelectedMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UncheckSelectedMenuItem.Click
        fcp_FollowUpSeleccion_Marcar(False)
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of __ID values from the ticked rows that pass the filter, then
    ''' removes the trailing comma. Example: rows with IDs 7 and 12 ticked give "7,12". No ticked
    ''' rows, or an exception, gives String.Empty.
    ''' </summary>
    Private Function fcp_FollowUpSeleccionar_Filename() As String
        '//=================================================================================================================
        '// Descripción:    Retorna los ID de las filas marcadas separados por coma
        '//=================================================================================================================
        Try
            Dim lista As String = String.Empty
            Dim currCol As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("chk")

            For rowHandle As Integer = 0 To GridView.DataRowCount - 1
                If GridView.GetRowCellValue(rowHandle, currCol) = True Then
                    lista += GridView.GetRowCellValue(rowHandle, "__ID") & ","
                End If
            Next
            If lista.Length > 0 Then lista = lista.Substring(0, lista.Length - 1)
            Return lista
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub ProcessSelectedMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProcessSelectedMenuItem.Click
        ' Commits a check box that is still being edited, so a tick the user just made is included
        ' when the IDs are read.
        GridView.CloseEditor()
        Try
            Dim names As String = fcp_FollowUpSeleccionar_Filename()
            ' An empty list means nothing is ticked, and a warning is shown instead of opening the
            ' preview.
            If names.Length > 0 Then
                Dim ms As String = "Deletes the record with ID """ &
                    names &
                                      """."
                FormLauncher.OpenReportPreview(Me, String.Empty, TranslationModule.Translate("Borrar registros"), ms)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Selecciona al menos una fila o marca uno o más checks."), TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar item runs the same code as the context-menu item.
    ''' </summary>
    Private Sub ProcessSelectedItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ProcessSelectedItem.ItemClick
        ProcessSelectedMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' These toolbar handlers route to the same bulk routines as the menu items above, so both
    ''' entry points behave the same.
    ''' </summary>
    Private Sub CheckAllItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckAllItem.ItemClick
        fcp_FollowUp_MarcarCheckMultiple(True)
    End Sub

    Private Sub UncheckAllItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        fcp_FollowUp_MarcarCheckMultiple(False)
    End Sub

    Private Sub CheckSelectedItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        fcp_FollowUpSeleccion_Marcar(True)
    End Sub

    Private Sub UncheckSelectedItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        fcp_FollowUpSeleccion_Marcar(False)
    End Sub
End Class
