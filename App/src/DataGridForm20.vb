' Lets the user edit the rows of one table that belong to a single parent area, and pushes the
' edits to the database when asked. Load reads the table schema, builds a query filtered by the
' parent value, fills the grid and sets up its columns. Edits stay in the grid, and deleted rows'
' keys are gathered in deletedKeys until SaveChanges hands everything to
' GridHelper.SaveModifiedGridRows. Closing asks what to do with unsaved work, and after any
' successful save it refreshes the lookup controls that opened the form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm20
#Region "Declaraciones"
    ''' <summary>
    ''' Lookup that opened this form; it may be Nothing. It is refreshed on close only if a save
    ''' succeeded.
    ''' </summary>
    Private LookupPadreL As LookUpEdit
    Private TableName As String = "AreasCarga"
    ''' <summary>
    ''' Filled in Load from the table schema and stays Nothing until then; the save routine receives
    ''' it too.
    ''' </summary>
    Private columnInfo As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout during Load; its count sizes blankValues and originalValues.
    ''' </summary>
    Private fieldNames As New List(Of String)
    Private keyField As String
    Private parentValue As String
    ''' <summary>
    ''' Key value of the row to focus after loading; the value "MULTI" skips focusing.
    ''' </summary>
    Private focusValue As String
    Private selectSql As String
    Private querySql As String
    ''' <summary>
    ''' Filter on the parent area; single quotes are doubled, so a parent value O'Neil gives WHERE
    ''' IdArea = 'O''Neil'.
    ''' </summary>
    Private whereSql As String
    Private orderField As String
    Private blankValues As New List(Of String)
    Private originalValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet from the database. They are passed to the
    ''' save and to the pending-changes check, and every LoadData clears them.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private rLookuptemp As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load, not updated on reload; on close it shows whether rows
    ''' were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when a save succeeds, and it gates the lookup refresh in FormClosed.
    ''' </summary>
    Private dataChanged As Boolean = False

    ''' <summary>
    ''' pParentFilter is used both as the WHERE value and as the IdArea given to new rows.
    ''' </summary>
    Public Sub New(Optional idColumnFilter As String = "Id", Optional fConfig As String = "",
                   Optional pParentFilter As String = "", Optional pFocusValue As String = "-1",
                   Optional useFindPanel As Boolean = True, Optional useFilter As Boolean = True, Optional useEmbeddedNavigator As Boolean = True,
                   Optional LookupPadre As LookUpEdit = Nothing, Optional rpsiteoverifica As RepositoryItemLookUpEdit = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        keyField = idColumnFilter
        ' An empty fConfig keeps the designer caption.
        If fConfig.Length > 0 Then Me.Text = fConfig

        Me.LookupPadreL = LookupPadre
        Me.rLookuptemp = rpsiteoverifica
        Me.focusValue = pFocusValue
        Me.parentValue = pParentFilter

        'Mostrar panel de búsqueda
        If useFindPanel Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        'Mostrar panel de filtro
        If useFilter Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub
#End Region

#Region "Eventos del Formulario"
    ''' <summary>
    ''' Sale del form - actualiza el lookup que abrió el formulario
    ''' </summary>
    Private Sub DataGridForm20_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs before the dataChanged check, so the bounds are saved on every close.
        Call FormLauncher.SaveFormBounds(Me)
        If dataChanged Then
            If LookupPadreL IsNot Nothing Then
                GridHelper.RefreshLookUpValue(LookupPadreL)

                ' And evaluates both sides. If the refreshed lookup holds no valid value and rows
                ' were added (say 3 on opening, 4 now), the lookup gets the highest key in the
                ' table.
                If Not GridHelper.ValidateLookUpEdit(LookupPadreL, String.Empty, False, False) And DataView.DataRowCount > initialRowCount Then
                    ' MAX runs over the whole table, not just rows of this parent area.
                    LookupPadreL.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & keyField & ") FROM " & TableName)
                End If
            End If

            If rLookuptemp IsNot Nothing Then
                ' Re-initialised so editors built on this repository item list the rows saved
                ' here.
                GridHelper.InitLookUpRepository(rLookuptemp)
            End If
        End If

    End Sub

    Private Sub DataGridForm20_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' FormClosing runs before FormClosed. Yes saves without reloading, No closes and drops
            ' the edits, and Cancel keeps the form open; the default button is the second one, No.
            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then
                Dim mOption As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Confirm_Discard"), TranslationModule.Translate("Confirm_Discard_Title"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If mOption = Windows.Forms.DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' If the current row fails validation or the save fails, the changes stay
                    ' pending and the form stays open.
                    If DataView.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                    ' Checked again after the save, so if anything is still pending the form stays
                    ' open.
                    If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then e.Cancel = True
                ElseIf mOption = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch

        End Try

    End Sub
#End Region

#Region "Columnas de la grid"
    Private Sub SetConfig_Columns(gv As GridView)
        Try
            ' These column names are fixed; if one is missing, the exception skips the settings
            ' that follow it.
            DataView.Columns("Id").Visible = False
            DataView.Columns("IdArea").Visible = False
            DataView.Columns("Codigo").Width = 240
            DataView.Columns("Descripcion").Width = 380
        Catch
        End Try
    End Sub
#End Region

#Region "Configuración inicial"
    ''' <summary>
    ''' Set properties of the form onload
    ''' </summary>
    Private Sub DataGridForm20_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Call FormLauncher.RestoreFormBounds(Me, 960, 700)
            columnInfo = DataAccess2.GetTableSchema(TableName)
            ' No fields means the schema could not be read, so the form closes from inside Load.
            If columnInfo.Fields Is Nothing Then
                Call XtraMessageBox.Show(TranslationModule.Translate("Select_Datatable_NO_NAME_ERROR"), TranslationModule.Translate("Report"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call Me.Close()
                Exit Sub
            End If

            ' Captions go into columnInfo before ApplyColumnLayout reads it below.
            GridHelper.SetColumnLayoutValue("IdArea", "Área", columnInfo)
            GridHelper.SetColumnLayoutValue("Codigo", "Código", columnInfo)
            GridHelper.SetColumnLayoutValue("Descripcion", "Descripción", columnInfo)

            selectSql = "SELECT * FROM " & TableName
            whereSql = " WHERE IdArea = '" & parentValue.ToString().Replace("'", "''") & "'"
            orderField = "Id"
            querySql = DataAccess.JoinNonEmpty(selectSql, whereSql, orderField)

            LoadData()
            ' Taken after the first load only; reloads do not change it.
            initialRowCount = DataView.DataRowCount
            GridHelper.ApplyColumnLayout(DataView, columnInfo, fieldNames)
            ' Must follow ApplyColumnLayout, which receives fieldNames before its Count is read
            ' here.
            blankValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            originalValues = DataAccess.CreateBlankStrings(fieldNames.Count)

            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly applies the current checked state of both bar items to
            ' the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetConfig_Columns(DataView)
            ' Forces the grid to build its rows so FocusRowByValue can find the target row.
            DataGrid.ForceInitialize()

            If focusValue <> "MULTI" Then
                Call GridHelper.FocusRowByValue(DataView, focusValue, keyField)
            End If

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so translation also runs after an error or after the early Close.
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
#End Region

#Region "Carga de datos"
    ''' <summary>
    ''' Method that load the data from table when start or Reload
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A reload drops grid-side deletions, so old keys must not be deleted on the next
            ' save.
            deletedKeys.Clear()

            ' If the fill throws, the grid keeps its previous data source.
            DataGrid.DataSource = DataAccess2.FillDataTable(querySql, "Datos")

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Borra las filas seleccionadas tras confirmarlo
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Confirm_Delete"), TranslationModule.Translate("Confirm_Delete_Title"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Rows leave only the grid here; the database changes on the next save.
                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
            Else
                Return
            End If
        Catch
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub
#End Region

#Region "Main Menú Controls"
    ''' <summary>
    ''' Show or Hide Find panel
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The panel stays open (AlwaysVisible) only while the bar item is checked.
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

    ''' <summary>
    ''' Show or Hide AutoFilter Panel
    ''' </summary>
    Private Sub AutoFilterItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Guarda los cambios de la rejilla
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If
    End Sub

    Private Sub SaveChanges(reloadAfterSave As Boolean)
        Try
            SaveItem.Enabled = False
            ' selectSql is passed without the WHERE filter. A True result marks dataChanged, and
            ' only the save button reloads afterwards, because the closing path passes False.
            If GridHelper.SaveModifiedGridRows(Me, DataView, TableName, selectSql, keyField, columnInfo, fieldNames, blankValues, deletedKeys, Nothing, Nothing, False) Then
                dataChanged = True
                If reloadAfterSave Then LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
#End Region

#Region "Grid Events"
    Private Sub DataView_InvalidRowException(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's default error dialog; the row stays invalid and focus
        ' remains on it.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Comprueba que las columnas obligatorias no estén vacías
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)
            ' IdArea is normally filled by InitNewRow but is still checked, since it can be
            ' cleared by hand.
            Call GridHelper.ValidateColumnNotEmpty(View, "IdArea", e, True)
            Call GridHelper.ValidateColumnNotEmpty(View, "Codigo", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Borra las filas seleccionadas al pulsar Supr
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' Uses the same confirmation as DeleteItem_ItemClick; any answer but Yes leaves the grid
        ' unchanged.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Confirm_Delete"), TranslationModule.Translate("Confirm_Delete_Title"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
            Else
                Return
            End If
        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' The menu items reuse the bar handlers, which ignore their sender and argument values.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub
#End Region

#Region "Define el tamaño y edita la vista"
    ''' <summary>
    ''' Initialize a new row
    ''' </summary>
    Private Sub AddRowItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Limita la longitud del editor según el Tag de la columna
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As System.Object, e As System.EventArgs) Handles DataView.ShownEditor
        Try
            ' An Integer Tag on the focused column caps the text length; a Tag of 50 limits the
            ' editor to 50 characters.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                Dim e1 As RepositoryItemTextEdit = DirectCast(DataView.ActiveEditor, TextEdit).Properties
                e1.MaxLength = CInt(Math.Truncate(DataView.FocusedColumn.Tag))
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Set_Max_Chars_On_Column: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataView_InitNewRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        ' Giving new rows the parent value keeps them inside this form's WHERE filter after a
        ' reload.
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("IdArea"), parentValue)
    End Sub

    Private Sub DataGridForm20_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row here, while reloading is on RefreshItem; F6 saves and F7 deletes.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
#End Region

End Class
