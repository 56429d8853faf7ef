' Shows the rows of one database table in an editable grid and lets the user add, delete and save
' rows. A positive id passed to the constructor narrows the grid, the search lookup and new rows
' to one parent. Load reads the table schema first, then builds and runs the SELECT, lays out the
' columns, and attaches lookup editors to two columns. ListaGrabar is shared by the delete helper,
' the save helper, the reload and the close check. Saving from the toolbar and from the close
' prompt both commit the active editor and the current row before calling the save helper.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordGridForm42
    ''' <summary>
    ''' Lookup editor handed in by the caller; it is refreshed after this form closes so the
    ''' caller's list reflects saved changes.
    ''' </summary>
    Dim lkpEmpresaDef As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for the schema read, the SELECT and the save helper.
    ''' </summary>
    Dim SQLd As String = "Incrementomes"
    Dim BDaño As ProcessingState.ColumnLists = Nothing 'Estructura que va mantener los datos de todos los campos
    ''' <summary>
    ''' Filled by ApplyColumnLayout during Load; its Count sizes the two blank position lists built
    ''' right after.
    ''' </summary>
    Dim listacamposFg As New List(Of String)
    Dim Phases As String
    Dim vCodigoDaño As String
    ''' <summary>
    ''' Unfiltered SELECT, passed to the save helper; CargarTablaSQLConFiltros is the one actually
    ''' used to fill the grid.
    ''' </summary>
    Dim CargarTablaSQL As String
    Dim CargarTablaSQLConFiltros As String
    Dim WhereFiltrosGrid As String
    Dim CampoOrden As String
    Dim ListaCamposGuardarPosic As New List(Of String)
    Dim ListaPosicion As New List(Of String)
    Dim ListaGrabar As New List(Of String)
    Dim RepositoryItemLkpEdit As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Dim RepositoryItemSLookUpEdit As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
    ''' <summary>
    ''' Zero means no parent filter. A positive value filters the grid query and the search lookup,
    ''' and is preset into Calorie on new rows.
    ''' </summary>
    Public ParentId As Integer

    ''' <summary>
    ''' AplicaFiltro and Aplicaid only set whether the find-panel and auto-filter bar items are
    ''' visible. vDaño is the value of the Phases column whose row gets focus once Load finishes.
    ''' </summary>
    Public Sub New(Optional ByVal nombre_campo As String = "Id", Optional ByVal paso As String = "", Optional ByVal vDaño As String = "-1", Optional ByVal AplicaFiltro As Boolean = True, Optional ByVal Aplicaid As Boolean = True, Optional ByVal Trozas As Boolean = True, Optional ByVal lkpDefault As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal ccod As Integer = 0)
        InitializeComponent()
        Phases = nombre_campo
        ParentId = ccod
        ' With paso "X" the caption becomes the translated prefix followed by " para X"; with an
        ' empty paso the designer caption is kept.
        If paso.Length > 0 Then Text = TranslationModule.Translate("") & " para " & paso
        lkpEmpresaDef = lkpDefault
        vCodigoDaño = vDaño
        If AplicaFiltro = True Then Me.FindPanelItem.Visibility = BarItemVisibility.Always Else Me.FindPanelItem.Visibility = BarItemVisibility.Never
        If Aplicaid = True Then Me.AutoFilterItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Runs after the close is final, so it never sees a close that FormClosing cancelled.
    ''' </summary>
    Private Sub BaseFormCierre(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If lkpEmpresaDef IsNot Nothing Then GridHelper.RefreshLookUpValue(lkpEmpresaDef)
    End Sub
    ''' <summary>
    ''' Yes saves without reloading and then lets the form close. No closes and discards the edits.
    ''' Cancel keeps the form open. If anything throws here, the close goes ahead.
    ''' </summary>
    Private Sub BaseFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'Si la tabla de datos tiene información sin grabar en la BBDD pregunta al usuario si quiere guardar antes de perder los datos.
            If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, ListaGrabar) Then
                Dim PreguntaGrabar = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Hay información que aún no se ha grabado."), TranslationModule.Translate("Guardar información"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If PreguntaGrabar = Windows.Forms.DialogResult.Yes Then
                    Me.MainGridView.CloseEditor()
                    ' UpdateCurrentRow returns False when the row fails ValidateRow; the form then
                    ' stays open so the user can correct it.
                    If Me.MainGridView.UpdateCurrentRow() Then
                        'Grabo los datos
                        EventoClickGrabar(False)
                        ' Checking again after the save keeps the form open whenever rows are
                        ' still pending, for example when the save helper did not store them.
                        If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, ListaGrabar) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf PreguntaGrabar = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
#Region "Inicializa y Carga"
    ''' <summary>
    ''' Swallows any exception from SetupEditors, so Load continues with the columns' default
    ''' editors.
    ''' </summary>
    Private Sub InicializaEditores()
        Try
            SetupEditors()
        Catch
        End Try
    End Sub
    Public Sub SetupEditors()
        Try
            ' Tag holds the source string handed to the bind call on the next line. Reading it
            ' back through CStr keeps both uses identical.
            RepositoryItemLkpEdit.Tag = "" & DataAccess.FalseText & ""
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLkpEdit, CStr(RepositoryItemLkpEdit.Tag), "Calorie", "Id_Desemp", String.Empty, False, 14)
            Grid.RepositoryItems.Add(RepositoryItemLkpEdit)
            MainGridView.Columns("Calorie").ColumnEdit = RepositoryItemLkpEdit

            Dim WhereCons As String = String.Empty
            ' With ParentId 7 the search query gains " and (id_dano = 7 )". With 0 no extra
            ' condition is added.
            If ParentId > 0 Then
                WhereCons = " and (id_dano = " & ParentId.ToString & " )"
            End If
            ' Built as a query string and stored in Tag, which BindSearchLookUpFromQuery then
            ' receives as its source.
            RepositoryItemSLookUpEdit.Tag = "id_comercial" & MainMenuHelper.EditionName & "(select Login + '/' + Nombre, Id, 1 as visible from datos where visible=1 " & WhereCons & DataAccess.FormatLabelText(")Sociedades", "Nombre", False) & ""
            GridHelper.BindSearchLookUpFromQuery(RepositoryItemSLookUpEdit, RepositoryItemSLookUpEdit.View, CStr(RepositoryItemSLookUpEdit.Tag), "id_incremento", "Radial", String.Empty, True)
            Grid.RepositoryItems.Add(RepositoryItemSLookUpEdit)
            ' The column must exist in the view before this line runs, which is why Load fills the
            ' grid before calling InicializaEditores.
            MainGridView.Columns("id_comercial").ColumnEdit = RepositoryItemSLookUpEdit

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' With a parent set, Calorie is hidden because InitNewRow fills it with ParentId. Without one
    ''' it stays visible at width 200 so the user can pick it.
    ''' </summary>
    Private Sub CamposEditablesYanchoColumnas(ByVal sender As GridView)
        Try

            MainGridView.Columns("id_incremento").Visible = False
            If ParentId = 0 Then
                MainGridView.Columns("Calorie").Width = 200
            Else
                MainGridView.Columns("Calorie").Visible = False
            End If
            MainGridView.Columns("id_comercial").Width = 200
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Construimos la sentencia sql que se va utilizar para cargar el grid
    ''' </summary>
    Public Sub BuildQuery()
        Try
            ' For ParentId 4 the parts are "SELECT * FROM Incrementomes", " where id_dano=4" and
            ' the order field id_incremento, which JoinNonEmpty combines. With ParentId 0 the
            ' where part is empty.
            CargarTablaSQL = "SELECT * FROM " & SQLd
            If ParentId > 0 Then
                WhereFiltrosGrid = " where id_dano=" & CStr(ParentId) & ""
            Else
                WhereFiltrosGrid = String.Empty
            End If
            CampoOrden = "id_incremento"
            CargarTablaSQLConFiltros = DataAccess.JoinNonEmpty(CargarTablaSQL, WhereFiltrosGrid, CampoOrden)
            ' Runs the fill right away, so every call to BuildQuery also reloads the grid.
            CargaDatosGridFiltro()
        Catch
        End Try
    End Sub
    Private Sub formularioCarga(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 490, 450)
            ' Everything after this reads BDaño, so the schema check has to come first. When
            ' Fields is Nothing, the form closes and Load stops.
            BDaño = DataAccess2.GetTableSchema(SQLd)
            If BDaño.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("La Tabla da‚os en la Bases de Datos no coincide."), TranslationModule.Translate("Tabla Oxidada"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Both layout values are set on BDaño before it is passed to ApplyColumnLayout below.
            GridHelper.SetColumnLayoutValue("Calorie", "Id_Desemp", BDaño)
            GridHelper.SetColumnLayoutValue("id_comercial", "id_comercial", BDaño)
            ' Fills the grid before the layout and editor steps, which address columns by field
            ' name.
            BuildQuery()
            GridHelper.ApplyColumnLayout(MainGridView, BDaño, listacamposFg)
            ' Blank entries, one per field. ListaCamposGuardarPosic is handed to the save helper
            ' on every save.
            ListaCamposGuardarPosic = DataAccess.CreateBlankStrings(listacamposFg.Count)
            ListaPosicion = DataAccess.CreateBlankStrings(listacamposFg.Count)
            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers with Nothing applies the designer's checked states of both bar
            ' items to the view at start-up.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            InicializaEditores()
            CamposEditablesYanchoColumnas(MainGridView)
            ' Forces the grid to finish initialising so the focus search below can find the row.
            Me.Grid.ForceInitialize()
            ' The value "Color" skips the focus step. Any other value, including the default "-1",
            ' is searched in the Phases column.
            If vCodigoDaño <> "Color" Then
                GridHelper.FocusRowByValue(MainGridView, vCodigoDaño, Phases)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after the schema check closes the form, so the form is always translated.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)

        End Try
    End Sub
    Private Sub btnDevexAplicaFilt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        CargaDatosGridFiltro()
    End Sub
    ''' <summary>
    ''' The Exit Sub inside Try still runs Finally, so the wait form closes when the fill returns
    ''' Nothing.
    ''' </summary>
    Private Sub CargaDatosGridFiltro()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' ListaGrabar feeds the unsaved-changes check on close and the delete helper. It is
            ' emptied on every successful reload; a failed fill gives Nothing and changes neither.
            Dim table As DataTable = DataAccess2.FillDataTable(CargarTablaSQLConFiltros, "")
            If table Is Nothing Then Exit Sub
            ' Binding a new table replaces the old one, so edits that were not saved are lost on
            ' Refresh.
            Grid.DataSource = table
            ListaGrabar.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region
#Region "acciones QAT"
    ''' <summary>
    ''' Both the print and the preview button open the preview.
    ''' </summary>
    Private Sub btnDevexImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Checked makes the find panel allowed and always shown. Unchecked disallows it and hides
        ' it.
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
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub btnDevexGrabar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        ' CloseEditor pushes the value still being typed into the row. UpdateCurrentRow then
        ' validates and posts it, and a False result skips the save.
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() = True Then
            EventoClickGrabar(True)
        End If
    End Sub

    ''' <summary>
    ''' The toolbar passes True, so a successful save reloads the grid and clears ListaGrabar. The
    ''' close prompt passes False because the form is about to go away.
    ''' </summary>
    Private Sub EventoClickGrabar(ByVal recargar As Boolean)
        Try
            ' The Save item is disabled while the helper runs and re-enabled in Finally, even on
            ' failure, so a double click cannot start a second save.
            SaveItem.Enabled = False
            ' The reload only happens when the helper reports success. Otherwise the edited rows
            ' stay in the grid for another try.
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, SQLd, CargarTablaSQL, Phases, BDaño, listacamposFg, ListaCamposGuardarPosic, ListaGrabar, Nothing, Nothing, False) Then
                If recargar = True Then
                    'Recargo tabla datos
                    CargaDatosGridFiltro()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Borrar filas seleccionadas en el grid tras pedir confirmación al usuario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDevexBorrar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes deletes; No and Cancel both leave the rows alone. The default button is the
            ' second one, so pressing Enter does not delete.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Va a borrar todas las filas seleccionadas del grid." & vbNewLine & "Tenga en cuenta, que puede que estén condicionadas por el filtro, y las oculte." & vbNewLine & "¿Seguro que desea borrar estas filas del grid?"), TranslationModule.Translate("Borrará filas de tabla permanentemente"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Receives the same ListaGrabar that the close check and the save helper read
                ' later.
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, ListaGrabar, Phases)
            End If
        Catch : End Try
    End Sub
    ''' <summary>
    '''Añade una fila al grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub EventClickAñadirRegistroNuevo(ByVal sender As Object, ByVal e As EventArgs) Handles ContextAddMenuItem.Click
        ' AddNewRow raises InitNewRow, which presets Calorie when ParentId is positive.
        MainGridView.AddNewRow()
    End Sub
    Private Sub EventClickSelecionarTodasFilas(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub
    Private Sub EventClickLimpiarSeleccion(ByVal sender As Object, ByVal e As EventArgs) Handles ContextClearMenuItem.Click
        MainGridView.ClearSelection()
    End Sub
    ''' <summary>
    '''Añade una fila al grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub clickBarraQATAñadirRegistroNuevo(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainGridView.AddNewRow()
    End Sub
#End Region

#Region "Grid"
    Private Sub GridDataError(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction stops the grid's own error dialog, so a row that fails ValidateRow keeps focus
        ' without a message box.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Evento que salta al validar la fila. Se valida los campos obligatorios.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MainGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim vista As GridView = CType(sender, GridView)
            ' Both columns are required. When ParentId is positive, Calorie is hidden but filled
            ' by InitNewRow, so new rows still pass.
            GridHelper.ValidateColumnNotEmpty(vista, "Calorie", e, True)
            GridHelper.ValidateColumnNotEmpty(vista, "id_comercial", e, True)
        Catch : End Try
    End Sub
    Private Sub GrdVistAñoKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grid.KeyDown
        ' Repeats the toolbar's confirmation, so the Delete key and the Delete button behave the
        ' same way.
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Va a borrar todas las filas seleccionadas del grid." & vbNewLine & "Tenga en cuenta, que puede que estén condicionadas por el filtro, y las oculte." & vbNewLine & "¿Seguro que desea borrar estas filas del grid?"), TranslationModule.Translate("Borrará filas de tabla permanentemente"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, ListaGrabar, Phases)
            End If
        End If
    End Sub
    Private Sub GridfilaNueva(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainGridView.InitNewRow
        Try
            If ParentId > 0 Then
                ' During InitNewRow the focused handle is the new row, so the value lands on that
                ' row.
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns.Item("Calorie"), ParentId)
            End If
        Catch : End Try
    End Sub
    Private Sub VistaEditorMostrado(ByVal sender As Object, ByVal e As EventArgs) Handles MainGridView.ShownEditor
        Try
            Dim vista As GridView = CType(sender, GridView)
            ' Only the id_comercial search lookup is adjusted. Each time it opens, its columns are
            ' rebuilt, the first is hidden, and the popup is resized to fit.
            If vista.FocusedColumn.FieldName = "id_comercial" AndAlso TypeOf vista.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = CType(vista.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch : End Try
    End Sub
#End Region

    Private Sub FormularioKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the same handler as the matching
        ' toolbar item.
        If e.KeyCode = Keys.F5 Then clickBarraQATAñadirRegistroNuevo(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then btnDevexGrabar_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then btnDevexBorrar_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The context-menu Save goes through the toolbar handler, so it also commits the editor first.
    ''' </summary>
    Private Sub PopupMenúPrincipal_GrabarClic(sender As System.Object, e As EventArgs) Handles ContextSaveMenuItem.Click
        btnDevexGrabar_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The context-menu Delete asks for the same confirmation as the toolbar.
    ''' </summary>
    Private Sub PopupMenúPrincipal_OpciónClic(sender As System.Object, e As EventArgs) Handles ContextDeleteMenuItem.Click
        btnDevexBorrar_ItemClick(Nothing, Nothing)
    End Sub

End Class
