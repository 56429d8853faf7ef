' Shows every row of the Reserved_Product table in an editable grid where the user adds, edits and
' deletes rows, then saves them through GridHelper. Load checks permission, reads the table
' schema, sets column captions, fills the grid, records the starting row count, binds three
' search-lookup editors and focuses a requested row. Keys of rows removed with the Delete key
' build up in deletedKeys until a save or reload. A successful save sets dataSaved, and FormClosed
' then refreshes the lookup controls that opened the form. FormClosing asks whether to save while
' changes or deletions are pending.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridEditorForm3
    Private parentLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Table used by the select query, by the save call and by the top-1 key query run when the
    ''' form closes.
    ''' </summary>
    Private tableName As String = "Reserved_Product"
    ''' <summary>
    ''' Schema from GetTableSchema; if its Fields is Nothing, Load shows an error and closes the
    ''' form before any query runs.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sets the size of oldValues and newValues.
    ''' </summary>
    Private columnFields As New List(Of String)
    Private auxText1 As String
    Private keyField As String
    Private permissionText As String
    Private auxText2 As String
    Private focusValue As String
    Private selectSql As String
    Private querySql As String
    Private whereSql As String
    Private orderSql As String
    ''' <summary>
    ''' Passed to SaveModifiedGridRows; Load replaces it with a list of blank strings once
    ''' columnFields is known.
    ''' </summary>
    Private oldValues As New List(Of String)
    Private newValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed with the Delete key and not yet saved. LoadData clears it, so a refresh
    ''' drops any pending deletions along with the edited rows.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private auxList1 As New List(Of String)
    Private auxList2 As New List(Of String)
    Private parentRepositoryLookUp As RepositoryItemLookUpEdit
    ''' <summary>
    ''' DataRowCount after the first load; FormClosed compares it with the current count to tell
    ''' whether rows were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows returns True, and read only by FormClosed to decide
    ''' whether the owner lookups need a refresh.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private auxList3 As New List(Of String)
    ''' <summary>
    ''' Set when the permission check fails, so FormClosing skips the save prompt for a form that
    ''' never loaded data.
    ''' </summary>
    Private accessDenied As Boolean = False
    ''' <summary>
    ''' The three lookup editors are created once per form and bound to their grid columns in
    ''' LoadRepositories.
    ''' </summary>
    Private fromRoomEdit As New RepositoryItemSearchLookUpEdit
    Private toRoomEdit As New RepositoryItemSearchLookUpEdit
    Private versionEdit As New RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' Either owner control may be Nothing; a blank title keeps the designer caption, and the focus
    ''' key "Null_Defaut" turns off focusing a row in Load.
    ''' </summary>
    Public Sub New(Optional ByVal keyFieldName As String = "Id", Optional ByVal formTitle As String = "", Optional ByVal rights As String = "", Optional ByVal focusKey As String = "-1",
            Optional ByVal findPanelVisible As Boolean = True, Optional ByVal autoFilterVisible As Boolean = True, Optional ByVal unusedOption As Boolean = True,
            Optional ByVal ownerLookUp As LookUpEdit = Nothing, Optional ByVal ownerRepository As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.keyField = keyFieldName
        If formTitle.Length > 0 Then Me.Text = formTitle
        Me.parentLookUpEdit = ownerLookUp
        Me.parentRepositoryLookUp = ownerRepository
        Me.focusValue = focusKey
        Me.permissionText = rights
        ' Only the visibility of the toolbar items is set here; Load later calls their
        ' CheckedChanged handlers to apply their checked state to the grid.
        If findPanelVisible = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If autoFilterVisible = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Window bounds are saved on every close; the owner lookups are refreshed only if at least one
    ''' save succeeded while the form was open.
    ''' </summary>
    Private Sub GridEditorForm3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved = True Then
            If Me.parentLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(Me.parentLookUpEdit)
                ' Runs only when the parent lookup no longer holds a valid value and rows were
                ' added since the form opened. The parent then gets the highest key, taken as the
                ' newest row.
                If GridHelper.ValidateLookUpEdit(Me.parentLookUpEdit, String.Empty, False, False) = False And Me.DataView.DataRowCount > Me.initialRowCount Then Me.parentLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("select top 1 " & Me.keyField & " from " & Me.tableName & " order by " & Me.keyField & " desc")
            End If
            ' Rebinds the owner's repository lookup so grids using it pick up saved rows.
            If Me.parentRepositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(Me.parentRepositoryLookUp)
        End If
    End Sub
    ''' <summary>
    ''' Any exception is swallowed by the empty Catch, so the form then closes unless e.Cancel was
    ''' already set.
    ''' </summary>
    Private Sub GridEditorForm3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If accessDenied = True Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedKeys) = True Then
                ' MessageBoxDefaultButton.Button2 makes No the default answer, so pressing Enter
                ' closes the form without saving.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("Save your IOP file? Click Yes to save and exit. Click No to exit without saving, or click Cancel to return this form."), TranslationModule.Translate("Save data"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                'Luu du lieu vao bang va dong form
                If answer = DialogResult.Yes Then
                    ' Commits the value still in the active cell editor to the row before the row
                    ' is validated.
                    Me.DataView.CloseEditor()
                    ' UpdateCurrentRow runs ValidateRow. If the focused row fails, nothing is
                    ' saved, and e.Cancel keeps the form open; so does a failed save.
                    If DataView.UpdateCurrentRow = True Then SaveData(False) Else e.Cancel = True
                    ' Checked again after the save: if anything is still pending, for example
                    ' because the save failed, the form stays open.
                    If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedKeys) = True Then e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    'An huy dong lenh
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Each editor's query text is kept in its Tag and handed to BindSearchLookUpFromQuery; the
    ''' editor is then added to the grid's repository and set as the column editor. This needs the
    ''' grid columns, so Load calls it after LoadData and ApplyColumnLayout.
    ''' </summary>
    Private Sub LoadRepositories()
        Try
            Me.fromRoomEdit.Tag = CallerVerifier.GetString2(-1144902980) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144902711)
            GridHelper.BindSearchLookUpFromQuery(Me.fromRoomEdit, Me.fromRoomEdit.View, CStr(Me.fromRoomEdit.Tag), "ID", "Notes", "Id", True)
            ' If the column is missing, the NullReferenceException jumps to the Catch, which also
            ' skips binding the later editors.
            Me.DataGrid.RepositoryItems.Add(Me.fromRoomEdit) : Me.DataView.Columns("Ent_From").ColumnEdit = Me.fromRoomEdit
            Me.toRoomEdit.Tag = CallerVerifier.GetString2(-1144902757) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144902711)
            GridHelper.BindSearchLookUpFromQuery(Me.toRoomEdit, Me.toRoomEdit.View, CStr(Me.toRoomEdit.Tag), "ID", "Notes", "Id", True)
            Me.DataGrid.RepositoryItems.Add(Me.toRoomEdit) : Me.DataView.Columns("Ent_To").ColumnEdit = Me.toRoomEdit
            ' Translated text is built into the version query itself, so this query depends on the
            ' current UI language.
            Me.versionEdit.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902446)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902473)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902624)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902197)) & CallerVerifier.GetString2(-1144185672)
            ' Unlike the two room editors, this call passes "SoCode" and an empty string in place
            ' of "Notes" and "Id".
            GridHelper.BindSearchLookUpFromQuery(Me.versionEdit, Me.versionEdit.View, CStr(Me.versionEdit.Tag), "ID", "SoCode", String.Empty, True)
            Me.DataGrid.RepositoryItems.Add(Me.versionEdit) : Me.DataView.Columns("Version_Name").ColumnEdit = Me.versionEdit
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Load Repository: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Because Load turns on ColumnAutoWidth, the grid scales these widths to fill its width, so
    ''' they act as proportions rather than fixed pixel sizes.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal gv As GridView)
        Try
            'An cot ID
            Me.DataView.Columns("ID").Visible = False
            'Set do rong
            Me.DataView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 80
            Me.DataView.Columns(CallerVerifier.GetString2(-1144246894)).Width = 280
            Me.DataView.Columns(CallerVerifier.GetString2(-1144227334)).Width = 60
            Me.DataView.Columns("Ent_From").Width = 100
            Me.DataView.Columns("Ent_To").Width = 100
            Me.DataView.Columns("Version_Name").Width = 140
            'Khong cho phep edit o cot nay
            Me.DataView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            Me.DataView.Columns(CallerVerifier.GetString2(-1144246894)).OptionsColumn.AllowEdit = False
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Column Grid: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' The order matters: the schema and captions come first, then the data, then the layout (which
    ''' fills columnFields), then the value lists sized from it, then editors and widths on the
    ''' existing columns, and focusing last.
    ''' </summary>
    Private Sub GridEditorForm3_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(237, "AG") Then
                SplashScreenManager.CloseForm(False)
                ' accessDenied is set before Close so that FormClosing does not prompt for a save.
                XtraMessageBox.Show(TranslationModule.Translate("Sorry! Access denied. Permission level require:") & CStr(237) & "." & AppHelper.AppInfo, TranslationModule.Translate("error"), MessageBoxButtons.OK, MessageBoxIcon.Error) : accessDenied = True : Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 860, 700)
            Me.columnLists = DataAccess2.GetTableSchema(Me.tableName)
            If Me.columnLists.Fields Is Nothing Then XtraMessageBox.Show(TranslationModule.Translate("No have permission on any column"), TranslationModule.Translate("error"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close() : Exit Sub
            ' Each call records a value for one column in columnLists, so all of them must run
            ' before ApplyColumnLayout reads the list.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), "Notes", Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144246894), CallerVerifier.GetString2(-1144246832), Me.columnLists)
            GridHelper.SetColumnLayoutValue("Ent_From", CallerVerifier.GetString2(-1144902306), Me.columnLists)
            GridHelper.SetColumnLayoutValue("Ent_To", CallerVerifier.GetString2(-1144902345), Me.columnLists)
            GridHelper.SetColumnLayoutValue("Version_Name", CallerVerifier.GetString2(-1144901948), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144227334), CallerVerifier.GetString2(-1144227339), Me.columnLists)

            ' With empty where and order parts, querySql is what LoadData runs, while selectSql
            ' alone is passed to the save routine.
            Me.selectSql = "select *" & " from " & Me.tableName
            Me.whereSql = String.Empty : Me.orderSql = String.Empty
            Me.querySql = DataAccess.JoinNonEmpty(Me.selectSql, Me.whereSql, Me.orderSql)
            Me.LoadData()
            Me.initialRowCount = Me.DataView.DataRowCount
            'Binding du lieu
            GridHelper.ApplyColumnLayout(Me.DataView, Me.columnLists, Me.columnFields)
            ' Must follow ApplyColumnLayout, because columnFields is still empty before it runs.
            Me.oldValues = DataAccess.CreateBlankStrings(Me.columnFields.Count)
            Me.newValues = DataAccess.CreateBlankStrings(Me.columnFields.Count)
            Me.DataView.OptionsView.ColumnAutoWidth = True
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Me.LoadRepositories() 'goi ham repo
            Me.SetColumnWidths(Me.DataView)
            ' Forces the grid to build its rows now, so FocusRowByValue can locate the requested
            ' key.
            Me.DataGrid.ForceInitialize()
            If Me.focusValue <> "Null_Defaut" Then GridHelper.FocusRowByValue(Me.DataView, Me.focusValue, Me.keyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Load Form: " & ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form's captions are translated even when loading fails partway.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Load du lieu truy van tu DB
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadData()
        ' The wait form closes in Finally, and exceptions are swallowed, so a failed query leaves
        ' the previous data source in place.
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            'Xu ly du lieu
            Me.deletedKeys.Clear()
            ' Replaces the whole data source with a new table, which discards unsaved edits;
            ' deletedKeys is cleared first so it matches the fresh rows.
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.querySql, "acc_tmp")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Focus is restored by row handle, not by key: if handle 5 was focused, the sixth row of the
    ''' reloaded data gets focus even if the rows have shifted.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Dim focusedRow As Integer = Me.DataView.FocusedRowHandle
            Me.LoadData()
            Me.DataView.FocusedRowHandle = focusedRow
            Me.DataView.MakeRowVisible(Me.DataView.FocusedRowHandle)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both the print and the preview buttons open the print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Keeps AllowFindPanel, AlwaysVisible and the shown panel in step with the toolbar check, so
    ''' the panel cannot be left half enabled.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked = True Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Saves only when UpdateCurrentRow succeeds, so a focused row that fails ValidateRow blocks
    ''' the whole save. The save then reloads the grid.
    ''' </summary>
    Private Sub SaveChanges(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DetailItem.ItemClick
        Me.DataView.CloseEditor()
        If DataView.UpdateCurrentRow = True Then SaveData(True)
    End Sub
    Private Sub SaveData(ByVal reload As Boolean)
        Try
            ' Disabled during the save so the button cannot start a second save; Finally enables
            ' it again even after an exception.
            Me.DetailItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.tableName, Me.selectSql, Me.keyField, Me.columnLists, Me.columnFields, Me.oldValues, deletedKeys, Nothing, Nothing, False) = True Then
                dataSaved = True
                ' Reloading after a good save clears deletedKeys and shows the values as stored in
                ' the table.
                If reload = True Then RefreshItem_ItemClick(Nothing, Nothing)
            End If
        Catch
        Finally
            Me.DetailItem.Enabled = True
        End Try
    End Sub
    Private Sub DataView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub

    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Stops the grid from showing its own error dialog when ValidateRow rejects a row; the row
        ' keeps focus until it is fixed.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Kiem tra Dk Tối Thiểu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view = DirectCast(sender, GridView)
            ' These are the two columns the grid does not let the user edit, so a new row passes
            ' only if they are filled by other means.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144246894), e, True)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Press Delete xoa dong dang chon
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Only Yes deletes; No, Cancel and the default button all leave the rows unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate("Warning: You wish to delete do you want to continue?"), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Removes the selected rows from the grid and adds their keys to deletedKeys; the
                ' table is changed only at the next save.
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.deletedKeys, Me.keyField)
            End If
        End If
    End Sub
    Private Sub DetailMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailMenuItem.Click
        SaveChanges(Nothing, Nothing)
    End Sub
    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        ' The new row is checked by ValidateRow when the user leaves it or saves.
        Me.DataView.AddNewRow()
    End Sub
    Private Sub GridEditorForm3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row and F6 saves and reloads, the same as the toolbar items.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveChanges(Nothing, Nothing)
        End If
    End Sub
    Private Sub DataView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.DoubleClick
        ' A new row that has not been saved has a DBNull ID, so double-clicking it opens nothing.
        If Not Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("ID")) Is DBNull.Value Then
            Dim rowId As Integer = CInt(Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("ID")))
            ' The detail form gets this grid and view along with the row ID.
            Dim detailForm = New ConfigurationForm3(False, 0, "ID", rowId, Me.DataGrid, Me.DataView, String.Empty)
            ' As an owned form it stays above this form and is closed together with it, while this
            ' form stays usable.
            Me.AddOwnedForm(detailForm) : detailForm.Show() 'Show Form No Modal
        End If
    End Sub
    Private Sub ViewDetailMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewDetailMenuItem.Click
        DataView_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view = DirectCast(sender, GridView)
            ' Only the version column checks the editor type; for the two room columns the
            ' DirectCast assumes a SearchLookUpEdit, and a mismatch ends in the Catch alert.
            If view.FocusedColumn.FieldName = "Ent_From" Or view.FocusedColumn.FieldName = "Ent_To" Or (view.FocusedColumn.FieldName = "Version_Name" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit) Then
                Dim editor = DirectCast(view.ActiveEditor, SearchLookUpEdit)
                ' Creates the popup columns from the bound data and hides the first one, then fits
                ' the popup to the column contents.
                editor.Properties.PopulateViewColumns() : editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup : editor.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
