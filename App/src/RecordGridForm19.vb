' Shows the records for the object named at construction in an editable grid, with add, delete,
' save, reload and print actions. Load reads the schema with DataAccess2.GetTableSchema, builds
' the source string sTable, fills the grid through Event_Reload, and only then lays out and
' adjusts columns, since those steps work on the bound view's columns. Edits stay in the grid and
' deleted rows are gathered in DeleteRowData until Event_Save hands both to
' GridHelper.SaveModifiedGridRows. Closing with pending work asks whether to save first, and an
' optional LookUpEdit from the caller is refreshed once the form has closed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm19
    Dim LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Dim layout_object As String
    ''' <summary>
    ''' Holds only an empty instance until Load replaces it with the schema; if the schema has no
    ''' Fields, Load closes the form.
    ''' </summary>
    Private obj_def_layout As ProcessingState.ColumnLists = New ProcessingState.ColumnLists()
    Private Fields As List(Of String) = New List(Of String)
    Private sFieldID As String
    Dim Condition As String
    Private sTableName As String
    Private sTable As String

    ''' <summary>
    ''' Stays empty unless a Find value was given; it is one of the three parts joined into sTable.
    ''' </summary>
    Private Condition_Table_Moiquanhe As String
    '----parameter
    Private ShowField_Parameter As String

    ''' <summary>
    ''' CheckFieldLoad and FieldsWidth are sized in Load to Fields.Count as it stands after
    ''' ApplyColumnLayout, and CheckFieldLoad is passed on to every save.
    ''' </summary>
    Private CheckFieldLoad As List(Of String) = New List(Of String)
    Private FieldsWidth As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Rows marked for deletion, kept until a save or reload; pending-change checks look at this
    ''' list as well as the grid.
    ''' </summary>
    Dim DeleteRowData As List(Of String) = New List(Of String)

    Dim SearchLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' The Find argument; when non-empty it is embedded in the source string, hides a column and
    ''' pre-fills every new row.
    ''' </summary>
    Private Condition_SearchLookUpEdit As String
    ''' <summary>
    ''' ID_Field names the key column used for focusing and deleting rows; ShowFilterItemsByID of
    ''' "-1" means no row is focused after load, and an empty TextOnForm keeps the designer caption.
    ''' </summary>
    Public Sub New(ObjectName As String, Optional ID_Field As String = "Id", Optional TextOnForm As String = "",
                Optional ShowFilterItemsByID As String = "-1", Optional SelectShow_CheckItemID As Boolean = True, Optional SelectShow_CheckItemTypeShowSolbetorGrid As Boolean = True, Optional SelectClearUse As Boolean = True,
                Optional oLookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional Find As String = "")
        InitializeComponent()
        Me.layout_object = ObjectName
        Me.sFieldID = ID_Field
        If (TextOnForm.Length > 0) Then
            Me.Text = TextOnForm
        End If
        Me.LookUpEdit = oLookUpEdit
        Me.Condition = ShowFilterItemsByID
        Me.Condition_SearchLookUpEdit = Find
        ' These flags only show or hide the toolbar toggles; the grid options follow each toggle's
        ' Checked state, applied in Load.
        If (SelectShow_CheckItemID) Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If (SelectShow_CheckItemTypeShowSolbetorGrid) Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    ' -----------------------------------@Sự kiện form----------------------------------
    Private Sub myForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Runs on every close, even one that skipped saving, so the window's size and place
            ' are kept.
            FormLauncher.SaveFormBounds(Me)
            If LookUpEdit IsNot Nothing Then
                ' Refreshes the caller's editor so it can show records added or changed here.
                GridHelper.RefreshLookUpValue(LookUpEdit)
            End If
        Catch ex As System.Exception

        End Try

    End Sub
    Private Sub myForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' With pending work, Yes saves then closes, No closes and drops the changes, and
            ' Cancel keeps the form open. The result is compared with MsgBoxResult values, which
            ' share numbers with DialogResult (Yes is 6, Cancel is 2).
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, DeleteRowData) Then
                Dim Result As Integer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Result = MsgBoxResult.Yes Then
                    ' CloseEditor pushes the open cell's text into the row, and UpdateCurrentRow
                    ' returns False when ValidateRow rejects it, so an invalid row blocks both
                    ' saving and closing.
                    Me.DataView.CloseEditor()
                    If Me.DataView.UpdateCurrentRow Then
                        ' No reload here because the form is about to close; the second check
                        ' keeps it open if the save left work pending.
                        Event_Save(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, DeleteRowData) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf Result = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As System.Exception

        End Try
    End Sub
    Private Sub Load_setreppos()
        Try
            ' The query text is built into Tag and then read back as the query argument, so both
            ' stay the same string.
            SearchLookUpEdit.Tag = "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.FormatLabelText("", "", False) & ""
            GridHelper.BindSearchLookUpFromQuery(SearchLookUpEdit, SearchLookUpEdit.View, CStr(SearchLookUpEdit.Tag), "", "", String.Empty, True)
            ' The item joins the grid's repository before it is assigned as a column's editor.
            DataGrid.RepositoryItems.Add(SearchLookUpEdit)
            DataView.Columns("").ColumnEdit = SearchLookUpEdit
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ProcessGridViewColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            ' Columns are looked up by field name in the bound view, so this must run after
            ' Event_Reload has set the data source.
            DataView.Columns("").Visible = False
            DataView.Columns("").Width = 150
            If Condition_SearchLookUpEdit.Length > 0 Then
                DataView.Columns("").Visible = False
                DataView.Columns("").OptionsColumn.ShowInCustomizationForm = False
            End If
        Catch ex As System.Exception

        End Try

    End Sub
    Private Sub myForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The numbers are the size passed for when no saved bounds apply.
            FormLauncher.RestoreFormBounds(Me, 650, 600)

            obj_def_layout = DataAccess2.GetTableSchema(layout_object)

            If obj_def_layout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("", "", obj_def_layout)
            sTableName = ""
            Condition_Table_Moiquanhe = String.Empty
            ShowField_Parameter = ""
            If Condition_SearchLookUpEdit.Length > 0 Then
                ' Single quotes are doubled so the value can sit inside a quoted SQL literal;
                ' O'Neil becomes O''Neil.
                Condition_Table_Moiquanhe = "" & Replace(Condition_SearchLookUpEdit, "'", "''") & ""
            End If
            ' sTable is built only here, so Event_Reload always fills from the source chosen at
            ' load time.
            sTable = DataAccess.JoinNonEmpty(sTableName, Condition_Table_Moiquanhe, ShowField_Parameter)

            Event_Reload()

            ' Needs the columns created by the data binding above; Fields is then read for its
            ' count.
            GridHelper.ApplyColumnLayout(DataView, obj_def_layout, Fields)
            CheckFieldLoad = DataAccess.CreateBlankStrings(Fields.Count)
            FieldsWidth = DataAccess.CreateBlankStrings(Fields.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing to apply each toggle's current Checked state at startup.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Load_setreppos()
            ProcessGridViewColumns(DataView)
            DataGrid.ForceInitialize()

            ' Focuses the row whose sFieldID column holds the given value, so the caller's item is
            ' selected on opening.
            If (Me.Condition <> "-1") Then
                GridHelper.FocusRowByValue(DataView, Me.Condition, Me.sFieldID)
            End If

        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    ' ------------------------------@Sự kiện ribbon menu-------------------------------
    Private Sub Event_Reload()
        Try
            ' The wait form is closed in Finally, so a failed fill does not leave it on screen.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared because the fresh data already reflects the store, so earlier pending
            ' deletions no longer apply.
            DeleteRowData.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(sTable, "")
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Event_Reload()
    End Sub
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If (XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                ' Selected rows are recorded in DeleteRowData under sFieldID, so the deletion
                ' reaches the store when Event_Save runs.
                GridHelper.CollectAndDeleteSelectedRows(DataView, DeleteRowData, sFieldID)
            End If
        Catch ex As System.Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both Print and Export open the same print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, ExportItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' The auto filter row is a quick filter line above the data rows.
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked 'Sử dụng dòng lọc nhanh.
    End Sub
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Same commit and validate step as in FormClosing; nothing is saved while the current row
        ' fails validation.
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow Then
            Event_Save(True)
        End If
    End Sub
    ' -------------------------------@Sự kiện trên lưới--------------------------------
    Private Sub Event_Save(ByVal reload_form As Boolean)
        Try
            ' Only a save that returns True triggers the reload and the refresh mark; when called
            ' from FormClosing, reload_form is False.
            If GridHelper.SaveModifiedGridRows(Me, DataView, layout_object, sTableName, sFieldID, obj_def_layout, Fields, CheckFieldLoad, DeleteRowData, Nothing, Nothing, False) Then
                If reload_form Then Event_Reload()
                ' Marks the form from ServiceRegistry.GetRecordEditForm5 as needing a refresh.
                ServiceRegistry.GetRecordEditForm5().MarkRefreshPending()
            End If
        Catch ex As System.Exception
        End Try
    End Sub
    Private Sub Grid_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Stops the grid from showing its own error dialog for a row that fails ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub GridPivotTable_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Passes the row's validation event on, so the helper can set e and reject an empty
            ' cell in the named column.
            GridHelper.ValidateColumnNotEmpty(View, "", e, True)
        Catch
        End Try
    End Sub
    Private Sub btngrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Same confirmation and deletion path as the Delete toolbar item.
        If e.KeyCode = Keys.Delete Then
            If (XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, DeleteRowData, sFieldID)
            End If
        End If
    End Sub
    ' ---------------------------@Sự kiện context menu ribbon--------------------------
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteObjectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        ' InitNewRow fires for this new row and pre-fills it when a Find value is set.
        DataView.AddNewRow()
    End Sub
    Private Sub SelectAll2_ItemClick(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub
    Private Sub ClearSelection_ItemClick(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        'New item row. 
        DataView.AddNewRow()
    End Sub
    Private Sub Grid_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            If Condition_SearchLookUpEdit.Length > 0 Then
                ' New rows get the Find value, so they match the filter that built the source
                ' string.
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns(""), Condition_SearchLookUpEdit)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If view.FocusedColumn.FieldName = "" Then
            If TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                'Get editor
                Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                'Force populate view columns
                editor.Properties.PopulateViewColumns()
                'Hide the first column of the popup view
                editor.Properties.View.Columns(0).Visible = False
                'Setting view properties to properties
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                ' Fitting the columns after BestFitResizePopup is set lets the popup width follow
                ' the visible columns.
                editor.Properties.View.BestFitColumns()
            End If
        End If
    End Sub
    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            ' The focused row's cell is converted with CInt and passed as the record to open in
            ' the detail form.
            FormLauncher.OpenGridDetail(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(""))), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each by calling the matching toolbar handler.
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
End Class
