' Shows one database table, named by the tableName field, in an editable DevExpress grid with add,
' save, delete, duplicate, timestamp and file-path helpers. Load reads the table schema, records a
' layout value for ten columns, joins cSelect, cWhere and cOrder into cQueryGrid, and
' LoadFullGridData fills the grid and attaches a lookup editor to one column. Edits stay in the
' grid until SaveGridData passes them, with the schema, field lists and key field name, to
' GridHelper.SaveModifiedGridRows. gridFields is handed to GridHelper's save, delete and
' pending-change calls and is cleared on each reload. On close the form prompts if changes are
' pending, then refreshes whichever lookup editor and repository item the caller supplied.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.Reflection

Public Class RecordsForm10
    Private xtraform_grid1_control As LookUpEdit
    ''' <summary>
    ''' Table this form edits; it feeds the schema read and the SELECT built in Load, and
    ''' SaveGridData passes it as the target of the save.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144428336)
    ''' <summary>
    ''' Filled by GetTableSchema in Load; a result whose Fields is Nothing makes Load show an error
    ''' and close the form.
    ''' </summary>
    Private xtraGridFields As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sets the size of columnsForView and
    ''' AdditionFields.
    ''' </summary>
    Private fieldNames As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Defaults to "category_id"; used to focus the starting row, to identify rows for deletion and
    ''' as the key for saving.
    ''' </summary>
    Private keyFieldName As String
    ''' <summary>
    ''' Defaults to "-1"; Load compares it with a fixed string and only a different value triggers
    ''' focusing the row whose key column holds it.
    ''' </summary>
    Private focusValue As String
    ''' <summary>
    ''' Query parts set in Load; cWhere stays empty and cOrder names the hidden column that also
    ''' serves as the lookup and duplication ID.
    ''' </summary>
    Private cSelect As String
    Private cQueryGrid As String
    Private cWhere As String
    Private cOrder As String
    ''' <summary>
    ''' Load sets this and AdditionFields to lists with one blank string per entry in fieldNames.
    ''' </summary>
    Private columnsForView As List(Of String) = New List(Of String)
    Private AdditionFields As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Passed to every GridHelper save, delete and pending-change call; LoadFullGridData empties it
    ''' before each rebind.
    ''' </summary>
    Private gridFields As List(Of String) = New List(Of String)
    Private xtraform_ris3 As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Single instance rebound on every LoadFullGridData call and set as the editor of one grid
    ''' column.
    ''' </summary>
    Private RepositoryItemLookUpEdit1 As New RepositoryItemLookUpEdit


    ''' <summary>
    ''' An empty title keeps the designer's caption.
    ''' </summary>
    Public Sub New(Optional keyFieldName As String = "category_id", Optional title As String = "", Optional focusValue As String = "-1", Optional can_edit As Boolean = True, Optional can_add As Boolean = True, Optional can_delete As Boolean = True, Optional xtraform_grid1_control As LookUpEdit = Nothing, Optional xtraform_ris3 As RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        Me.keyFieldName = keyFieldName
        If title.Length > 0 Then Me.Text = title
        Me.xtraform_grid1_control = xtraform_grid1_control
        Me.xtraform_ris3 = xtraform_ris3
        Me.focusValue = focusValue
        ' can_edit governs only whether FindPanelItem is shown, and can_add only whether
        ' AutoFilterItem is shown; the find panel and filter row themselves follow each item's
        ' Checked state.
        If can_edit = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If can_add = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never

    End Sub


    ''' <summary>
    ''' Runs after FormClosing has allowed the close: the slot is cleared, bounds saved, then the
    ''' caller's lookup editor and repository item, if given, are refreshed from the data.
    ''' </summary>
    Private Sub XtraForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the RecordsForm10 slot keeps other code from reaching this form once it is closed.
        ServiceRegistry.SetRecordsForm10(Nothing)
        FormLauncher.SaveFormBounds(Me)
        If Not xtraform_grid1_control Is Nothing Then GridHelper.RefreshLookUpValue(xtraform_grid1_control)
        If Not xtraform_ris3 Is Nothing Then GridHelper.InitLookUpRepository(xtraform_ris3)
    End Sub

    ''' <summary>
    ''' An exception anywhere in the prompt or save is swallowed, and the close then goes ahead
    ''' unless e.Cancel was already set.
    ''' </summary>
    Private Sub XtraForm_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(DataView, gridFields) = True Then

                ' The second button, No, is the default, so pressing Enter closes without saving.
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Yes saves, Cancel keeps the form open and No closes without saving.
                If result = Windows.Forms.DialogResult.Yes Then
                    ' Commits the open cell editor so its value is part of the row before
                    ' UpdateCurrentRow validates and posts it; a rejected row cancels the close.
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow Then
                        ' False skips the reload, since the form is about to close.
                        SaveGridData(False)
                        ' Rows the save did not clear keep the form open rather than being dropped
                        ' on close.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, gridFields) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads a sorted tree from RemoteSync and binds it to RepositoryItemLookUpEdit1, using the
    ''' hidden ID column's name as one of the member fields, then registers the item with the grid
    ''' and sets it as one column's editor. Runs after DataSource is set in LoadFullGridData.
    ''' </summary>
    Private Sub fillRepositoryItemLookUpEdit()

        Try
            GridHelper.BindRepositoryLookUpTable(RepositoryItemLookUpEdit1, RemoteSync.LoadSortedTree(CallerVerifier.GetString2(-1143200963), String.Empty), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1143200963), CallerVerifier.GetString2(-1143201004), False, 12)

            DataGrid.RepositoryItems.Add(RepositoryItemLookUpEdit1)
            DataView.Columns(CallerVerifier.GetString2(-1143203453)).ColumnEdit = RepositoryItemLookUpEdit1

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Sets fixed widths and translated tooltips on the columns; Load turns on ColumnAutoWidth
    ''' first, so these widths act as proportions of the available width.
    ''' </summary>
    Private Sub fillGridColumns(view As GridView)
        Try

            ' Hides the ID column that also orders the query and is copied by DuplicateRows.
            DataView.Columns(CallerVerifier.GetString2(-1144428399)).Visible = False

            DataView.Columns(CallerVerifier.GetString2(-1144249907)).Width = 200
            DataView.Columns(CallerVerifier.GetString2(-1143203453)).Width = 180
            DataView.Columns(CallerVerifier.GetString2(-1144235068)).Width = 80
            DataView.Columns(CallerVerifier.GetString2(-1144235139)).Width = 180
            DataView.Columns(CallerVerifier.GetString2(-1143204293)).Width = 60
            DataView.Columns(CallerVerifier.GetString2(-1143204607)).Width = 60
            DataView.Columns(CallerVerifier.GetString2(-1144034262)).Width = 80
            DataView.Columns(CallerVerifier.GetString2(-1144236765)).Width = 80
            DataView.Columns(CallerVerifier.GetString2(-1144236290)).Width = 80

            DataView.Columns(CallerVerifier.GetString2(-1143203453)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143159413))
            DataView.Columns(CallerVerifier.GetString2(-1143204293)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143204324))
            DataView.Columns(CallerVerifier.GetString2(-1143204607)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143204580))
            DataView.Columns(CallerVerifier.GetString2(-1144235139)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143159540))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Order matters: register the form, restore bounds, read the schema, record layout values,
    ''' build the query, load data, apply the layout, size the helper lists, sync the toggles, set
    ''' widths, then focus the starting row.
    ''' </summary>
    Private Sub XtraForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' This form is placed in the RecordsForm10 slot for the rest of the program; FormClosed clears the
            ' slot.
            ServiceRegistry.SetRecordsForm10(Me)

            ' Pairs with SaveFormBounds in FormClosed.
            FormLauncher.RestoreFormBounds(Me, 725, 590)

            xtraGridFields = DataAccess2.GetTableSchema(tableName)
            ' Return skips the rest of Load, but Finally still runs TranslateForm.
            If xtraGridFields.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' Each call records a layout value for one column in xtraGridFields; ApplyColumnLayout
            ' applies them to DataView after the data is loaded.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1144246835), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144249907), CallerVerifier.GetString2(-1144246832), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235068), CallerVerifier.GetString2(-1144235074), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235139), CallerVerifier.GetString2(-1143159247), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143204293), CallerVerifier.GetString2(-1143204303), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143204607), CallerVerifier.GetString2(-1144292419), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144034262), CallerVerifier.GetString2(-1143151039), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144236765), CallerVerifier.GetString2(-1143159274), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144236290), CallerVerifier.GetString2(-1143158841), xtraGridFields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143203453), CallerVerifier.GetString2(-1143158852), xtraGridFields)

            ' A fixed prefix followed by the table name; SaveGridData also hands cSelect to
            ' SaveModifiedGridRows.
            cSelect = CallerVerifier.GetString2(-1143158933) & tableName
            cWhere = String.Empty
            cOrder = CallerVerifier.GetString2(-1144428399)

            cQueryGrid = DataAccess.JoinNonEmpty(cSelect, cWhere, cOrder)

            ' Loading first means the grid columns exist when ApplyColumnLayout and
            ' fillGridColumns reach them by name.
            LoadFullGridData()

            GridHelper.ApplyColumnLayout(DataView, xtraGridFields, fieldNames)
            ' Must follow ApplyColumnLayout, which fills fieldNames.
            columnsForView = DataAccess.CreateBlankStrings(fieldNames.Count)
            AdditionFields = DataAccess.CreateBlankStrings(fieldNames.Count)

            DataView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers with Nothing brings the find panel and auto-filter row in line
            ' with the items' starting Checked state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            fillGridColumns(DataView)

            ' Forces the grid to finish initialising its view and binding so FocusRowByValue can
            ' find the row.
            DataGrid.ForceInitialize()

            If focusValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(DataView, focusValue, keyFieldName)
            End If

        Catch ex As Exception
            ' Any failure in Load is reported through a timed alert given 10000 as its duration.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Shows a wait form, clears gridFields, binds a fresh table filled from cQueryGrid, then
    ''' rebinds the lookup editor; Finally closes the wait form even when the fill fails.
    ''' </summary>
    Private Sub LoadFullGridData()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            gridFields.Clear()

            ' Replacing the data source discards any unsaved edits held in the previous table.
            DataGrid.DataSource = DataAccess2.FillDataTable(cQueryGrid, CallerVerifier.GetString2(-1144099859))

            Call fillRepositoryItemLookUpEdit()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Reloads without asking, so unsaved edits are lost.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadFullGridData()
    End Sub

    ''' <summary>
    ''' Only a Yes answer deletes; No, Cancel and closing the box do nothing, and No is the default
    ''' button.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, gridFields, keyFieldName)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles both the menu item and the toolbar button.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintPreviewButton.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Switches AllowFindPanel and AlwaysVisible together, then shows or hides the panel so the
    ''' change appears at once.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' If UpdateCurrentRow rejects the focused row, nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then
            ' True reloads the grid after a successful save.
            SaveGridData(True)
        End If
    End Sub

    ''' <summary>
    ''' Runs one fixed script, picked by DataAccess.IsDirty, through RunScriptsWithProgressAndSql
    ''' with 30 as its third argument; any failure is ignored.
    ''' </summary>
    Private Sub setUserFunctionMode()
        Try

            Dim userFunctionList As List(Of String) = New List(Of String)

            If DataAccess.IsDirty Then
                userFunctionList.Add(CallerVerifier.GetString2(-1143149985))
            Else
                userFunctionList.Add(CallerVerifier.GetString2(-1143147540))
            End If

            If userFunctionList.Count > 0 Then
                DataAccess2.RunScriptsWithProgressAndSql(Me, userFunctionList, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The save button is disabled for the duration so a second click cannot start a parallel save;
    ''' Finally always re-enables it. setUserFunctionMode and the optional reload run only when
    ''' SaveModifiedGridRows returns True.
    ''' </summary>
    Private Sub SaveGridData(GetDataAfterUpdate As Boolean)

        Try

            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, cSelect, keyFieldName, xtraGridFields, fieldNames, columnsForView, gridFields, Nothing, Nothing, False) = True Then
                setUserFunctionMode()
                If GetDataAfterUpdate = True Then LoadFullGridData()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub


    ''' <summary>
    ''' NoAction suppresses the grid's built-in error dialog when ValidateRow marks a row invalid;
    ''' the row stays invalid and unposted.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub


    ''' <summary>
    ''' The four columns checked here must not be empty before a row can be posted.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144249907), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144235068), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1143204293), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144034262), e, True)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Delete key follows the same confirm-and-delete path as RefreshItem.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, gridFields, keyFieldName)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        RefreshItem_ItemClick(Nothing, Nothing)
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

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' New rows start with one flag False and another True, numeric columns at 0 and 1, and both
    ''' date columns set to today.
    ''' </summary>
    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1143204293)), False)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144034262)), True)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235068)), 0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1143204607)), 1)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144236765)), Today.Date)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144236290)), Today.Date)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row into the lookup grid form's view, once per string in a list read by
    ''' DataAccess.ReadStringList. Each new row gets this row's ID, one list string and this row's
    ''' name value in two columns; with three strings, three rows are added. An ID of DBNull stops
    ''' with an alert.
    ''' </summary>
    Private Sub DuplicateRows()
        Try
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144428399))) Is DBNull.Value Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143145903)), 10000)
                Return
            End If

            Dim targetView As GridView = ServiceRegistry.GetLookupGridForm().GridView1
            ' Commits any pending edit in the target view before rows are added to it.
            targetView.CloseEditor()
            targetView.UpdateCurrentRow()

            Dim i As Integer
            Dim values As List(Of String) = New List(Of String)
            values = DataAccess.ReadStringList(CallerVerifier.GetString2(-1144247007))

            For i = 0 To values.Count - 1
                targetView.AddNewRow()
                targetView.SetRowCellValue(targetView.FocusedRowHandle, targetView.Columns(CallerVerifier.GetString2(-1144428399)), DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144428399))))
                targetView.SetRowCellValue(targetView.FocusedRowHandle, targetView.Columns(CallerVerifier.GetString2(-1144427997)), values(i))
                targetView.SetRowCellValue(targetView.FocusedRowHandle, targetView.Columns(CallerVerifier.GetString2(-1144117929)), DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907))))
                targetView.SetRowCellValue(targetView.FocusedRowHandle, targetView.Columns(CallerVerifier.GetString2(-1143185990)), DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907))))
                ' Posts each new row before AddNewRow starts the next one.
                targetView.UpdateCurrentRow()
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 asks to delete the selected rows.
    ''' </summary>
    Private Sub XtraForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            RefreshItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Every change of focused row makes the lookup grid form reload its data; a failure there is
    ''' ignored.
    ''' </summary>
    Private Sub DataView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles DataView.FocusedRowChanged
        Try
            ServiceRegistry.GetLookupGridForm().PopulateDataGrid()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking reuses an owned form found by a fixed name or creates and shows a new
    ''' RecordListForm19 owned by this form.
    ''' </summary>
    Public Sub OnToolWindowClick(sender As Object, e As ItemClickEventArgs) Handles ToolWindowItem.CheckedChanged
        Try

            If ToolWindowItem.Checked Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146460)) Then
                    Dim xtraForm As New RecordListForm19(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    AddOwnedForm(xtraForm)
                    xtraForm.Show()
                End If
            Else
                ' Unchecking closes the form held in the RecordListForm19 slot.
                ServiceRegistry.GetRecordListForm19().Close()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DuplicateMenuItem_Click(sender As Object, e As EventArgs) Handles DuplicateMenuItem.Click
        DuplicateRows()
    End Sub

    ''' <summary>
    ''' Offers a file browser starting from the path column's current value, or an empty string if
    ''' it is DBNull, and writes the result back into that cell.
    ''' </summary>
    Private Sub FillMenuItem_Click(sender As Object, e As EventArgs) Handles FillMenuItem.Click
        Try

            Dim cont_kod As String = String.Empty
            If Not DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139))) Is DBNull.Value Then
                cont_kod = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139)))
            End If
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139)), AppHelper.BrowseForExistingFile(cont_kod, False, String.Empty))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' This item and HelpMenuItem both call ConfirmSync.
    ''' </summary>
    Private Sub SyncItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SyncItem.ItemClick
        RemoteSync.ConfirmSync()
    End Sub

    Private Sub HelpMenuItem_Click(sender As Object, e As EventArgs) Handles HelpMenuItem.Click
        RemoteSync.ConfirmSync()
    End Sub

    ''' <summary>
    ''' For columns whose Tag is an Integer, a public static Math method, named by a fixed string,
    ''' is called by reflection with the Tag, and the result, converted with CInt, becomes the text
    ''' editor's MaxLength.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                Dim activeEditor As RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                activeEditor.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {DataView.FocusedColumn.Tag}))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the current date and time into one date column for every selected row; the change is
    ''' saved only by a later save.
    ''' </summary>
    Private Sub TimestampMenuItem_Click(sender As Object, e As EventArgs) Handles TimestampMenuItem.Click
        Try

            Dim cells = DataView.GetSelectedRows
            Dim rowID As Integer

            For Each rowID In cells
                DataView.SetRowCellValue(rowID, DataView.Columns(CallerVerifier.GetString2(-1144236290)), Now())
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144508128) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub FillValuesItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FillValuesItem.ItemClick
        FillMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Passes the path column's value to a public static Process method named by a fixed string,
    ''' called by reflection; a DBNull value does nothing.
    ''' </summary>
    Private Sub OpenFileMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileMenuItem.Click
        Try

            If Not DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139))) Is DBNull.Value Then
                GetType(Process).InvokeMember(CallerVerifier.GetString2(-1144194790), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139)))})
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
