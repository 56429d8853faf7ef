' Shows the rows of a templates table in a DevExpress grid with an extra check box column, and
' opens a report for the checked rows. The constructor picks the table and sets the toolbar and
' selection options, and Load fills the grid from that table. Load then applies the toolbar
' toggles through their CheckedChanged handlers and formats the columns. Checking cells or using
' the bulk check commands keeps the count label current through calcular_selecciones. The copy
' commands join the checked IDReferencia values into a regular expression and pass the query built
' from it to the report viewer.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class CheckedRowsForm

    ''' <summary>
    ''' Table read by data1__default and RefreshItem: "templates_test" when DataAccess.IsLocalMode
    ''' is True, otherwise "templates".
    ''' </summary>
    Private tabla1 As String
    Private nombre_boton As String
    Private dataview1 As DevExpress.XtraGrid.Views.Base.BaseView
    Private colsel As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Count of checked rows last computed by calcular_selecciones and shown in CountLabelItem.
    ''' </summary>
    Private selectedcount As Integer
    ''' <summary>
    ''' Set while a bulk check or uncheck runs, so that calcular_selecciones does nothing until the
    ''' bulk method runs one recount at the end.
    ''' </summary>
    Private actualizando_seleccion As Boolean = False

    Public Sub New(Optional inancho As Integer = 1024,
            Optional ini As Integer = 728,
            Optional pnombre_boton As String = "",
            Optional ptitulo_ventana As String = "",
            Optional bpbuscar As Boolean = True,
            Optional bpfiltros As Boolean = True,
            Optional bpgrupos As Boolean = True,
            Optional bpsalir As Boolean = True,
            Optional bpagregar As Boolean = True,
            Optional bpeliminar As Boolean = True,
            Optional bpeditar As Boolean = True,
            Optional bpguardar As Boolean = True,
            Optional bpExportar As Boolean = True)

        InitializeComponent()
        If (DataAccess.IsLocalMode = True) Then
            tabla1 = "templates_test"
        Else
            tabla1 = "templates"
        End If

        nombre_boton = pnombre_boton
        ' Each flag is passed through GridHelper.BoolToIndex to set the visibility of one bar
        ' item; the pairing follows the code, so bpsalir controls AutoFilterItem and bpeliminar
        ' controls MultiSelectToggleItem.
        Me.MainSubItem.Visibility = GridHelper.BoolToIndex(bpbuscar)
        Me.FindPanelItem.Visibility = GridHelper.BoolToIndex(bpfiltros)
        Me.GroupPanelItem.Visibility = GridHelper.BoolToIndex(bpgrupos)
        Me.AutoFilterItem.Visibility = GridHelper.BoolToIndex(bpsalir)
        Me.FilterEditorItem.Visibility = GridHelper.BoolToIndex(bpagregar)
        Me.MultiSelectToggleItem.Visibility = GridHelper.BoolToIndex(bpeliminar)
        Me.MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(bpeditar)

        ' Load later calls MultiSelectModeItem_CheckedChanged and
        ' MultiSelectToggleItem_CheckedChanged, which overwrite these two selection options from
        ' the items' Checked states.
        DataView.OptionsSelection.MultiSelect = bpguardar
        If bpExportar = True Then
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    ''' <summary>
    ''' Saves the window bounds, which FormLauncher.RestoreFormBounds applies again in Load.
    ''' </summary>
    Private Sub CheckedRowsForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Loads the whole table with an empty second argument, then adds the local check box column
    ''' that the selection methods read by the field name "seleccionar".
    ''' </summary>
    Private Sub data1__default()
        Dim dt1 As DataTable
        dt1 = DataAccess2.FillDataTable(Me.tabla1, String.Empty)

        Dim column As New DataColumn("seleccionar", System.Type.GetType("System.Boolean"))
        ' The column never holds DBNull and new rows start as False, so the "= True" tests
        ' elsewhere always compare a Boolean.
        column.AllowDBNull = False
        column.DefaultValue = False
        dt1.Columns.Add(column)
        ' Moves the check box column to the second position; this needs the loaded table to have
        ' at least one column.
        dt1.Columns("seleccionar").SetOrdinal(1)
        DataGrid.DataSource = dt1.DefaultView
    End Sub

    ''' <summary>
    ''' Makes every grid column read-only; Load then re-enables editing only on "seleccionar", so
    ''' the check box is the only cell a user can change.
    ''' </summary>
    Private Sub columnas_default()
        Dim i As Integer
        For i = 0 To DataView.Columns.Count - 1
            DataView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    Private Sub CheckedRowsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Checks access to feature 34; on failure it closes the wait form, shows the message
            ' and closes the form. The Finally block still runs after the Return, so the form is
            ' centered and translated even then.
            If MainMenuHelper.IsFeatureAllowed(34, "Gestor de plantillas") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No tiene permisos sobre el módulo: ") & CStr(34) & ". Consulte con el administrador del sistema." & AppHelper.AppInfo,
                    TranslationModule.Translate("Error"),
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' The wait form stays up until Finally closes it. The catch block closes it as well
            ' before the error box so that it cannot cover the message.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 730, 750)
            data1__default()
            DataView.OptionsBehavior.Editable = True
            DataView.OptionsFind.HighlightFindResults = True

            '#generar flag
            FindPanelItem.Checked = True
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ' These two calls replace the MultiSelect and MultiSelectMode values set in the
            ' constructor with the states of the bar items.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectToggleItem_CheckedChanged(Nothing, Nothing)
            columnas_default()
            ' Must run after columnas_default, which would otherwise make the check box read-only
            ' again.
            DataView.Columns("seleccionar").OptionsColumn.AllowEdit = True
            DataView.Columns("seleccionar").Fixed = FixedStyle.Left
            DataView.Columns("seleccionar").AppearanceCell.BackColor = Color.LightPink
            ' These calls expect the table to have IDReferencia, Nombre and FechaR columns; if one
            ' is missing, the Catch block shows the exception message.
            DataView.Columns("IDReferencia").Visible = False

            DataView.Columns("seleccionar").Width = 60
            DataView.Columns("Nombre").Width = 280
            DataView.Columns("FechaR").Width = 130
            DataView.Columns("FechaR").DisplayFormat.FormatType = FormatType.Custom
            DataView.Columns("FechaR").DisplayFormat.FormatString = "dd-MMM-yyyy HH:mm"
            DataView.Columns("FechaR").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            GridHelper.FixColumns(DataGrid, DataView, String.Empty)

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.CenterToScreen()
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the find panel. AllowFindPanel and AlwaysVisible are both set so that the
    ''' state stays as the toggle leaves it.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        DataView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Writes one-based row numbers in the row indicator; row handle 0 shows "1". Negative handles,
    ''' such as group rows, keep their default text.
    ''' </summary>
    Private Sub DataView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles DataView.CustomDrawRowIndicator
        Dim view = DirectCast(sender, GridView)

        If Not e.Info.IsRowIndicator Or e.RowHandle < 0 Then
            Return
        End If

        e.Info.DisplayText = ((e.RowHandle) + 1).ToString()
    End Sub

    Private Sub ToggleLayoutItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToggleLayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(DataView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(DataView)
    End Sub

    Private Sub ClearFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearFilterItem.ItemClick
        GridHelper.SetColumnsVisibility(DataView, False, False, False)
    End Sub

    Private Sub ShowFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowFilterItem.ItemClick
        GridHelper.SetColumnsVisibility(DataView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Todos")
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Ninguno")
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectToggleItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectToggleItem.CheckedChanged
        DataView.OptionsSelection.MultiSelect = MultiSelectToggleItem.Checked
    End Sub

    ''' <summary>
    ''' Rebinds the grid through DataAccess2.BindGridFromCode. Errors are ignored, and Finally
    ''' always closes the wait form.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, tabla1)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        DataView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Joins the IDReferencia values of every data row in the view with "|" and shows the row count
    ''' in CountLabelItem. IDs 5 and 9 give "5|9". On any error it returns an empty string.
    ''' </summary>
    Private Function ObtenerReferencias() As String
        Try
            Dim retstring As String = String.Empty
            For i As Integer = 0 To DataView.DataRowCount - 1
                retstring += DataView.GetRowCellValue(i, "IDReferencia") & "|"
            Next
            ' Removes the trailing separator: "5|9|" becomes "5|9". An empty view keeps the empty
            ' string.
            If retstring.Length > 0 Then retstring = retstring.Substring(0, retstring.Length - 1)
            CountLabelItem.Caption = DataView.DataRowCount.ToString
            Return retstring

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form; Return is ignored.
    ''' </summary>
    Private Sub CheckedRowsForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Return) Then
            Return
        End If
        If e.KeyChar = Chr(Keys.Escape) Then Me.Close()
    End Sub

    Private Sub ExtraMenuItem_Click(sender As Object, e As EventArgs) Handles ExtraMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts checked rows into selectedcount and CountLabelItem. With rowI = -1 it reads every
    ''' committed value. Otherwise it uses the pending value for row rowI, because during
    ''' CellValueChanging the cell still holds the old value. Example: rows 0 and 2 checked, user
    ''' unchecks row 2: rowI = 2 and value = False give 1.
    ''' </summary>
    Private Sub calcular_selecciones(rowI As Integer, value As Boolean)
        Try
            If actualizando_seleccion = True Then Return
            Try
                Dim col As DevExpress.XtraGrid.Columns.GridColumn
                col = DataView.Columns.ColumnByFieldName("seleccionar")
                selectedcount = 0
                For i = 0 To DataView.DataRowCount - 1
                    If rowI = -1 Then
                        If (DataView.GetRowCellValue(i, col) = True) Then selectedcount += 1
                    Else
                        If i = rowI Then
                            If (value = True) Then selectedcount += 1
                        Else
                            If (DataView.GetRowCellValue(i, col) = True) Then selectedcount += 1
                        End If
                    End If
                Next
            Catch
            Finally
                ' The label is updated in Finally, so a failure partway still shows the partial
                ' count.
                CountLabelItem.Caption = selectedcount.ToString
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gives the label the new count while the cell is still being edited, before the value is
    ''' committed.
    ''' </summary>
    Private Sub DataView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanging
        If e.Column.FieldName = "seleccionar" Then calcular_selecciones(e.RowHandle, e.Value)
    End Sub

    ''' <summary>
    ''' Recounts from the committed values once the edit is stored, so the label matches the data.
    ''' </summary>
    Private Sub DataView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged
        If e.Column.FieldName = "seleccionar" Then calcular_selecciones(-1, False)
    End Sub

    ''' <summary>
    ''' Sets the check box of every data row in the view to estado. The flag and BeginUpdate stop a
    ''' recount and repaint for each row. Finally ends the update, clears the flag and runs one full
    ''' recount.
    ''' </summary>
    Private Sub SeleccionarTodoXColumna(estado As Boolean)
        Try
            actualizando_seleccion = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            col = DataView.Columns.ColumnByFieldName("seleccionar")
            DataGrid.BeginUpdate()
            For i = 0 To DataView.DataRowCount - 1
                DataView.SetRowCellValue(i, col, estado)
            Next
        Catch

        Finally
            DataGrid.EndUpdate()
            actualizando_seleccion = False
            calcular_selecciones(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        SeleccionarTodoXColumna(True)
    End Sub

    Private Sub DeseleccionarTodoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        SeleccionarTodoXColumna(False)
    End Sub

    ''' <summary>
    ''' Like SeleccionarTodoXColumna, but only for the row handles returned by GetSelectedRows, so
    ''' the result depends on the current MultiSelect settings.
    ''' </summary>
    Private Sub SeleccionarTodoXSeleccionActiva(estado As Boolean)
        Try
            actualizando_seleccion = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            col = DataView.Columns.ColumnByFieldName("seleccionar")
            DataGrid.BeginUpdate()
            For Each i As Integer In DataView.GetSelectedRows
                DataView.SetRowCellValue(i, col, estado)
            Next
        Catch

        Finally
            DataGrid.EndUpdate()
            actualizando_seleccion = False
            calcular_selecciones(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CheckSelectedMenuItem.Click
        SeleccionarTodoXSeleccionActiva(True)
    End Sub

    Private Sub AnularToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckSelectedMenuItem.Click
        SeleccionarTodoXSeleccionActiva(False)
    End Sub

    ''' <summary>
    ''' Returns the IDReferencia of each checked data row in the view, joined with "|" and with no
    ''' trailing separator. Returns an empty string when none are checked or an error occurs.
    ''' </summary>
    Private Function ObtenerReferenciasSeleccionadas() As String
        Try
            'Verificar fila por fila que tenga marcado true y asignar al retorno del query    
            Dim retstring As String = String.Empty
            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            col = DataView.Columns.ColumnByFieldName("seleccionar")
            For i = 0 To DataView.DataRowCount - 1
                If (DataView.GetRowCellValue(i, col) = True) Then
                    retstring += DataView.GetRowCellValue(i, "IDReferencia") & "|"
                End If
            Next
            If retstring.Length > 0 Then retstring = retstring.Substring(0, retstring.Length - 1)
            Return retstring
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        ' Commits a check box still being edited, so the checked value just clicked is included in
        ' the result.
        DataView.CloseEditor()
        Try
            Dim aIDRuta As String = ObtenerReferenciasSeleccionadas()
            If aIDRuta.Length > 0 Then
                ' The IDs become one alternation anchored with ^ and $, so "5|9" matches only
                ' IDReferencia values exactly 5 or 9. Backslashes and single quotes are doubled
                ' before the list goes into the quoted SQL literal.
                Dim sqlQuery As String = "SELECT * FROM `templates` WHERE 1=1 AND `IDReferencia` REGEXP '^(" & aIDRuta.Replace("\", "\\").Replace("'", "''") & ")$' group by `IDReferencia`;"
                FormLauncher.OpenReportViewer(Me, String.Empty, TranslationModule.Translate("Categorías"), sqlQuery)
            Else
                ' An empty result, whether from no checked rows or from an error, ends up here.
                XtraMessageBox.Show(TranslationModule.Translate("Debe seleccionar una categoría primero"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar copy item and the context menu item share the same code.
    ''' </summary>
    Private Sub CopyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CopyItem.ItemClick
        CopyMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub CheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        SeleccionarTodoXColumna(True)
    End Sub

    Private Sub UncheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        SeleccionarTodoXColumna(False)
    End Sub

    Private Sub CheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        SeleccionarTodoXSeleccionActiva(True)
    End Sub

    Private Sub UncheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        SeleccionarTodoXSeleccionActiva(False)
    End Sub
End Class
