' Shows the rows of one database table in an editable DevExpress grid, lets the user add, edit,
' delete and save them, and refreshes the caller's lookups on close. Load registers the form with
' ServiceRegistry, reads the table schema into columnLayout, builds loadQuery and calls LoadData,
' which binds a fresh DataTable and clears deletedIds. Deletions only record keys in deletedIds,
' and SaveChanges hands those keys, the schema, columnNames and insertValues to
' GridHelper.SaveModifiedGridRows. FormClosing offers to save pending work before FormClosed
' unregisters the form. CopyRowsToDetail pushes rows into the GridEditorForm15 view that
' ToggleChildForm opens or closes, and each focus change repopulates the lookup grid form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.ComponentModel

Public NotInheritable Class ManufacturerGridForm

    ''' <summary>
    ''' Lookup on the calling form; FormClosed refreshes it only when one was passed in.
    ''' </summary>
    Dim parentLookUp As LookUpEdit
    Dim tableName As String = CallerVerifier.GetString2(-1144257107)
    ''' <summary>
    ''' Filled from GetTableSchema in Load; a Nothing Fields list there means the schema could not
    ''' be read.
    ''' </summary>
    Dim columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sizes insertValues and updateValues.
    ''' </summary>
    Dim columnNames As New List(Of String)
    ''' <summary>
    ''' Key column name, used to focus the starting row, to collect keys of deleted rows and to
    ''' save.
    ''' </summary>
    Dim fieldId As String
    ''' <summary>
    ''' Key value to focus after loading; Load skips the focus step when it equals a fixed string.
    ''' </summary>
    Dim idFieldValue As String
    Dim selectCommand As String
    ''' <summary>
    ''' Built once in Load and rerun by every LoadData call, so reloads keep the same filter and
    ''' sort.
    ''' </summary>
    Dim loadQuery As String
    Dim filterText As String
    Dim sortField As String
    Dim insertValues As New List(Of String)
    Dim updateValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted since the last load; LoadData clears it, saves consume it and
    ''' FormClosing checks it.
    ''' </summary>
    Dim deletedIds As New List(Of String)
    Dim parentRepositoryLookUp As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Stores the key column, starting key and parent lookups, and sets only the visibility of the
    ''' find and auto-filter bar items; Load later applies their checked state to the grid.
    ''' </summary>
    Public Sub New(Optional ByVal p_field_id As String = "manufacturer_id",
                   Optional ByVal p_title As String = "",
                   Optional ByVal p_id_field_value As String = "-1",
                   Optional ByVal p_show_find_panel As Boolean = True,
                   Optional ByVal p_show_auto_filter As Boolean = True,
                   Optional ByVal p_moze_filter As Boolean = True,
                   Optional ByVal p_parrent_lookup As LookUpEdit = Nothing,
                   Optional p_parrent_repository_lookup As RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.fieldId = p_field_id

        ' Only a non-empty title replaces the caption, so the default keeps the designer text.
        If p_title.Length > 0 Then Me.Text = p_title

        Me.parentLookUp = p_parrent_lookup

        Me.parentRepositoryLookUp = p_parrent_repository_lookup

        Me.idFieldValue = p_id_field_value

        If p_show_find_panel = True Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If p_show_auto_filter = True Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' This clears the ManufacturerGridForm registration that Load set. The lookups of the calling form are then
    ''' refreshed, so they reflect rows changed here.
    ''' </summary>
    Private Sub ManufacturerGridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ServiceRegistry.SetManufacturerGridForm(Nothing)

        ' Saved here so RestoreFormBounds in Load can reopen the form at the same place and size.
        FormLauncher.SaveFormBounds(Me)

        If Me.parentLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(Me.parentLookUp)

        ' The repository lookup is reinitialised rather than just refreshed, so grid cells using
        ' it get the current rows.
        If Me.parentRepositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(Me.parentRepositoryLookUp)

    End Sub

    ''' <summary>
    ''' Prompts only when GridHelper reports edits or deletions. Yes commits the editor and current
    ''' row, then saves without reloading; No closes and drops the changes; Cancel keeps the form
    ''' open. The default button is the second one, No. Any exception is swallowed, so closing goes
    ''' ahead.
    ''' </summary>
    Private Sub ManufacturerGridForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedIds) = False Then Return

            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If answer = System.Windows.Forms.DialogResult.Yes Then
                Me.DataView.CloseEditor()
                ' UpdateCurrentRow returns False when ValidateRow rejects the row, and the form
                ' then stays open so the user can correct it.
                If Me.DataView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                ' Checked again after the save, so a save that left changes or deletions behind
                ' also keeps the form open.
                If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedIds) Then e.Cancel = True
            ElseIf answer = System.Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            End If

        Catch
        End Try

    End Sub

    Private Sub SetColumnEditors()

        Try

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Runs after ApplyColumnLayout, so the named columns exist. It hides the column that Load also
    ''' uses as sort field and CopyRowsToDetail checks for DBNull. A missing column throws, and the
    ''' Catch skips the remaining steps.
    ''' </summary>
    Private Sub FormatColumns(ByVal view As GridView)

        Try

            Me.DataView.Columns(CallerVerifier.GetString2(-1144234385)).Visible = False
            Me.DataView.Columns(CallerVerifier.GetString2(-1144117929)).Width = 140
            Me.DataView.Columns(CallerVerifier.GetString2(-1144235139)).Width = 200
            Me.DataView.Columns(CallerVerifier.GetString2(-1144235068)).Width = 80
            Me.DataView.Columns(CallerVerifier.GetString2(-1144235139)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143162167))

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Order matters: the schema and column values come before LoadData, ApplyColumnLayout needs
    ''' the bound columns, and the value buffers need the filled columnNames.
    ''' </summary>
    Private Sub ManufacturerGridForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ServiceRegistry.SetManufacturerGridForm(Me)

            FormLauncher.RestoreFormBounds(Me, 625, 530)

            Me.columnLayout = DataAccess2.GetTableSchema(Me.tableName)

            ' Close is only requested here; the rest of Load still runs, and the Catch below shows
            ' any exception that follows.
            If Me.columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

            ' Each call stores a value for one column in columnLayout before ApplyColumnLayout
            ' uses the layout.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144246835), Me.columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117929), CallerVerifier.GetString2(-1144246832), Me.columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235068), CallerVerifier.GetString2(-1144235074), Me.columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235139), CallerVerifier.GetString2(-1143159247), Me.columnLayout)

            ' selectCommand is also passed to SaveModifiedGridRows, so it must stay the plain
            ' query on tableName.
            Me.selectCommand = CallerVerifier.GetString2(-1143161864) & Me.tableName
            Me.filterText = String.Empty
            Me.sortField = CallerVerifier.GetString2(-1144234385)
            ' The filter part is empty, so the query is built only from the select command and the
            ' sort column.
            Me.loadQuery = DataAccess.JoinNonEmpty(Me.selectCommand, Me.filterText, Me.sortField)

            LoadData()

            GridHelper.ApplyColumnLayout(Me.DataView, Me.columnLayout, Me.columnNames)

            ' One blank entry per grid column; for example, four columns give four empty strings.
            Me.insertValues = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.updateValues = DataAccess.CreateBlankStrings(Me.columnNames.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' Both handlers ignore their arguments, so calling them with Nothing applies the bar
            ' items' current checked states to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetColumnEditors()
            FormatColumns(Me.DataView)

            ' Forces the grid to create its rows now, so FocusRowByValue can find the row with the
            ' key.
            Me.DataGrid.ForceInitialize()

            If Me.idFieldValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.DataView, Me.idFieldValue, Me.fieldId)

        Catch ex As Exception
            ' Any load failure is shown as a timed alert, with 10000 passed as its duration.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form is translated even after a failed load.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' A wait form covers the query. deletedIds is cleared because rebinding drops any unsaved
    ''' deletions. If the query throws, the Catch leaves the previous data source bound, and Finally
    ''' always closes the wait form.
    ''' </summary>
    Private Sub LoadData()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Me.deletedIds.Clear()

            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.loadQuery, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds without asking, so unsaved edits in the grid are lost.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick

        LoadData()

    End Sub

    ''' <summary>
    ''' Despite its name, this asks for confirmation and then deletes the selected rows. Their keys
    ''' go into deletedIds, and the database is changed only by the next save. Only Yes proceeds; No
    ''' and Cancel both return.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        Try

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.deletedIds, Me.fieldId)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Both the print and print preview items open the same preview.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick

        Me.DataView.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' Turning the find panel on also makes it always visible; turning it off also hides a panel
    ''' that is already open.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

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

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked

    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell and UpdateCurrentRow runs ValidateRow; a rejected row
    ''' stops the save and the row stays in edit.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        Me.DataView.CloseEditor()

        If Me.DataView.UpdateCurrentRow() = False Then Return

        SaveChanges(True)

    End Sub

    ''' <summary>
    ''' Save is disabled while saving, so a second click cannot start a second save, and Finally
    ''' always enables it again. reload is True from the Save button and False from FormClosing,
    ''' where the form is about to close. The grid reloads only after a successful save.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)

        Try

            Me.SaveItem.Enabled = False

            Dim saved As Boolean = GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.tableName, Me.selectCommand, Me.fieldId, Me.columnLayout, Me.columnNames, Me.insertValues, Me.deletedIds, Nothing, Nothing, False)

            If saved = False Then Return
            If reload = False Then Return

            LoadData()

        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException

        ' NoAction suppresses the grid's own error dialog for a row that fails ValidateRow, and
        ' the row stays focused.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction

    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow

        Try

            Dim view As GridView

            view = CType(sender, GridView)

            ' Both columns must be filled before the row is accepted. InitNewRow puts 0 in the
            ' second one, so new rows meet that rule unless the user clears it.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144117929), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144235068), e, True)

        Catch
        End Try

    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown

        ' The Delete key follows the same confirm-then-collect path as RefreshItem.
        If e.KeyCode = Keys.Delete Then

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.deletedIds, Me.fieldId)

        End If

    End Sub

    ''' <summary>
    ''' The context menu items forward to other handlers: this one saves, the next deletes selected
    ''' rows, then add row and select all.
    ''' </summary>
    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub PrintPreviewMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewMenuItem.Click

        RefreshItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub FindMenuItem_Click(sender As Object, e As EventArgs) Handles FindMenuItem.Click

        Me.DataView.AddNewRow()

    End Sub

    Private Sub AutoFilterMenuItem_Click(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click

        Me.DataView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click

        Me.DataView.ClearSelection()

    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick

        Me.DataView.AddNewRow()

    End Sub

    ''' <summary>
    ''' New rows start with 0 in this column instead of DBNull.
    ''' </summary>
    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow

        Try

            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle,
                                        Me.DataView.Columns(CallerVerifier.GetString2(-1144235068)),
                                        0)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Needs a saved focused row: a new row still has DBNull in the hidden key column, so the user
    ''' gets an alert instead. For each string from ReadStringList, one detail row is added with the
    ''' key and one other cell copied from the focused row and the string in a third column. For
    ''' example, three strings give three detail rows that share the same copied cells.
    ''' </summary>
    Private Sub CopyRowsToDetail()

        Try

            If Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144234385))) Is System.DBNull.Value Then

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143145903)), 10000)

                Exit Sub

            End If

            Dim detailView As GridView = ServiceRegistry.GetGridEditorForm15().GetMainView

            ' Commits any pending edit in the detail view before new rows are added.
            detailView.CloseEditor()
            detailView.UpdateCurrentRow()

            Dim values As New List(Of String)

            values = DataAccess.ReadStringList(CallerVerifier.GetString2(-1143154064))

            ' BeginUpdate and EndUpdate hold back redraws while the rows are added one by one.
            detailView.BeginUpdate()

            For index As Integer = 0 To values.Count - 1

                detailView.AddNewRow()
                detailView.SetRowCellValue(detailView.FocusedRowHandle, detailView.Columns(CallerVerifier.GetString2(-1144234385)), Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144234385))))
                detailView.SetRowCellValue(detailView.FocusedRowHandle, detailView.Columns(CallerVerifier.GetString2(-1144427997)), values(index))
                detailView.SetRowCellValue(detailView.FocusedRowHandle, detailView.Columns(CallerVerifier.GetString2(-1144117929)), Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144117929))))
                ' Each added row is committed before the next AddNewRow is called.
                detailView.UpdateCurrentRow()

            Next

            detailView.EndUpdate()

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes the selected rows after confirmation.
    ''' </summary>
    Private Sub ManufacturerGridForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)

        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)

        If e.KeyCode = Keys.F7 Then RefreshItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DataView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles DataView.FocusedRowChanged

        Try

            ' Runs on every focus change; any exception from the lookup grid form is swallowed.
            ServiceRegistry.GetLookupGridForm().PopulateDataGrid()

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' When checked, an already open owned form with the given name is brought forward; otherwise a
    ''' new GridEditorForm15 is created and made an owned form, so Windows Forms closes it with this
    ''' form. When unchecked, the open instance is closed through ServiceRegistry.
    ''' </summary>
    Public Sub ToggleChildForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CloseItem.CheckedChanged

        Try

            If Me.CloseItem.Checked = True Then

                Dim isOpen As Boolean = FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143161945))

                If isOpen = False Then

                    Dim childForm As New GridEditorForm15(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)

                    AddOwnedForm(childForm)

                    childForm.Show()

                End If

            Else

                ServiceRegistry.GetGridEditorForm15().Close()

            End If

        Catch
        End Try

    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click

        CopyRowsToDetail()

    End Sub

    ''' <summary>
    ''' When the focused column's Tag holds an Integer and the editor is a TextEdit, this calls a
    ''' public static Math method named by a string on that Tag through reflection. The result,
    ''' converted with CInt, becomes the editor's MaxLength. Errors are shown as an alert with a
    ''' fixed prefix.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor

        Try

            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.DataView.ActiveEditor Is TextEdit Then

                CType(Me.DataView.ActiveEditor, TextEdit).Properties.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {Me.DataView.FocusedColumn.Tag}))

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)

        End Try

    End Sub

    ''' <summary>
    ''' A file is chosen and written into the path column. On the new item row a real row is added
    ''' first, so there is a row to write to. An existing path is passed to the browser as the
    ''' starting file; DBNull leaves the start empty.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click

        Try

            If Me.DataView.FocusedRowHandle = GridControl.NewItemRowHandle Then AddRowItem_ItemClick(Nothing, Nothing)

            Dim filePath As String = String.Empty

            If Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139))) Is System.DBNull.Value Then

            Else

                filePath = Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139)))

            End If

            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139)), AppHelper.BrowseForExistingFile(filePath, False, DatabaseHelper.DocumentFolder))

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    ''' <summary>
    ''' The new item row has no stored path, so it is refused with an alert. A non-null path is
    ''' opened with Process.Start, and failures such as a missing file appear as an alert.
    ''' </summary>
    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click

        Try

            If Me.DataView.FocusedRowHandle = GridControl.NewItemRowHandle Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143161979)), 10000)
                Return
            End If

            If Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139))) Is System.DBNull.Value Then

            Else

                Process.Start(Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139))))

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

End Class
