' Edits the AdditionalParameters table in a grid: _Load checks access, reads the table schema,
' sets column captions, loads every row ordered by Id and binds lookup editors to the attribute
' type, flag and attribute code columns. Edits stay in the bound DataTable until a save, from
' CommitButton, F6 or SaveMenuItem, passes the grid, schema, column list and collected deletion
' ids to GridHelper.SaveModifiedGridRows. Rows marked for deletion are gathered in
' listRowCheckIdsTmp, which every reload clears. On closing the user is asked to save pending
' work, and after any successful save the lookup editor or repository given to the constructor is
' refreshed so it can see the new rows.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridEditorForm12
    Private returnEnvironment As Global.DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for the schema read, the SELECT, the save call and the MAX(id) query on
    ''' close.
    ''' </summary>
    Private sFrmId As String = "AdditionalParameters"
    Private tmpStructForm As ProcessingState.ColumnLists = Nothing
    Private listColumnsName As New List(Of String)
    Private ttl As String
    Private idFieldName As String
    Private filterString As String
    Private linkTmp As String
    Private returnFrmTmp As String
    Private selectStr As String
    Private SelectSqlStr As String
    Private whereStr As String
    Private orderStr As String

    Private ts_listColumnNamesTmp As New List(Of String)
    Private ts_listColumnNamesTitleTmp As New List(Of String)
    ''' <summary>
    ''' Ids of rows marked for deletion by CollectAndDeleteSelectedRows; handed to the save and
    ''' pending-change checks, and emptied by every reload.
    ''' </summary>
    Private listRowCheckIdsTmp As New List(Of String)
    Private ts_listColumnWidthTmp As New List(Of String)
    Private ts_listColumnVisibleTmp As New List(Of String)

    Private returnEnvironmentDef As Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Data row count captured right after the first load; on close, a larger count means rows were
    ''' added during this session.
    ''' </summary>
    Private maxCntr As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success; gates the refresh of the caller's
    ''' lookups in _FormClosed.
    ''' </summary>
    Private hasChanged As Boolean = False

    Private repositoryItemIsPid As New RepositoryItemLookUpEdit
    Private repositoryItemAttributeTypeId As New RepositoryItemLookUpEdit
    Private repositoryItemIsPidrep As New RepositoryItemLookUpEdit

    Private listStr_IDRow_Tmp As New List(Of String)
    ''' <summary>
    ''' When True, FormClosing skips the save prompt; _Load sets it before closing a form the user
    ''' may not open.
    ''' </summary>
    Private _allowSaveOnClosing As Boolean = False

    ''' <summary>
    ''' pmDeleteCol decides whether FindPanelItem is shown, and pmFindCol whether AutoFilterItem is
    ''' shown. pmReturnFrm is an id to focus after loading, where "-1" means none.
    ''' </summary>
    Sub New(Optional ByVal pmIdFieldName As String = "Id",
            Optional ByVal pmTitle As String = "",
            Optional ByVal pmFilterString As String = "",
            Optional ByVal pmReturnFrm As String = "-1",
            Optional ByVal pmDeleteCol As Boolean = True,
            Optional ByVal pmFindCol As Boolean = True,
            Optional ByVal pmAddCol As Boolean = True,
            Optional ByVal pmReturnEnvironment As Global.DevExpress.XtraEditors.LookUpEdit = Nothing,
            Optional ByVal pmReturnEnvironmentDef As Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.idFieldName = pmIdFieldName
        If pmTitle.Length > 0 Then Me.Text = pmTitle
        returnEnvironment = pmReturnEnvironment
        returnEnvironmentDef = pmReturnEnvironmentDef
        returnFrmTmp = pmReturnFrm
        Me.filterString = pmFilterString
        If pmDeleteCol Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If pmFindCol Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub _FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Nothing is refreshed unless at least one save succeeded during this session.
        If hasChanged Then
            If Not (returnEnvironment Is Nothing) Then
                GridHelper.RefreshLookUpValue(returnEnvironment)
                ' Both operands of And are always evaluated. For example, 5 rows at load and 2
                ' added and saved give 7 > 5, so if the lookup holds no valid value it is pointed
                ' at the largest id now in the table.
                If _
                    Not GridHelper.ValidateLookUpEdit _
                    (returnEnvironment, String.Empty, False, False) _
                    And MainGridView.DataRowCount > maxCntr _
                Then
                    returnEnvironment.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" + idFieldName + ") FROM " + Me.sFrmId)
                End If
            End If
            If Not (returnEnvironmentDef Is Nothing) Then
                ' Reloads the caller's repository item so grids that use it show rows added here.
                GridHelper.InitLookUpRepository(returnEnvironmentDef)
            End If
        End If
    End Sub

    Private Sub _FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _allowSaveOnClosing Then
                Exit Sub
            End If

            ' Only prompts when there are unsaved edits or collected deletions; choosing No closes
            ' and discards them.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, listRowCheckIdsTmp) Then
                Dim tmp As Integer = XtraMessageBox.Show(TranslationModule.Translate("Зберегти всі данні/атрибути?"), TranslationModule.Translate("Збег.даних"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If tmp = DialogResult.Yes Then
                    MainGridView.CloseEditor()
                    ' UpdateCurrentRow raises ValidateRow. If the current row fails validation
                    ' nothing is saved and the close is cancelled.
                    If MainGridView.UpdateCurrentRow Then
                        ' False skips the reload, because the form is about to close.
                        _UpdateAtributes(False)
                        ' If the save left anything pending, the form stays open so the work is
                        ' not lost.
                        If GridHelper.HasPendingChangesOrDeletions(MainGridView, listRowCheckIdsTmp) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf tmp = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub UpdateGrid()
        Try
            ' Each repository keeps its SQL in Tag, and the same text is passed to
            ' BindRepositoryLookUpFromFile.
            repositoryItemAttributeTypeId.Tag = "SELECT Id, " & _
                                        DataAccess.FormatLabelText("Name", String.Empty, False) & _
                                        " AS [Тип атрибута] FROM AttributeTypes"
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemAttributeTypeId, _
                                     CStr(repositoryItemAttributeTypeId.Tag), _
                                     "Id", _
                                     "Тип атрибута", _
                                     String.Empty, _
                                     False, _
                                     14)
            ' The repository is registered with the grid control before a column uses it as its
            ' editor.
            DataGrid.RepositoryItems.Add(repositoryItemAttributeTypeId)
            MainGridView.Columns("AttributeTypeId").ColumnEdit = repositoryItemAttributeTypeId

            ' Builds a constant three-row source: 0, 1 and 2, each paired with a translated label
            ' inserted into an N'' literal.
            repositoryItemIsPid.Tag = "SELECT 0 AS Id, N'" + _
                                        TranslationModule.Translate("Ні") + _
                                        "' AS Name UNION ALL SELECT 1, N'" + _
                                        TranslationModule.Translate("Так") + _
                                        "' UNION ALL SELECT 2, N'" + _
                                        TranslationModule.Translate("Не визначено") + _
                                        "'"

            GridHelper.BindRepositoryLookUpFromFile(repositoryItemIsPid, _
                                     CStr(repositoryItemIsPid.Tag), _
                                     "Id", _
                                     "Name",
                                     String.Empty,
                                     False,
                                     14)
            DataGrid.RepositoryItems.Add(repositoryItemIsPid)
            MainGridView.Columns("IsPid").ColumnEdit = repositoryItemIsPid

            ' Any failure in this method skips every binding that follows it, and the affected
            ' columns keep their default editors.
            repositoryItemIsPidrep.Tag = "SELECT Id, Name FROM AttributeCodes"

            GridHelper.BindRepositoryLookUpFromFile(repositoryItemIsPidrep, _
                                     CStr(repositoryItemIsPidrep.Tag), _
                                     "Id", _
                                     "Name",
                                     String.Empty,
                                     False,
                                     14)
            DataGrid.RepositoryItems.Add(repositoryItemIsPidrep)
            MainGridView.Columns("Id_AtributeCode").ColumnEdit = repositoryItemIsPidrep

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs after ApplyColumnLayout so these widths replace the layout's widths. With
    ''' ColumnAutoWidth on, the grid scales them to fill the view.
    ''' </summary>
    Private Sub UpGridView(ByVal pmGridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            MainGridView.Columns("Id").Visible = False
            MainGridView.Columns("Code").Width = 100
            MainGridView.Columns("Title").Width = 240
            MainGridView.Columns("AttributeTypeId").Width = 100
            MainGridView.Columns("IsPid").Width = 85
            MainGridView.Columns("Id_AtributeCode").Width = 80
            MainGridView.Columns("Value").Width = 100
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing until the main menu is configured; otherwise whether Title can be edited
    ''' follows pmCurrentRowChange and the edit permission.
    ''' </summary>
    Private Sub _ChkAllDocuments(ByVal pmCurrentRowChange As Boolean)
        Try
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ToggleColumnEditable(MainGridView, "Title", pmCurrentRowChange, MainMenuHelper.IsEditAllowed)
        Catch
        End Try
    End Sub

    Private Sub _Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Section 92 guards this form; without it the form closes with no save prompt.
            If Not MainMenuHelper.IsFeatureAllowed(92, "Додаткові параметри") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No access to the section ") + CStr(92) + " available only to: " + AppHelper.AppInfo, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me._allowSaveOnClosing = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 760, 700)

            ' The schema must be loaded before SetColumnLayoutValue and ApplyColumnLayout, which
            ' record captions and layout in it.
            tmpStructForm = DataAccess2.GetTableSchema(sFrmId)

            ' A schema with no Fields means the table could not be described, so the form closes
            ' before any query runs.
            If tmpStructForm.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Controller setup does not match e-mail client"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue("Code", "Код", tmpStructForm)
            GridHelper.SetColumnLayoutValue("Title", "Назва", tmpStructForm)
            GridHelper.SetColumnLayoutValue("Value", "Значення", tmpStructForm)
            GridHelper.SetColumnLayoutValue("AttributeTypeId", "Тип атрибута", tmpStructForm)
            GridHelper.SetColumnLayoutValue("IsPid", "Ознака", tmpStructForm)
            GridHelper.SetColumnLayoutValue("Id_AtributeCode", "Код атрибута", tmpStructForm)

            selectStr = "SELECT * FROM " + sFrmId
            whereStr = String.Empty
            orderStr = "Id"
            ' SelectSqlStr is the query _UpdateBtn runs on every load and refresh.
            SelectSqlStr = DataAccess.JoinNonEmpty(selectStr, whereStr, orderStr)

            _UpdateBtn()
            ' Read after the data is bound, so it counts the rows as loaded.
            maxCntr = MainGridView.DataRowCount
            ' Fills listColumnsName, so the two blank lists below must be created after this call
            ' to match its count.
            GridHelper.ApplyColumnLayout(MainGridView, tmpStructForm, listColumnsName)

            ts_listColumnNamesTmp = DataAccess.CreateBlankStrings(listColumnsName.Count)
            ts_listColumnNamesTitleTmp = DataAccess.CreateBlankStrings(listColumnsName.Count)

            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Applies the bar items' initial checked state, since CheckedChanged has not fired
            ' yet.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' Runs after binding because it looks up grid columns by field name.
            UpdateGrid()
            UpGridView(MainGridView)

            ' Forces the grid to build its rows so FocusRowByValue can find the requested id.
            DataGrid.ForceInitialize()

            If returnFrmTmp <> "-1" Then
                GridHelper.FocusRowByValue(MainGridView, returnFrmTmp, idFieldName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading failed, so permissions and translation are still applied.
            _ChkAllDocuments(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try
    End Sub


    Private Sub _UpdateBtn()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloading replaces the DataTable, so deletions collected against the old rows are
            ' dropped.
            listRowCheckIdsTmp.Clear()
            ' The wait form is closed in Finally even when the query throws; errors are swallowed
            ' and the grid keeps its previous source.
            DataGrid.DataSource = DataAccess2.FillDataTable(SelectSqlStr, "Parameters")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub _Bar2Update(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButton.ItemClick
        _UpdateBtn()
    End Sub

    ''' <summary>
    ''' Asks first, with No as the default button; only Yes collects the selected rows' ids into
    ''' listRowCheckIdsTmp for the next save.
    ''' </summary>
    Private Sub _BarDelete(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        Try
            Dim tmpInt As Integer = XtraMessageBox.Show(TranslationModule.Translate("Видалити рядки?"), TranslationModule.Translate("Видалення рядків!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If tmpInt <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, listRowCheckIdsTmp, idFieldName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both print and preview open the print preview.
    ''' </summary>
    Private Sub _Bar1Print(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintButton.ItemClick, PreviewButton.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        ' AllowFindPanel and AlwaysVisible are switched together with Show or Hide, so the panel
        ' cannot be left enabled but hidden, or the reverse.
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True

            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False

            MainGridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub _BarUpdateOneRow(ByVal Sender As System.Object, ByVal E As DevExpress.XtraBars.ItemClickEventArgs) Handles CommitButton.ItemClick
        ' CloseEditor pushes the open editor's value into the row, and UpdateCurrentRow then runs
        ' ValidateRow; the save runs only if validation passes.
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() Then _UpdateAtributes(True)
    End Sub

    ''' <summary>
    ''' Collects the ParameterId of every data row whose RowState is not Unchanged; a missing or
    ''' unreadable id becomes whatever ToInt32Safe returns, and the integer is stored as a string.
    ''' </summary>
    Private Sub FindRowIdForChangeField()
        Try
            Dim cntRow As Integer = MainGridView.DataRowCount
            Dim i As Integer
            listStr_IDRow_Tmp.Clear()
            Dim row As System.Data.DataRow
            ' Indexes 0 to DataRowCount - 1 are the data row handles in their current view order.
            For i = 0 To cntRow - 1
                row = MainGridView.GetDataRow(i)

                If row.RowState <> DataRowState.Unchanged Then
                    Dim id As Integer = AppHelper.ToInt32Safe(MainGridView.GetRowCellValue(i, MainGridView.Columns.ColumnByFieldName("ParameterId")))
                    listStr_IDRow_Tmp.Add(id)
                End If

            Next
        Catch
        End Try
    End Sub
    Private Sub _UpdateAtributes(ByVal pmClearGrid As Boolean)
        Try
            ' The button is disabled while saving so a second click cannot start another save;
            ' Finally re-enables it even on an exception.
            CommitButton.Enabled = False

            If GridHelper.SaveModifiedGridRows( _
                Me, _
                MainGridView, _
                sFrmId, _
                selectStr, _
                idFieldName, _
                tmpStructForm, _
                listColumnsName, _
                ts_listColumnNamesTmp, _
                listRowCheckIdsTmp, _
                Nothing, _
                Nothing, _
                False _
            ) Then

                hasChanged = True
                ' True reloads the grid from the database, which also clears the deletion list.
                If pmClearGrid Then _UpdateBtn()
            End If

        Catch
        Finally
            CommitButton.Enabled = True

        End Try
    End Sub

    Private Sub MainGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' Suppresses the grid's own error dialog for a row that fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Title, Code, AttributeTypeId and IsPid are required; Value and Id_AtributeCode may
            ' stay empty.
            GridHelper.ValidateColumnNotEmpty(view, "Title", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Code", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "AttributeTypeId", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "IsPid", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' The same confirmation and deletion as _BarDelete, reached with the Delete key.
        If e.KeyCode = Keys.Delete Then
            Dim tmpInt As Integer = XtraMessageBox.Show(TranslationModule.Translate("Видалити рядки?"), TranslationModule.Translate("Видалення рядків!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If tmpInt <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, listRowCheckIdsTmp, idFieldName)
        End If
    End Sub
    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' The save menu item runs the same commit path as CommitButton.
        _BarUpdateOneRow(Nothing, Nothing)
    End Sub
    Private Sub CommitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommitMenuItem.Click
        ' This menu item runs the deletion path.
        _BarDelete(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub

    Private Sub GridEditorForm12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F6 saves the current edits and F7 deletes the selected rows.
        If e.KeyCode = Keys.F6 Then _BarUpdateOneRow(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then _BarDelete(Nothing, Nothing)
    End Sub
    Private Sub MainGridView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainGridView.DoubleClick
        ' A row without an Id, such as a new unsaved row, opens nothing.
        If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("Id")) Is System.DBNull.Value Then
        Else
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("Id"))), DataGrid, String.Empty, Nothing, False, Nothing, MainGridView, Nothing, "Id", Nothing)
        End If
    End Sub
    Private Sub OpenDetailMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDetailMenuItem.Click
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Writes one text entered by the user into the Value cell of every selected row. The changes
    ''' stay in the grid until the next save.
    ''' </summary>
    Private Sub _Find2()
        Try
            Dim srch As String = InputBox(TranslationModule.Translate("Прийміть умову пошуку"), TranslationModule.Translate("Пошук по файлам"), String.Empty, 300, 300)
            ' Blank or whitespace-only input is rejected and leaves the rows unchanged.
            If srch.Trim = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("Не задана умова для пошуку!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = MainGridView.Columns.ColumnByFieldName("Value")
            ' BeginUpdate and EndUpdate wrap the loop so the grid redraws once instead of once per
            ' row.
            DataGrid.BeginUpdate()
            Dim selected() As Integer = MainGridView.GetSelectedRows()
            For Each rowIndex As Integer In selected
                MainGridView.SetRowCellValue(rowIndex, column, srch)
            Next

        Catch
        Finally
            DataGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            ' Applies only when the column Tag holds an Integer and the editor is a text box. The
            ' absolute value becomes the length limit, so a Tag of -50 or 50 allows 50 characters.
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim edLook As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties

                edLook.MaxLength = System.Math.Abs(MainGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Помилка: " + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' The fill-column menu item and OpenDetailButton both run _Find2.
    ''' </summary>
    Private Sub FillColumnMenuItem_Click(sender As Object, e As EventArgs) Handles FillColumnMenuItem.Click
        _Find2()
    End Sub

    Private Sub OpenDetailButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenDetailButton.ItemClick
        _Find2()
    End Sub

End Class
