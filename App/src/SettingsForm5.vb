''' <summary>
''' A DevExpress grid editor for the rows of the table named at construction. On load it reads the
''' table schema, sets column captions and builds a select statement, fills the grid, sets up column
''' editors and can focus one row by key. Edits stay in the bound data table, and keys of rows
''' marked for deletion collect in vDeletedIdList. Saving hands both to
''' GridHelper.SaveModifiedGridRows, and closing asks first when either is pending. Toolbar items
''' and context menu items share the same handlers. The ResultSubItem caption holds a stored
''' procedure result that is refreshed after load, after refresh and after the ConfirmDelete action.
''' </summary>
Public NotInheritable Class SettingsForm5

    ''' <summary>
    ''' Optional lookup editor supplied by the caller; when it is set, its value is refreshed after
    ''' the form closes so it picks up edits made here.
    ''' </summary>
    Private mOwnerObjLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for schema reading, query building and saving.
    ''' </summary>
    Private mCurrChoiceTable As String
    ''' <summary>
    ''' Schema column lists loaded in Load and shared by the layout, query building and save steps.
    ''' </summary>
    Private vdtxViewerData As ProcessingState.ColumnLists = Nothing
    Private vColumnList As New List(Of String)
    Private mRowIdField As String
    Private vfrmGridLayoutFile As String = "SettingsForm5_Grid.xml"
    ''' <summary>
    ''' Key value of the row to focus after loading; "-1" means no row is focused.
    ''' </summary>
    Private mCurrUnionQuery As String
    ''' <summary>
    ''' Base select statement built from the schema, also passed to the save helper.
    ''' </summary>
    Private vQueryString As String
    ''' <summary>
    ''' Full statement that ShowCurrentData runs; it joins the base select with the organization and
    ''' order-by parts.
    ''' </summary>
    Private vSQLQueryString As String
    Private vCurrOrganization As String
    Private vOrderByField As String
    ''' <summary>
    ''' Both this list and the next are reset in Load to one blank string per entry in vColumnList.
    ''' </summary>
    Private vColumnTypeList As New List(Of String)
    Private vLookUpGridColumnList As New List(Of String)
    ''' <summary>
    ''' Keys of rows marked for deletion and waiting for the next save; ShowCurrentData clears it,
    ''' so a reload drops pending deletions.
    ''' </summary>
    Private vDeletedIdList As New List(Of String)
    Private vLookUpEdit_CurrentContact As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private vRepositoryItemLookUpEdit_User As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' An empty caption keeps the designer text; the two Boolean flags only set whether the
    ''' find-panel and auto-filter bar items are visible, and Load applies their checked state.
    ''' </summary>
    Public Sub New(ByVal uCurrChoiceTable As String, Optional ByVal uRowIdField As String = "Id", Optional ByVal uCaption As String = "", Optional uCurrUnionQuery As String = "-1", Optional vbAddBarItems As Boolean = True, Optional bbiFilterVisibility As Boolean = True, Optional vbAllTSBSVisibility As Boolean = True, Optional uCurrObjLookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing)
        MyBase.New()
        'Это обязательный вызов для конструктора форм Windows Forms.
        InitializeComponent()
        'Добавьте все код инициализации после вызова InitializeComponent().
        mCurrChoiceTable = uCurrChoiceTable
        ' Key column used to collect deleted keys, to focus the initial row and to save.
        mRowIdField = uRowIdField
        If uCaption.Length > 0 Then Me.Text = uCaption
        mOwnerObjLookUpEdit = uCurrObjLookUpEdit
        mCurrUnionQuery = uCurrUnionQuery
        If vbAddBarItems Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If bbiFilterVisibility Then AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Bounds are saved before the owner lookup is refreshed; with no owner editor, only the bounds
    ''' are saved.
    ''' </summary>
    Private Sub SettingsForm5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If mOwnerObjLookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(mOwnerObjLookUpEdit)
    End Sub

    ''' <summary>
    ''' Yes commits the active editor and saves without reloading, No closes and discards, Cancel
    ''' keeps the form open. An exception here is swallowed, so the close goes ahead.
    ''' </summary>
    Private Sub SettingsForm5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(GridView, vDeletedIdList) Then
                Dim vCurrAnswer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Сохранить изменения?"), TranslationModule.Translate("Внимание"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If vCurrAnswer = DialogResult.Yes Then
                    ' Posts the cell being edited so that UpdateCurrentRow validates it through
                    ' ValidateRow; if validation fails, the close is cancelled.
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow() Then UpdateDataTable(False) Else e.Cancel = True
                    ' A failed save keeps the form open, so the pending edits are not lost.
                    If GridHelper.HasPendingChangesOrDeletions(GridView, vDeletedIdList) Then e.Cancel = True
                ElseIf (vCurrAnswer = DialogResult.Cancel) Then
                    e.Cancel = True
                End If
            End If
        Catch oExp As Exception
        End Try
    End Sub

    Private Sub ShowHideAddNewRowFooter()
        Try

        Catch Exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The User and ИНН columns must exist in the bound data; a missing column throws, and the
    ''' alert is shown for ten seconds. ИНН gets a lookup loaded from a file, with Id as the value
    ''' and Наименование as the display text.
    ''' </summary>
    Private Sub SetupGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridHelper.ApplyColumnWidths(Grid, GridView, Me, vfrmGridLayoutFile, False, False)
            vLookUpEdit_CurrentContact = GridHelper.CreatePasswordTextEdit(True, 0)
            GridView.Columns("User").ColumnEdit = vLookUpEdit_CurrentContact
            ' The Tag keeps the lookup's file name, which is then read back as the source
            ' argument.
            vRepositoryItemLookUpEdit_User.Tag = "LookUp_ИНН.xml"
            GridHelper.BindRepositoryLookUpFromFile(vRepositoryItemLookUpEdit_User, CStr(vRepositoryItemLookUpEdit_User.Tag), "Id", "Наименование", String.Empty, False, 14)
            ' Registers the editor with the grid control before it is assigned to a column.
            Me.Grid.RepositoryItems.Add(vRepositoryItemLookUpEdit_User)
            GridView.Columns("ИНН").ColumnEdit = vRepositoryItemLookUpEdit_User

        Catch Exp As Exception
            GridHelper.ShowTimedAlert(Exp.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' An empty license serial shows an error and stops. Otherwise, when the connection test
    ''' passes, the stored procedure gets the serial as a 7-character varchar and returns its text
    ''' through an output parameter. A null result leaves the caption empty, a failed call sets a
    ''' not-found caption, and a failed connection test leaves the caption as it was.
    ''' </summary>
    Private Sub GetCurrentMethodQueryNumber()
        Try
            Dim vSQLCommand As SqlClient.SqlCommand
            Dim vCurrentClientId As String = LicenseManager.ReadLicenseSerial()
            If vCurrentClientId.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Выберите элемент из списка"), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                If CBool(DataAccess.TestActiveConnection(False)) Then
                    DataAccess.ReopenConnection(DataAccess.CommandConnection)
                    Dim vCurrentMethodQueryNumber As String = String.Empty
                    vSQLCommand = New SqlClient.SqlCommand("sp_GetCurrentMethodQueryNumber", DataAccess.CommandConnection)
                    vSQLCommand.CommandType = CommandType.StoredProcedure
                    vSQLCommand.Parameters.Add("@In_CurrentClientId", SqlDbType.VarChar, 7)
                    vSQLCommand.Parameters("@In_CurrentClientId").Value = vCurrentClientId
                    ' In SqlClient a size of -1 makes the output varchar unbounded.
                    vSQLCommand.Parameters.Add("@MethodQueryNumber", SqlDbType.VarChar, -1)
                    vSQLCommand.Parameters("@MethodQueryNumber").Direction = ParameterDirection.Output
                    Try
                        vSQLCommand.ExecuteNonQuery()
                        ' A DBNull output keeps the empty string set above.
                        If Not vSQLCommand.Parameters("@MethodQueryNumber").Value Is DBNull.Value Then vCurrentMethodQueryNumber = vSQLCommand.Parameters("@MethodQueryNumber").Value
                        ResultSubItem.Caption = vCurrentMethodQueryNumber
                    Catch Exp As Exception
                        ResultSubItem.Caption = "Результат не найден"
                    End Try
                End If
            End If
        Catch ExpCurrentMethodQueryNumber As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the schema has to exist before captions and the query, data has to be
    ''' bound before layout and column editors, and focusing comes last. The Finally part translates
    ''' the form and refreshes the result caption even when a step fails.
    ''' </summary>
    Private Sub SettingsForm5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' 900 by 450 is the size passed for use when no bounds were saved.
            FormLauncher.RestoreFormBounds(Me, 900, 450)
            vdtxViewerData = DataAccess2.GetTableSchema(mCurrChoiceTable)
            ' Captions are stored in the schema object so that ApplyColumnLayout can use them
            ' further down.
            GridHelper.SetColumnLayoutValue("CurrentContact", "Текущий контакт", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("Reg", "Рег.", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("Created", "Создан", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("Organization", "Организация", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("Department", "Отдел", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("User", "Пользователь", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("Remark", "Примечание", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("Number", "Номер", vdtxViewerData)
            GridHelper.SetColumnLayoutValue("ИНН", "Наименование", vdtxViewerData)
            vCurrOrganization = String.Empty
            vOrderByField = "Id"
            vQueryString = ""
            ' vQueryString was just reset, so the select is always rebuilt from the schema fields.
            If vQueryString.Length = 0 Then vQueryString = SqlClauseBuilder.BuildArrayValueList(mCurrChoiceTable, vdtxViewerData.Fields, True)
            ' The organization part is empty here and rows are ordered by Id.
            vSQLQueryString = DataAccess.JoinNonEmpty(vQueryString, vCurrOrganization, vOrderByField)
            ShowCurrentData()
            ' The count of vColumnList after this call sets the size of the two blank lists below.
            GridHelper.ApplyColumnLayout(GridView, vdtxViewerData, vColumnList)
            GridView.Columns("Id").Visible = False
            vColumnTypeList = DataAccess.CreateBlankStrings(vColumnList.Count)
            vLookUpGridColumnList = DataAccess.CreateBlankStrings(vColumnList.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' CheckedChanged fires only when the state changes, so the handlers are called
            ' directly to apply the initial checked state of the bar items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ShowHideAddNewRowFooter()
            SetupGridColumns(GridView)
            ' Skipped when the sentinel "-1" was passed.
            If mCurrUnionQuery <> "-1" Then GridHelper.FocusRowByValue(GridView, mCurrUnionQuery, mRowIdField)
        Catch Exp As Exception
            GridHelper.ShowTimedAlert(Exp.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            GetCurrentMethodQueryNumber()
        End Try
    End Sub

    ''' <summary>
    ''' If the fill throws, the error is swallowed and the old data source stays bound, but the
    ''' deletion list has already been cleared. The wait form closes in every case.
    ''' </summary>
    Private Sub ShowCurrentData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            vDeletedIdList.Clear()
            Grid.DataSource = DataAccess2.FillDataTable(vSQLQueryString, "Data")
        Catch Exp As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloading swaps in a new data table, so unsaved edits are dropped without a prompt.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ShowCurrentData()
            GetCurrentMethodQueryNumber()
        Catch Exp As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only Yes marks rows; No and Cancel do nothing. Marked keys go to the database with the next
    ''' save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Пометить на удаление?"), TranslationModule.Translate("Удаление"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, vDeletedIdList, mRowIdField)
            End If
        Catch Exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both the print item and the preview item open the print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments; the argument values are not read.
    ''' </summary>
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Commits the open editor, and saves and reloads only when the current row passes validation.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() Then UpdateDataTable(True)
    End Sub

    ''' <summary>
    ''' The grid reloads only when vRefresh is set and the save reports success. Settings are
    ''' reloaded in Finally after every attempt, whether or not it succeeds.
    ''' </summary>
    Private Sub UpdateDataTable(ByVal vRefresh As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, GridView, mCurrChoiceTable, vQueryString, mRowIdField, vdtxViewerData, vColumnList, vColumnTypeList, vDeletedIdList, Nothing, Nothing, False) Then
                If vRefresh Then ShowCurrentData()
            End If
        Catch Exp As Exception
        Finally
            DatabaseHelper.LoadSettings()
        End Try
    End Sub

    ''' <summary>
    ''' Fills four of the columns that ValidateRow requires. CurrentContact, Reg, Created and
    ''' Department are left for the user, so a new row fails validation until the user fills them.
    ''' </summary>
    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            GridView.SetRowCellValue(e.RowHandle, GridView.Columns("Number"), 3306)
            GridView.SetRowCellValue(e.RowHandle, GridView.Columns("Remark"), 30)
            GridView.SetRowCellValue(e.RowHandle, GridView.Columns("Organization"), "-")
            GridView.SetRowCellValue(e.RowHandle, GridView.Columns("ИНН"), 1)
        Catch Exp As Exception
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            ' The check compares the column's Name, not its field name.
            If e.Column.Name = "colИНН" Then
                ' For example, picking lookup value 5 sets Organization to "+", while 0 leaves
                ' Organization unchanged.
                If AppHelper.ToInt32Safe(GridView.GetRowCellValue(e.RowHandle, "ИНН")) > 0 Then GridView.SetRowCellValue(e.RowHandle, "Organization", "+")
            End If
        Catch Exp As Exception
            GridHelper.ShowTimedAlert(Exp.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Turns off the grid's built-in message for a row that fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Eight columns must be non-empty; User is not checked. A thrown exception is swallowed and
    ''' leaves the validation result as it was.
    ''' </summary>
    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim currentView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(currentView, "CurrentContact", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "Reg", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "Created", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "Department", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "Number", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "Remark", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "Organization", e, True)
            GridHelper.ValidateColumnNotEmpty(currentView, "ИНН", e, True)
        Catch Exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key does the same as the delete toolbar item.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Пометить на удаление?"), TranslationModule.Translate("Удаление"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, vDeletedIdList, mRowIdField)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each context menu handler below calls the matching toolbar action, so both paths behave the
    ''' same.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Builds a key=value string from the focused row, for example
    ''' "Reg=A;Department=B;User=C;Created=D;Remark=30;Number=3306;", and passes it to
    ''' DatabaseHelper.TestConnection. Errors are swallowed.
    ''' </summary>
    Private Sub CopyRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyRowMenuItem.Click
        Try
            Dim vConnectionText As String = "Reg=" & GridView.GetRowCellValue(GridView.FocusedRowHandle, "Reg") & ";" & "Department=" & GridView.GetRowCellValue(GridView.FocusedRowHandle, "Department") & ";" & "User=" & GridView.GetRowCellValue(GridView.FocusedRowHandle, "User") & ";" & "Created=" & GridView.GetRowCellValue(GridView.FocusedRowHandle, "Created") & ";" & "Remark=" & GridView.GetRowCellValue(GridView.FocusedRowHandle, "Remark") & ";" & "Number=" & GridView.GetRowCellValue(GridView.FocusedRowHandle, "Number") & ";"
            DatabaseHelper.TestConnection(vConnectionText, True)
        Catch Exp As Exception
        End Try
    End Sub

    Private Sub PreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviewItem.ItemClick
        CopyRowMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub PreviewMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewMenuItem.Click
        Try
            ' Both cells are converted with CStr, and any failure is swallowed silently. The
            ' result caption is refreshed afterwards.
            RemoteSync.ConfirmDelete(CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, "Reg")), CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, "Created")))
            GetCurrentMethodQueryNumber()
        Catch Exp As Exception
        End Try
    End Sub

    Private Sub SettingsForm5_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Uses And, not AndAlso, so IsLicenseValid is checked on every key press, not only on F9.
        If AppHelper.IsLicenseValid And e.KeyCode = System.Windows.Forms.Keys.F9 Then GridView.Columns("Contact").ColumnEdit = Nothing
    End Sub

    ''' <summary>
    ''' Requires a license serial and passes it as a fixed-length ANSI parameter of size 7. The
    ''' query runs before the check for an open report, so when a GridForm6 is already owned it is
    ''' only activated and the new table is not used.
    ''' </summary>
    Private Sub ShowReportItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowReportItem.ItemClick
        Try
            Dim vParameter As SqlClient.SqlParameter
            Dim vCurrentClientId As String = LicenseManager.ReadLicenseSerial()
            If vCurrentClientId.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Выберите элемент из списка"), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim vParameters As New List(Of SqlClient.SqlParameter)
            vParameter = New SqlClient.SqlParameter()
            vParameter.ParameterName = "@Serial"
            vParameter.DbType = DbType.AnsiStringFixedLength
            vParameter.Size = 7
            vParameter.Value = vCurrentClientId
            vParameters.Add(vParameter)
            Dim vReportForm As GridForm6
            Dim vReportTable As DataTable = DataAccess.LoadDataTable("sp_GetMethodQueries", vParameters, "Data", String.Empty, 10)
            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm6") Then
                vReportForm = New GridForm6(vReportTable, TranslationModule.Translate("Отчет"), 500, 500, "MethodQueries", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
                ' Making the report an owned form is what lets ActivateOwnedForm find it on the
                ' next click.
                Me.AddOwnedForm(vReportForm)
                vReportForm.Show()
            End If
        Catch Exp As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(Exp.Message.ToString, TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same ConfirmDelete action as the context menu item.
    ''' </summary>
    Private Sub DetailsItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DetailsItem.ItemClick
        PreviewMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
