' Shows one database table in a DevExpress grid where rows can be added, edited, deleted and saved
' in a batch. The constructor only stores options; Load reads the table schema and refuses to open
' if it has no required fields. It then builds and runs the query, lays out columns and attaches
' editors and lookups, all of which need the loaded columns to exist. Deletions gather in
' deletedKeys and edits stay in the grid until SaveChanges passes both to
' GridHelper.SaveModifiedGridRows. Closing the form asks to save when anything is pending, and
' ParentId both filters the rows and seeds new ones.
#Region "Imports"
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
#End Region

Partial Public NotInheritable Class DataGridForm38
	Private sourceLookUp As LookUpEdit
	''' <summary>
	''' The same table name is also written out literally in the two lookup queries in
	''' ConfigureLookUps, so changing it here alone leaves those queries on the old table.
	''' </summary>
	Private tableName As String = "Mn121413515"
	''' <summary>
	''' Schema read in Load; Nothing until then, and a missing Fields list stops the form from
	''' opening.
	''' </summary>
	Private columnLists As ProcessingState.ColumnLists = Nothing
	Private columnNames As List(Of String) = New List(Of String)
	Private keyField As String
	Private focusValue As String
	Private selectCommand As String
	Private query As String
	Private whereClause As String
	Private orderField As String
	Private savedValues As List(Of String) = New List(Of String)
	Private blankValues As List(Of String) = New List(Of String)
	''' <summary>
	''' Keys of rows removed in the grid but not yet deleted in the database; cleared on every
	''' reload so old deletions are not replayed against fresh rows.
	''' </summary>
	Private deletedKeys As List(Of String) = New List(Of String)
	Private findFilterText As String
	Private editorLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
	Private posNameLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
	Public ParentId As Integer
	Private numberEdit As RepositoryItemTextEdit
	Public Sub New(Optional keyFieldName As String = "Id", Optional formCaption As String = "", Optional focusRowValue As String = "-1",
				   Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional extraOption As Boolean = True,
				   Optional ownerLookUp As LookUpEdit = Nothing, Optional typeId As Integer = 0)
		' This call is required by the designer.
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
		keyField = keyFieldName
		' An empty caption keeps the designer's text.
		If formCaption.Length > 0 Then Me.Text = formCaption
		sourceLookUp = ownerLookUp
		' The default "-1" means no row is to be focused after loading.
		focusValue = focusRowValue
		ParentId = typeId
		If showFindPanel Then
			ShowFindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
		Else
			ShowFindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If showAutoFilter Then
			ShowAutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
		Else
			ShowAutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
	End Sub
	Private Sub SearchLookUpEdit_CloseUp(sender As Object, e As CloseUpEventArgs)
		findFilterText = CType(CType(sender, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).FindFilterText
	End Sub
	Private Sub DataGridForm38_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		Try
			FormLauncher.SaveFormBounds(Me)
			' Refreshes the lookup that opened this form so it sees rows changed here.
			If sourceLookUp IsNot Nothing Then
				GridHelper.RefreshLookUpValue(sourceLookUp)
			End If
		Catch ex As Exception

		End Try
	End Sub
	Private Sub DataGridForm38_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		Try
			' Yes saves and closes, No closes and discards the edits, and Cancel keeps the form
			' open.
			If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
				Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate("در این جدول داده های ویرایش شده است آیا مایل به ثبت آن ها هستید؟"),
															TranslationModule.Translate("ویرایش"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
				If result = DialogResult.Yes Then
					' Commits the open cell editor and then runs ValidateRow. If the current row
					' is invalid or the save fails, the form stays open.
					GridView.CloseEditor()
					If GridView.UpdateCurrentRow() Then
						' No reload, since the form is closing; the check on the next line keeps
						' it open if the save left anything pending.
						SaveChanges(False)
						If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
					Else
						e.Cancel = True
					End If
				ElseIf result = DialogResult.Cancel Then
					e.Cancel = True
				End If
			End If
		Catch ex As Exception

		End Try
	End Sub
	Private Sub ConfigureLookUps()
		Try
			' Lookup for the "pic" column: shows "fullname_pos_name" and stores pos_name, with
			' rows fetched by GridHelper from the query in the Tag.
			editorLookUp.Tag = "<Query>SELECT DISTINCT CONCAT(fullname, '_', pos_name) AS Editor, pos_name AS EditorMain, picurl as pic FROM " & DataAccess.FormatLabelText("Mn121413515", String.Empty, False) & " ORDER BY fullname ASC;</Query>"
			GridHelper.BindRepositoryLookUpFromFile(editorLookUp, CStr(editorLookUp.Tag), "EditorMain", "Editor", String.Empty, False, 14)
			Me.GridControl1.RepositoryItems.Add(editorLookUp)
			Me.GridView.Columns("pic").ColumnEdit = editorLookUp

			posNameLookUp.Tag = "<Query>SELECT DISTINCT pos_name as PosName FROM " & DataAccess.FormatLabelText("Mn121413515", String.Empty, False) & " ORDER BY pos_name ASC;</Query>"
			GridHelper.BindRepositoryLookUpFromFile(posNameLookUp, CStr(posNameLookUp.Tag), "PosName", "PosName", String.Empty, False, 14)
			Me.GridControl1.RepositoryItems.Add(posNameLookUp)
			' These column lookups need the grid columns created by loading data, which is why
			' Load calls this only after PrepareData.
			Me.GridView.Columns("PosName").ColumnEdit = posNameLookUp

		Catch ex As Exception
			GridHelper.ShowTimedAlert("خطای پیکره بندی کنترل ها" + vbNewLine + ex.Message.ToString, 10000)
		End Try
	End Sub
	Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
		Try
			' A missing column here raises an exception, so the remaining widths are not set and a
			' timed alert is shown instead.
			Me.GridView.Columns("EditorMain").Visible = False
			Me.GridView.Columns("weight").Visible = False

			Me.GridView.Columns("pic").Width = 100
			Me.GridView.Columns("PosName").Width = 100
			Me.GridView.Columns("objedit").Width = 80
		Catch ex As Exception
			GridHelper.ShowTimedAlert("خطای پیکره بندی نمایش جدول " + vbNewLine + ex.Message.ToString, 10000)
		End Try

	End Sub

	Public Sub PrepareData()
		Try
			selectCommand = "SELECT " + tableName
			If ParentId > 0 Then
				' For example, ParentId 7 gives " WHERE Type_Id='7'"; zero or a negative value
				' loads the table unfiltered.
				whereClause = " WHERE Type_Id='" + CStr(ParentId) + "'"
			Else
				whereClause = String.Empty
			End If
			orderField = "EditorMain"
			' The pieces, including an empty where clause, are combined by
			' DataAccess.JoinNonEmpty, with rows ordered by EditorMain.
			query = DataAccess.JoinNonEmpty(selectCommand, whereClause, orderField)
			LoadData()
		Catch ex As Exception
			GridHelper.ShowTimedAlert("خطا در سیستم کنترل جستجو" + vbNewLine + ex.Message.ToString, 10000)
		End Try
	End Sub
	Private Sub DataGridForm38_Load(sender As Object, e As EventArgs) Handles Me.Load
		Try
			FormLauncher.RestoreFormBounds(Me, 750, 750)
			' A schema with no Fields list means no required fields are defined, so the form
			' closes rather than allowing unchecked edits.
			columnLists = DataAccess2.GetTableSchema(tableName)
			If columnLists.Fields Is Nothing Then
				XtraMessageBox.Show(TranslationModule.Translate("هیچ گونه فیلد اجباری تعیین نشده است برای جلوگیری از انجام تغییرات اشتباه جدول در حالت قفل تغییر کرد!"),
									TranslationModule.Translate("ثبت نشد"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
				Me.Close()
				Exit Sub
			End If
			' The values set here are passed in columnLists to ApplyColumnLayout.
			GridHelper.SetColumnLayoutValue("weight", "NoAction", columnLists)
			GridHelper.SetColumnLayoutValue("pic", "Editor", columnLists)
			GridHelper.SetColumnLayoutValue("PosName", "PosName", columnLists)
			GridHelper.SetColumnLayoutValue("objedit", "NoAction", columnLists)
			PrepareData()
			GridHelper.ApplyColumnLayout(GridView, columnLists, columnNames)
			' Both lists get their length from columnNames after ApplyColumnLayout has run, so
			' this order must be kept.
			savedValues = DataAccess.CreateBlankStrings(columnNames.Count)
			blankValues = DataAccess.CreateBlankStrings(columnNames.Count)
			numberEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
			Me.GridControl1.RepositoryItems.Add(numberEdit)
			Me.GridView.Columns("objedit").ColumnEdit = numberEdit
			Me.GridView.OptionsView.ColumnAutoWidth = True
			' Calls the toggle handlers directly to apply the buttons' initial checked state;
			' neither handler reads its arguments.
			ShowFindPanelItem_CheckedChanged(Nothing, Nothing)
			ShowAutoFilterItem_CheckedChanged(Nothing, Nothing)
			ConfigureLookUps()
			ConfigureColumns(GridView)
			Me.GridControl1.ForceInitialize()

			If focusValue <> "-1" Then
				GridHelper.FocusRowByValue(GridView, focusValue, keyField)
			End If
		Catch ex As Exception
			GridHelper.ShowTimedAlert("خطا در پیکره بندی فرم" + vbNewLine + ex.Message.ToString, 10000)
		Finally
			' Runs in Finally so the form is translated even when setup fails or closes early.
			TranslationModule.TranslateForm(Me, BarManager1, Nothing)
		End Try
	End Sub
	Private Sub LoadData()
		Try
			' The wait form is closed in Finally, so a failed query does not leave it on screen.
			SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
			deletedKeys.Clear()
			' Replacing the DataSource drops any unsaved edits in the grid.
			GridControl1.DataSource = DataAccess2.FillDataTable(query, "Tbl")
		Catch ex As Exception
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub
	Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
		LoadData()
	End Sub
	Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
		Try
			If XtraMessageBox.Show(TranslationModule.Translate("آیا مایل به حذف ردیف های انتخابی هستید؟"),
								   TranslationModule.Translate("اخطار"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
				Return
			End If
			' Removes the rows from the grid and records their keyField values in deletedKeys for
			' the next save.
			GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
		Catch ex As Exception
		End Try
	End Sub
	Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
		GridView.ShowPrintPreview()
	End Sub
	Private Sub ShowFindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowFindPanelItem.CheckedChanged
		If ShowFindPanelItem.Checked Then
			' AlwaysVisible keeps the find panel open until the toggle is cleared.
			GridView.OptionsFind.AllowFindPanel = True
			GridView.OptionsFind.AlwaysVisible = True
			GridView.ShowFindPanel()
		Else
			GridView.OptionsFind.AllowFindPanel = False
			GridView.OptionsFind.AlwaysVisible = False
			GridView.HideFindPanel()
		End If
	End Sub
	Private Sub ShowAutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowAutoFilterItem.CheckedChanged
		GridView.OptionsView.ShowAutoFilterRow = ShowAutoFilterItem.Checked
	End Sub
	Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
		' Commits the open cell editor first, and UpdateCurrentRow runs ValidateRow, so an invalid
		' current row blocks the whole save.
		GridView.CloseEditor()
		If GridView.UpdateCurrentRow() Then
			SaveChanges(True)
		End If
	End Sub
	Private Sub SaveChanges(ByVal reload As Boolean)
		Try
			' Disabled while the save runs so it cannot start twice, and re-enabled in Finally
			' even after an exception.
			SaveItem.Enabled = False
			If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, selectCommand, keyField, columnLists, columnNames, savedValues,
											   deletedKeys, Nothing, Nothing, False) Then
				' Reloading refreshes keys and values from the database and clears deletedKeys.
				If reload Then
					LoadData()
				End If
			End If
		Catch ex As Exception
		Finally
			SaveItem.Enabled = True
		End Try
	End Sub
	Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
		' Turns off the grid's own error prompt for a row that fails ValidateRow, so the row stays
		' focused and unsaved with no dialog.
		e.ExceptionMode = ExceptionMode.NoAction
	End Sub
	Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
		Try
			Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
			' The "weight", "pic" and "PosName" columns must each hold a value before the row can
			' be committed.
			GridHelper.ValidateColumnNotEmpty(view, "weight", e, True)
			GridHelper.ValidateColumnNotEmpty(view, "pic", e, True)
			GridHelper.ValidateColumnNotEmpty(view, "PosName", e, True)
		Catch ex As Exception
		End Try
	End Sub
	Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
		' Asks the same question as the Delete toolbar button, and also goes on only on Yes.
		If e.KeyCode = Keys.Delete Then
			If XtraMessageBox.Show(TranslationModule.Translate("آیا مایل به حذف ردیف های انتخابی هستید؟"),
								   TranslationModule.Translate("اخطار"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
				Return
			End If
			GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
		End If
	End Sub
	Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
		' Reuses the toolbar handler, which ignores its arguments, so menu and toolbar save the
		' same way.
		SaveItem_ItemClick(Nothing, Nothing)
	End Sub
	Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
		DeleteItem_ItemClick(Nothing, Nothing)
	End Sub
	Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
		Me.GridView.AddNewRow()
	End Sub
	Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
		Me.GridView.SelectAll()
	End Sub
	Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
		Me.GridView.ClearSelection()
	End Sub
	Private Sub AddItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
		Me.GridView.AddNewRow()
	End Sub
	Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridView.InitNewRow
		Try
			' New rows start with objedit at 0.0, which the two-decimal editor shows as 0.00.
			Me.GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("objedit"), 0.0)
			If ParentId > 0 Then
				' This uses the same ParentId > 0 test as the query filter; with ParentId 7 a new
				' row gets weight 7.
				Me.GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("weight"), ParentId)
			End If
		Catch ex As Exception
		End Try
	End Sub
	Private Sub DataGridForm38_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
		' F5 adds a row, F6 saves and F7 deletes the selected rows after the same confirmation.
		If e.KeyCode = Keys.F5 Then
			Me.AddItem_ItemClick(Nothing, Nothing)
		End If
		If e.KeyCode = Keys.F6 Then
			Me.SaveItem_ItemClick(Nothing, Nothing)
		End If
		If e.KeyCode = Keys.F7 Then
			Me.DeleteItem_ItemClick(Nothing, Nothing)
		End If
	End Sub
End Class
