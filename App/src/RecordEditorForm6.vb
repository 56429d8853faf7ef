' Grid editor form that loads the rows of one table, lets the user add, edit and delete them, and
' writes the changes back to the database in a single transaction. On load the table schema is
' read and adjusted, then LoadData binds the grid. SaveChanges_Click commits the open editor and
' hands every row to SaveRows. Delete-key removals are held in deletedKeys until that save. Row
' validation and the InvalidRowException handler work together to keep an invalid row from leaving
' the grid. A separate button sends an authenticated web request and keeps its HTTP status code.
Imports System.Net
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

''' Сервис для нэйминга
Public NotInheritable Class RecordEditorForm6

	''' <summary>
	''' HTTP client used by PostPayloadAsync; since that method posts to an empty relative URI, the
	''' request goes to the client's base address.
	''' </summary>
	Private apiClient As System.Net.Http.HttpClient

	Sub New()

		' Этот вызов является обязательным для конструктора.
		InitializeComponent()

		' Добавляет код инициализации после вызова InitializeComponent().

	End Sub

	Private tableName As String = CallerVerifier.GetString2(-1144447387)
	''' <summary>
	''' Schema of the edited table after the adjustments made in the Load handler; SaveRows passes
	''' it to both script builders.
	''' </summary>
	Private columnLayout As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
	Private columnNames As New List(Of String)

	'*****************************************
	' * Форма
	'*****************************************
	Private sqlText As String
	''' <summary>
	''' Key column name; it picks the key cell of each row in SaveRows (cast to Integer) and is the
	''' field that deletion statements filter on.
	''' </summary>
	Private keyField As String = CallerVerifier.GetString2(-1144101327)
	Private columnListText As String = CallerVerifier.GetString2(-1142860760)
	''' <summary>
	''' newValues and oldValues are per-row buffers reused for every saved row; both are sized to
	''' columnNames.Count in the Load handler.
	''' </summary>
	Private newValues As New List(Of String)
	Private oldValues As New List(Of String)
	''' <summary>
	''' Keys of rows removed with the Delete key; they are deleted from the database only by
	''' SaveRows and are dropped on every LoadData.
	''' </summary>
	Private deletedKeys As New List(Of String)

	Private Sub RecordEditorForm6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Try
			' The schema must be read before the layout edits below and before the column list is
			' built from its Fields.
			columnLayout = DataAccess2.GetTableSchema(tableName)

			GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144315611), CallerVerifier.GetString2(-1144250686), columnLayout)
			GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144242360), columnLayout)
			GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144225083), CallerVerifier.GetString2(-1144909747), columnLayout)
			GridHelper.RemoveColumnLayoutEntry(CallerVerifier.GetString2(-1144123118), columnLayout)

			' A column list is built from the schema only when the preset text is empty, so a
			' non-empty preset overrides the schema.
			If (columnListText.Length = 0) Then
				columnListText = SqlClauseBuilder.BuildArrayValueList(tableName, columnLayout.Fields, True)
			End If

			LoadData()
			' The buffers are sized after LoadData, from the current count of columnNames.
			newValues = DataAccess.CreateBlankStrings(columnNames.Count)
			oldValues = DataAccess.CreateBlankStrings(columnNames.Count)


		Catch
		Finally
			' Runs in Finally, so the form is translated even when loading fails and the error is
			' swallowed.
			TranslationModule.TranslateForm(Me, Nothing, Nothing)
		End Try
	End Sub

	'*****************************************
	' * Объявление RepositoryItemLookUpEdit и RepositoryItemSearchLookUpEdit
	'*****************************************
	Private lookUpRepository As New RepositoryItemLookUpEdit
	Private searchLookUpRepository As New RepositoryItemSearchLookUpEdit
	''' <summary>
	''' Columns are addressed both by index and by name; index-based settings assume the bound table
	''' keeps its column order (the columns at positions 0 and 1 hidden, position 6 custom-formatted
	''' and right-aligned).
	''' </summary>
	Private Sub ConfigureGridColumns(view As GridView)
		Try
			' Настраиваем внешний вид и параметры вида таблицы
			GridView.Columns(0).Visible = False
			GridView.Columns(1).Visible = False
			GridView.Columns(2).Width = 220


			view.Columns(CallerVerifier.GetString2(-1144746660)).Caption = CallerVerifier.GetString2(-1144099841)
			GridView.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
			GridView.Columns(6).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144508134)
			GridView.Columns(6).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Catch
		End Try
	End Sub
	Private Sub SetupRepositoryEditors()
		Try
			' The Tag holds a text built from three parts, and the binder receives it as its
			' source.
			searchLookUpRepository.Tag = CallerVerifier.GetString2(-1142860337) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1142860283), False) & CallerVerifier.GetString2(-1144245995)
			GridHelper.BindSearchLookUpFromQuery(searchLookUpRepository, searchLookUpRepository.View, searchLookUpRepository.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)
			' Each repository item is registered with the grid control before it is assigned as a
			' column editor.
			GridControl1.RepositoryItems.Add(searchLookUpRepository)
			GridView.Columns(CallerVerifier.GetString2(-1144315611)).ColumnEdit = searchLookUpRepository

			lookUpRepository.Tag = CallerVerifier.GetString2(-1142859796) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143998369), String.Empty, False) & CallerVerifier.GetString2(-1144244421)
			GridHelper.BindRepositoryLookUpFromFile(lookUpRepository, lookUpRepository.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), String.Empty, False, 14)
			GridControl1.RepositoryItems.Add(lookUpRepository)
			GridView.Columns(CallerVerifier.GetString2(-1144225083)).ColumnEdit = lookUpRepository
		Catch
		End Try
	End Sub

	Private Sub LoadData()
		Try
			SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

			' Pending deletions refer to the rows of the previous binding, so they are discarded
			' before the grid is rebound.
			deletedKeys.Clear()
			' LoadData sets this shared DataAccess property and then passes it to ReadSchemaTable,
			' so it determines what gets read.
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142859871)
			GridControl1.DataSource = DataAccess2.ReadSchemaTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144910256))

		Catch
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	' ********************************
	' * Кнопка "Обновить"
	' ********************************
	Private Sub ReloadData_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
		LoadData()
	End Sub

	' ********************************
	' * Кнопка "Сохранить"
	' ********************************
	Private Sub SaveChanges_Click(sender As Object, e As EventArgs) Handles QueryButton.Click
		' CloseEditor pushes the value of an active cell editor into the row; UpdateCurrentRow
		' then runs ValidateRow and returns False when the row is rejected, in which case nothing
		' is saved.
		GridView.CloseEditor()

		If GridView.UpdateCurrentRow Then
			SaveGrid()
		End If
	End Sub

	Private Sub SaveGrid()
		SaveRows(GridView)
	End Sub

	Private Function IsReady() As Boolean
		Return True
	End Function

	Private Function SaveRows(view As GridView) As Boolean
		Try
			SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

			Dim conn As New OleDbConnection
			Dim cmd As New OleDbCommand
			conn = DataAccess2.SharedConnection
			' The shared connection is opened only if it is closed, and the Finally block below
			' closes it after the save.
			If (conn.State = ConnectionState.Closed) Then conn.Open()
			Dim transaction As OleDbTransaction = conn.BeginTransaction

			cmd.Connection = conn
			cmd.Transaction = transaction

			Dim rowCount As Integer = view.DataRowCount

			' All row statements and deletions run on one command inside one transaction, so
			' either all of them are committed or all are rolled back.
			Try
				'***********************************************************
				' Перебираем строки грида и сохраняем в БД
				'***********************************************************
				For i As Integer = 0 To rowCount - 1
					Dim dr As DataRow = view.GetDataRow(i)
					If (dr.RowState = DataRowState.Unchanged) Then
					Else
						If (dr.RowState = DataRowState.Modified) Then
							' For an edited row, the stored values are first read from the
							' database by its key into oldValues, and the builder receives them
							' together with the grid's new values.
							DataAccess2.FillControlsFromReader(oldValues, columnListText, keyField, CType(GridView.GetRowCellValue(i, GridView.Columns.ColumnByFieldName(keyField)), Integer), String.Empty, 10, Nothing)
							GridHelper.GetRowValuesByFields(GridView, i, columnNames, newValues)
							sqlText = GridHelper.BuildInsertScript(GridView, tableName, keyField, CType(GridView.GetRowCellValue(i, GridView.Columns.ColumnByFieldName(keyField)), Integer), columnLayout, columnNames, oldValues, newValues, False)
						ElseIf (dr.RowState = DataRowState.Added) Then
							' An added row has no stored counterpart, so only its grid values are
							' passed on.
							GridHelper.GetRowValuesByFields(GridView, i, columnNames, newValues)
							sqlText = GridHelper.BuildUpdateScript(GridView, tableName, keyField, columnLayout, columnNames, newValues, Nothing, Nothing, False)
						End If

						cmd.CommandText = sqlText
						cmd.ExecuteNonQuery()
					End If
				Next

				'***********************************************************
				' Удаляем строки, помеченные на удаление
				'***********************************************************
				For i As Integer = 0 To deletedKeys.Count - 1
					' Each key is appended directly to the statement text. Example: with two
					' pending keys, two statements run after the row statements, inside the same
					' transaction.
					sqlText = CallerVerifier.GetString2(-1144253916) & tableName & CallerVerifier.GetString2(-1144252861) & keyField & CallerVerifier.GetString2(-1144252835) & deletedKeys(i)
					cmd.CommandText = sqlText
					cmd.ExecuteNonQuery()
				Next

				transaction.Commit()

				' Reloading after the commit also clears deletedKeys, so committed deletions are
				' not sent a second time.
				LoadData()

				XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142859989)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
			Catch ex As Exception
				' в случае возникновения исключения - все изменения отменяются.
				transaction.Rollback()
				MsgBox(ex.Message)
			Finally
				conn.Close()
				SplashScreenManager.CloseForm(False)
			End Try
		Catch ex As Exception
			SplashScreenManager.CloseForm(False)
			MsgBox(ex.Message)
		End Try
	End Function

	Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
		Try
			' Each new row gets a preset value in one column before the user edits it.
			GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144117404)), CallerVerifier.GetString2(-1143480916))
		Catch
		End Try
	End Sub

	' ************************************************************
	' *	Обработка кнопки удаления
	' ************************************************************
	Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
		If (e.KeyCode = Keys.Delete) Then
			' Button2 is the default, so pressing Enter does not confirm; No and Cancel both leave
			' the rows untouched.
			If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
				Exit Sub
			Else
				' The selected rows' keys are collected into deletedKeys and the rows are removed
				' from the grid; the database is changed only by the next SaveRows.
				GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
			End If
		End If
	End Sub

	' ********************************
	' * CellValueChanged
	' ********************************
	Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
		Try
			' A change in this column sets the column checked by ValidateRow to 12, which is
			' non-zero and therefore passes that check.
			If e.Column.Name = CallerVerifier.GetString2(-1142859542) Then
				GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144212035)), 12)
			End If
		Catch
		End Try
	End Sub


	' ********************************
	' * InvalidRowException
	' ********************************
	Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
		' NoAction suppresses the grid's default error dialog; the column error set in ValidateRow
		' is what the user sees, and the row keeps focus.
		e.ExceptionMode = ExceptionMode.NoAction
	End Sub


	' ********************************
	' * ValidateRow
	' ********************************
	Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
		Try
			Dim view As GridView = DirectCast(sender, GridView)
			Dim column As GridColumn = view.Columns(CallerVerifier.GetString2(-1144212035))
			If column Is Nothing Then
				Return
			End If

			Dim cellValue As Object = view.GetRowCellValue(e.RowHandle, column)
			' Nothing and DBNull count as 0. Example: an empty cell gives 0, the row is marked
			' invalid and the column gets an error text. A value that cannot be converted throws,
			' and the swallowed exception leaves the row valid.
			Dim val As Decimal = If(cellValue Is Nothing OrElse IsDBNull(cellValue), 0D, CType(cellValue, Decimal))
			If val = 0 Then
				e.Valid = False
				view.SetColumnError(column, CallerVerifier.GetString2(-1144224798))
				Return
			End If
		Catch
		End Try
	End Sub


	' ********************************
	' * Переименование фотографий
	' ********************************
	Private Sub RenamePhotos_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click
		Try
			BeforeRename()

			Dim wrGETURL As WebRequest = WebRequest.Create(CallerVerifier.GetString2(-1142859526))
			wrGETURL.Method = CallerVerifier.GetString2(-1144034198)

			BuildBasicAuthHeader(CallerVerifier.GetString2(-1142859596), CallerVerifier.GetString2(-1142859669))

			wrGETURL.Credentials = New System.Net.NetworkCredential(CallerVerifier.GetString2(-1142859652), CallerVerifier.GetString2(-1142859699))

			Dim objResponse As HttpWebResponse

			Try
				objResponse = CType(wrGETURL.GetResponse(), HttpWebResponse)
			Catch ex As WebException
				If ex.Response Is Nothing Then Throw
				' A WebException that carries a response is treated as a normal reply, so error
				' status codes still reach the check below; without a response the exception is
				' rethrown to the outer handler.
				objResponse = CType(ex.Response, HttpWebResponse)
			End Try

			' The numeric status code is stored in the shared DataAccess.ControlTypeName, the same
			' property LoadData sets before reading.
			DataAccess.ControlTypeName = objResponse.StatusCode

			If objResponse.StatusCode = HttpStatusCode.OK Then
				Dim responseStream As Stream = objResponse.GetResponseStream()
				Dim objStreamReader As StreamReader = New StreamReader(responseStream, System.Text.Encoding.UTF8)
				Dim strHTML As String = objStreamReader.ReadToEnd()

				objStreamReader.Close()
			End If
			objResponse.Close()
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub

	Private Sub BeforeRename()
	End Sub


	Private Async Function PostPayloadAsync(ByVal jsonPayload As String) As Task
		Dim requestContent = New System.Net.Http.StringContent(jsonPayload, System.Text.Encoding.UTF8, CallerVerifier.GetString2(-1144069704))

		Dim response As System.Net.Http.HttpResponseMessage = Await apiClient.PostAsync(String.Empty, requestContent)
		Dim responseBody As String = Await response.Content.ReadAsStringAsync()
	End Function

	''' <summary>
	''' Formats the two arguments into one text, turns its ASCII bytes into Base64 and wraps the
	''' result in a second format. Example: every 3 input bytes become 4 Base64 characters.
	''' </summary>
	Private Shared Function BuildBasicAuthHeader(apiKey As String, apiSecret As String) As String
		Dim val As String = String.Format(CallerVerifier.GetString2(-1142859681), apiKey, apiSecret)
		Dim bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(val)
		Dim encoded As String = Convert.ToBase64String(bytes)
		Return String.Format(CallerVerifier.GetString2(-1142859735), encoded)
	End Function

End Class
