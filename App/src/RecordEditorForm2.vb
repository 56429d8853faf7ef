Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditorForm2
#Region " Miembros "
	''' <summary>
	''' Identificador de la grid
	''' </summary>
	Private gridId As String
	''' <summary>
	''' Nombre de la grid
	''' </summary>
	Private gridName As String
	''' <summary>
	''' Valor de la fila a enfocar al cargar los datos
	''' </summary>
	Private focusValue As String
	''' <summary>
	''' Estructura de las columnas de la grid
	''' </summary>
	Private columnLists As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
	''' <summary>
	''' Conjunto de alias de las columnas de la grid
	''' </summary>
	Private columnAliases As New List(Of String)
	''' <summary>
	''' Consulta select para obtener los datos de la grid
	''' </summary>
	Private selectQuery As String = String.Empty
	''' <summary>
	''' Conjunto de datos por defecto de las columnas
	''' </summary>
	Private defaultValues As New List(Of String)
	''' <summary>
	''' Conjunto de restricciones de acceso a los datos (columnas)
	''' </summary>
	Private accessRestrictions As New List(Of String)
	''' <summary>
	''' Conjunto de elementos eliminados
	''' </summary>
	Private deletedKeys As New List(Of String)
	''' <summary>
	''' Repository Look Up a actualizar
	''' </summary>
	Private targetRepository As RepositoryItemLookUpEdit
	''' <summary>
	''' Valor adicional para la estructura de columnas
	''' </summary>
	Private addText As String
	''' <summary>
	''' LookUpEdit a actualizar
	''' </summary>
	Private targetLookUp As LookUpEdit
	''' <summary>
	''' Número de filas inicial
	''' </summary>
	Private initialRowCount As Integer = 0
	''' <summary>
	''' Indica si se ha modificado la grid
	''' </summary>
	Private isModified As Boolean = False
	''' <summary>
	''' Almacena el id de rol que determina si un usuario tiene permisos de actualización
	''' </summary>
	Private roleId As Integer = 0
	''' <summary>
	''' Indica si el formulario se está cerrando por carencia de permisos
	''' </summary>
	Private closingForPermissions As Boolean = False
#End Region
#Region " Constructor "
	''' <summary>
	''' Constructor para la clase
	''' </summary>
	Public Sub New(ByVal gridId As String, ByVal gridName As String, ByVal title As String, Optional ByVal width As Integer = 450, Optional ByVal height As Integer = 500, Optional ByVal focusValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal reserved As Boolean = True, Optional ByVal lookUp As LookUpEdit = Nothing, Optional ByVal addText As String = "", Optional ByVal repository As RepositoryItemLookUpEdit = Nothing, Optional ByVal roleId As Integer = 0)
		' Llamada necesaria para el Diseñador de Windows Forms.
		InitializeComponent()
		' Agregue cualquier inicialización después de la llamada a InitializeComponent().
		Me.gridId = gridId
		Me.gridName = gridName
		Me.Text = title
		Me.roleId = roleId
		Me.Size = New System.Drawing.Size(width, height)
		Me.targetLookUp = lookUp
		Me.targetRepository = repository
		Me.focusValue = focusValue
		Me.addText = addText
		' Hiding an item does not change its Checked state, and Load still applies that state to
		' the grid.
		If showFindPanel Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		If showAutoFilter Then AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
	End Sub
#End Region
#Region " Métodos "
	''' <summary>
	''' Evento que se produce al cerrarse el formulario
	''' </summary>
	Private Sub RecordEditorForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
		'Guardamos la posición y el tamaño del formulario
		FormLauncher.SaveFormBounds(Me)
		' isModified is set only by a successful SaveRecords, so closing without a save leaves the
		' caller's lookup and repository untouched.
		If isModified Then
			If targetLookUp IsNot Nothing Then
				GridHelper.RefreshLookUpValue(targetLookUp)
				' The lookup value is replaced only when its current value does not validate and
				' the grid ends with more rows than it had at load; "And" evaluates both sides
				' every time.
				If Not GridHelper.ValidateLookUpEdit(targetLookUp, String.Empty, False, False) And DataView.DataRowCount > initialRowCount Then
					If DataAccess.IsDirty Then
						targetLookUp.EditValue = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1144201380) & gridName & CallerVerifier.GetString2(-1144201438) & gridId, DataAccess.Connection, 30)
					Else
						targetLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & gridName & CallerVerifier.GetString2(-1144201438) & gridId)
					End If
				End If
			End If
			' The repository is reloaded whenever a save happened, even when no LookUpEdit was
			' passed.
			If targetRepository IsNot Nothing Then GridHelper.InitLookUpRepository(targetRepository)
		End If
	End Sub
	''' <summary>
	''' Evento que se produce antes de cerrar el formulario
	''' </summary>
	Private Sub RecordEditorForm2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
		Try
			' Set by the permission check in Load, so the close it triggers does not prompt about
			' unsaved changes.
			If closingForPermissions Then Return
			If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then
				' Button2 makes No the default, so Enter closes without saving; Cancel keeps the
				' form open.
				Dim result As Integer = CInt(DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
				If result = System.Windows.Forms.DialogResult.Yes Then
					' CloseEditor pushes the value still in the active cell editor into the row.
					' UpdateCurrentRow then runs ValidateRow and returns False for an invalid row,
					' and in that case SaveRecords is not called. SaveRecords runs with reload
					' False, so no reload follows the save on close.
					DataView.CloseEditor()
					If DataView.UpdateCurrentRow() Then
						SaveRecords(False)
						If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then e.Cancel = True
					Else
						e.Cancel = True
					End If
				ElseIf result = System.Windows.Forms.DialogResult.Cancel Then
					e.Cancel = True
				End If
			End If
		Catch
		End Try
	End Sub
	''' <summary>
	''' Método Load
	''' </summary>
	Private Sub RecordEditorForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Try
			'comprobamos si el rol tiene permiso
			If Not (MainMenuHelper.IsFeatureAllowed(roleId, CallerVerifier.GetString2(-1144247508))) Then
				'cerramos el splash de carga
				DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
				'informamos al usuario
				DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & roleId & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
				'creamos un flag para indicar que se está cerrando el formulario por falta de permisos 
				closingForPermissions = True
				'Cierra el formulario
				Me.Close()
			End If
			'Resolvemos el redimensionamiento adecuado del formulario
			FormLauncher.RestoreFormBounds(Me, 450, 500)
			If DataAccess.IsDirty Then
				'Obtenemos la estructura de la grid
				columnLists = FormLauncher.LoadFormDefinition(gridId, DataAccess.Connection, DataAccess.ConnectionString)
			Else
				'Obtenemos la estructura de la grid
				columnLists = DataAccess2.GetTableSchema(gridId)
				If columnLists.Fields Is Nothing Then
					DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
					Me.Close()
					Return
				End If
			End If
			' columnLists.Fields needs at least two entries here; index 1 is the column after the
			' hidden identifier.
			GridHelper.SetColumnLayoutValue(CStr(columnLists.Fields(1)), addText, columnLists)
			'Obtenemos la sentencia sql para devolver los datos de la grid
			If selectQuery.Length = 0 Then selectQuery = SqlClauseBuilder.BuildArrayValueList(gridId, columnLists.Fields, True)
			'Cargamos los datos de la grid
			LoadGridData()
			'Recuperamos el número de elementos inicial
			initialRowCount = DataView.DataRowCount
			'Obtenemos las columnas que posee la grid
			GridHelper.ApplyColumnLayout(DataView, columnLists, columnAliases)
			'Ocultamos los identificadores de columnas
			DataView.Columns(0).Visible = False
			'Inicializamos los valores por defecto y los privilegios
			defaultValues = DataAccess.CreateBlankStrings(columnAliases.Count)
			' Both lists are sized from columnAliases, which ApplyColumnLayout fills, so these
			' lines must stay after that call; with no aliases they are empty.
			accessRestrictions = DataAccess.CreateBlankStrings(columnAliases.Count)
			'Indicamos el estilo de autoajuste de la grid
			DataView.OptionsView.ColumnAutoWidth = True
			'Ajustamos la opción "Buscador" que muestra los resultados de la consulta en función del valor buscado
			FindPanelItem_CheckedChanged(Nothing, Nothing)
			'Ajustamos la opción "Autofiltro" que muestra los resultados de la consulta en función del valor de las cabeceras
			AutoFilterItem_CheckedChanged(Nothing, Nothing)
			'Forzamos los controles
			DataGrid.ForceInitialize()
			'Enfocamos la fila indicada
			If focusValue <> "-1" Then GridHelper.FocusRowByValue(DataView, focusValue, gridName)
			'Si el usuario solo tiene acceso en modo lectura, ocultamos aquellas opciones que podrían dar pie a modificaciones no deseables
			If DataImportHelper.IsReadOnlyUser() Or WinScpTransfer.DefaultSettings.AccessMode = 2 Then
				BottomBar.Visible = False
				DataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
				DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
				DataView.OptionsBehavior.Editable = False
			End If
		Catch ex As Exception
			'Si se produce algún error, lo informamos 
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & ex.Message.ToString, 10000)
		Finally
			'Traducimos el formulario
			TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
		End Try
	End Sub
	''' <summary>
	''' Obtiene los datos de la grid (Sentencia Select)
	''' </summary>
	Private Sub LoadGridData()
		Try
			DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
			'Limpiamos el conjunto de elementos eliminados
			deletedKeys.Clear()
			' deletedKeys is cleared before loading because reloaded rows come from the data
			' source and earlier deletions no longer apply to them.
			If DataAccess.IsDirty Then
				DataGrid.DataSource = DataAccess.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859), DataAccess.Connection)
			Else
				DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144031639))
			End If
		Catch ex As Exception
			'Si se produce algún error en la carga, lo informamos al usuario
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString, 10000)
		Finally
			' Closed in Finally so the wait form disappears even when loading fails.
			DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
		End Try
	End Sub
	''' <summary>
	''' Refresca los datos de la grid (Sentencia Select)
	''' </summary>
	Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
		Try
			' The row handle is a position, not a key, so after the reload the row at the same
			' position gets focus, which may be a different record if rows were added or removed.
			Dim rowHandle As Integer = DataView.FocusedRowHandle
			LoadGridData()
			DataView.FocusedRowHandle = rowHandle
			DataView.MakeRowVisible(DataView.FocusedRowHandle)
		Catch
		End Try
	End Sub
	''' <summary>
	''' Evento que se produce al pulsar el botón DeleteItem
	''' </summary>
	Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
		Try
			' Deleting is checked against its own feature permission, separate from the one
			' checked when the form loads.
			If Not (MainMenuHelper.IsFeatureAllowed(roleId, CallerVerifier.GetString2(-1144254003))) Then
				DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & roleId & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return
			End If
			' Only an explicit Yes deletes; No, Cancel and closing the box all return.
			If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes) Then Return
			' Keys of the removed rows go into deletedKeys, which the save and the closing prompt
			' both read and every reload empties.
			GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, gridName)
		Catch
		End Try
	End Sub
	''' <summary>
	''' Evento que se produce al pulsar el botón PrintItem
	''' </summary>
	Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
		DataView.ShowPrintPreview()
		MainMenuHelper.WriteLog(10, CallerVerifier.GetString2(-1143594297) & DataGrid.Parent.Text)
	End Sub
	''' <summary>
	''' Método que se ejecuta al clicar en FindPanelItem
	''' </summary>
	Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
		' Load calls this with Nothing for both arguments, so it must read only
		' FindPanelItem.Checked.
		If FindPanelItem.Checked Then
			DataView.OptionsFind.AllowFindPanel = True
			' AlwaysVisible is set and cleared together with AllowFindPanel, so the panel neither
			' stays open when disabled nor hides when enabled.
			DataView.OptionsFind.AlwaysVisible = True
			DataView.ShowFindPanel()
		Else
			DataView.OptionsFind.AllowFindPanel = False
			DataView.OptionsFind.AlwaysVisible = False
			DataView.HideFindPanel()
		End If
	End Sub
	''' <summary>
	''' Método que se ejecuta al clicar en AutoFilterItem
	''' </summary>
	Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
		' Also called from Load with Nothing arguments.
		DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
	End Sub
	''' <summary>
	''' Evento que se produce al pulsar el botón SaveItem
	''' </summary>
	Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
		Try
			DataView.CloseEditor()
			' Same commit order as on closing: the cell editor value must reach the row before
			' validation, and SaveRecords runs only for a valid row.
			If DataView.UpdateCurrentRow Then SaveRecords(True)
		Catch ex As Exception
			'Si se produce algún error en la carga, lo informamos al usuario
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' Grabar Registro
	''' </summary>
	Private Sub SaveRecords(ByVal reload As Boolean)
		Try
			' Disabled during the save so a second click cannot start another one; Finally
			' re-enables it even on failure.
			SaveItem.Enabled = False
			' The same deletedKeys list is passed on, so rows removed with Delete are written out
			' here together with the edits.
			If GridHelper.SaveModifiedGridRows(Me, DataView, gridId, selectQuery, gridName, columnLists, columnAliases, defaultValues, deletedKeys, Nothing, Nothing, False) Then
				'Indicamos que se ha modificado la grid
				isModified = True
				'Refrescamos los datos de la grid
				RefreshItem_ItemClick(Nothing, Nothing)
				If reload Then LoadGridData()
			End If
		Catch ex As Exception
			'Si se produce algún error en la carga, lo informamos al usuario
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
		Finally
			SaveItem.Enabled = True
		End Try
	End Sub
	''' <summary>
	''' Evento que se produce al producirse una excepción al validar una fila
	''' </summary>
	Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
		'Indicamos que el error se muestre en la fila sin mensaje emergente
		e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
	End Sub
	''' <summary>
	''' Evento que se produce en el momento de validar la fila
	''' </summary>
	Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
		Try
			Dim view As GridView = DirectCast(sender, GridView)
			' Column 0 is the identifier hidden in Load, so index 1 is the first visible column
			' and the one checked here.
			Dim nameColumn As GridColumn = view.Columns(1) 'Columna nombre de incidencia
			If nameColumn Is Nothing Then Exit Sub
			'Validación del nombre
			Dim name As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, nameColumn))
			If name.Length = 0 Then
				e.Valid = False
				view.SetColumnError(nameColumn, TranslationModule.Translate(CallerVerifier.GetString2(-1144673711)))
			End If
		Catch
			' If validation throws, e.Valid keeps its default and the row is accepted.
			Exit Sub
		End Try
	End Sub
	''' <summary>
	''' Evento que se produce al pulsar una tecla
	''' </summary>
	Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
		If e.KeyCode = Keys.Delete Then
			If DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False Then Return
			If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes) Then Return
			GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, gridName)
		End If
	End Sub
	''' <summary>
	''' EventHandler Agregar
	''' </summary>
	Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
		DataView.AddNewRow()
	End Sub
	''' <summary>
	''' EventHandler Agregar
	''' </summary>
	Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenuItem.Click
		DataView.AddNewRow()
	End Sub
	''' <summary>
	''' EventHandler del menú Eliminar
	''' </summary>
	Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
		DeleteItem_ItemClick(Nothing, Nothing)
	End Sub
	''' <summary>
	''' EventHandler del menú Guardar
	''' </summary>
	Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
		SaveItem_ItemClick(Nothing, Nothing)
	End Sub
	''' <summary>
	''' EventHandler del botón Seleccionar todas
	''' </summary>
	Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
		DataView.SelectAll()
	End Sub
	''' <summary>
	''' EventHandler del botón deselecciona todas
	''' </summary>
	Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
		DataView.ClearSelection()
	End Sub
	''' <summary>
	''' EventHandler para establecer la longitud máxima. de un campo de texto
	''' </summary>
	Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
		Try
			' Only columns whose Tag is an Integer get a limit; other columns keep the editor's
			' own setting.
			If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
				Dim editorProperties As RepositoryItemTextEdit = DirectCast(DataView.ActiveEditor, TextEdit).Properties
				' Tag holds the column's maximum length and its sign is ignored, so a Tag of -50
				' or 50 both give MaxLength 50; a Tag of 0 leaves the length unlimited.
				editorProperties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
			End If
		Catch ex As Exception
			'Si se produce algún error en la carga, lo informamos al usuario
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
		End Try
	End Sub
#End Region
End Class
