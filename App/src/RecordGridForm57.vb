' A DevExpress grid form for editing the child rows of one table that belong to a single parent
' id. Rows can be added, edited, deleted and saved as a batch, and one column holds a file path
' that can be browsed for or opened. Form_Load reads the table schema, builds querySql and calls
' LoadData. Edits stay in the bound DataTable and deleted keys pile up in deletedRows until
' SaveData passes both to GridHelper.SaveModifiedGridRows. On close, unsaved work triggers a
' Yes/No/Cancel prompt, and after a successful save an optional caller LookUpEdit is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32
Imports System.IO
Imports System.Reflection

Public NotInheritable Class RecordGridForm57
    Private targetLookUp As LookUpEdit
    ''' <summary>
    ''' Resolved once at construction and reused for the schema read, the select statement, the save
    ''' call and the scalar query run on close.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144854639)
    ''' <summary>
    ''' Filled by DataAccess2.GetTableSchema in Form_Load. A Fields value of Nothing means the
    ''' schema could not be read, and the form closes.
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout. Its count sizes columnTypes and columnDefaultValues
    ''' so the three lists stay index-aligned.
    ''' </summary>
    Private columnCaptions As List(Of String) = New List(Of String)
    Private valueMember As String
    Private focusValue As String
    Private selectSql As String
    Private querySql As String
    Private whereClause As String
    Private orderColumn As String
    Private columnTypes As List(Of String) = New List(Of String)
    Private columnDefaultValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid but not yet written. LoadData clears it, so a refresh
    ''' discards pending deletions.
    ''' </summary>
    Private deletedRows As List(Of String) = New List(Of String)
    ''' <summary>
    ''' DataRowCount captured right after the first load. FormClosed compares against it to detect
    ''' rows added in this session.
    ''' </summary>
    Private rowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success, so closing without a save leaves the
    ''' caller's lookup untouched.
    ''' </summary>
    Private isDataChanged As Boolean = False
    Private parentId As Integer

    ''' <summary>
    ''' A non-empty title replaces the form caption. When a show flag is False, the matching bar
    ''' item is hidden outright rather than just left unchecked.
    ''' </summary>
    Public Sub New(parentId As Integer, Optional keyField As String = "Id", Optional title As String = "", Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional allowEdit As Boolean = True, Optional lookUp As LookUpEdit = Nothing)
        InitializeComponent()
        Me.valueMember = keyField
        Me.parentId = parentId
        If title.Length > 0 Then Me.Text = title
        Me.targetLookUp = lookUp
        Me.focusValue = focusValue
        If showFindPanel Then Me.FindPanelItem.Visibility = BarItemVisibility.Always Else Me.FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Bounds are saved first, whatever else happens. The lookup is refreshed only when something
    ''' was saved. If its current value then fails validation and the grid has grown, it receives a
    ''' scalar id queried from valueMember and tableName. For example, with 3 rows at load, 1 added
    ''' and saved, and an empty lookup, 4 &gt; 3 and the lookup is filled.
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If isDataChanged Then
            If Me.targetLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(Me.targetLookUp)
                If Not GridHelper.ValidateLookUpEdit(Me.targetLookUp, String.Empty, False, False) And Me.GridView.DataRowCount > rowCount Then
                    Me.targetLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & valueMember & CallerVerifier.GetString2(-1144201438) & tableName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Yes commits the open editor and the current row, then saves without reloading because the
    ''' form is going away. If changes are still pending afterwards, or the row fails validation,
    ''' the close is cancelled so no edits are lost. No closes and discards the edits; Cancel keeps
    ''' the form open.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedRows) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow Then
                        SaveData(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, deletedRows) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The first hidden column is also the sort column, and the second is the one InitNewRow fills
    ''' with parentId. A missing column throws and skips the remaining adjustments.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144152396)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 130
            GridView.Columns(CallerVerifier.GetString2(-1144676128)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144676110)).Width = 300
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: data must be bound before ApplyColumnLayout fills columnCaptions, and the
    ''' caption count then sizes the parallel lists. Finally translates the form even after an error
    ''' or the early Return.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            columnLayout = DataAccess2.GetTableSchema(tableName)
            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Bad Request"), TranslationModule.Translate("System Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            ' Assigns layout values to three columns before the layout is applied to the grid.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144676110), CallerVerifier.GetString2(-1144146270), columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144676128), CallerVerifier.GetString2(-1144256242), columnLayout)
            selectSql = CallerVerifier.GetString2(-1144854751) & tableName
            ' The parent id is embedded in the filter, so only that parent's children load.
            ' InitNewRow stamps the same id so new rows still match after a reload.
            whereClause = CallerVerifier.GetString2(-1144854764) & CStr(parentId) & CallerVerifier.GetString2(-1144100262)
            orderColumn = CallerVerifier.GetString2(-1144101327)
            querySql = DataAccess.JoinNonEmpty(selectSql, whereClause, orderColumn)
            LoadData()
            ' Taken before any user edit, as the baseline for FormClosed.
            rowCount = GridView.DataRowCount
            GridHelper.ApplyColumnLayout(GridView, columnLayout, Me.columnCaptions)
            columnTypes = DataAccess.CreateBlankStrings(columnCaptions.Count)
            columnDefaultValues = DataAccess.CreateBlankStrings(columnCaptions.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' The handlers ignore their arguments, so calling them with Nothing pushes the bar
            ' items' initial checked state onto the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetColumnWidths(GridView)
            ' Forces the grid to build its rows before FocusRowByValue searches them.
            GridControl.ForceInitialize()
            ' Skips focusing when focusValue equals the compared string. Otherwise focuses the row
            ' whose valueMember column holds focusValue.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(GridView, focusValue, Me.valueMember)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form while filling. The Finally block closes it even when the fill throws, and
    ''' the exception reaches the caller's handler. deletedRows is cleared because its keys belong
    ''' to the table being replaced.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedRows.Clear()
            GridControl.DataSource = DataAccess2.FillDataTable(querySql, CallerVerifier.GetString2(-1144099859))
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            LoadData()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Only an explicit Yes proceeds. The helper records the selected rows' keys in deletedRows and
    ''' removes them from the grid; the database delete waits for SaveData.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Hapus baris aktif?"), TranslationModule.Translate("Konfirmasi Hapus"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedRows, valueMember)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and the print preview items open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the in-cell edit, and UpdateCurrentRow runs ValidateRow. Saving happens
    ''' only if the row is accepted, followed by a reload.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then SaveData(True)
    End Sub

    ''' <summary>
    ''' The Save item is disabled for the duration to block a second save, and Finally re-enables
    ''' it. A successful save with reload also clears deletedRows through LoadData.
    ''' </summary>
    Private Sub SaveData(reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, selectSql, valueMember, columnLayout, columnCaptions, columnTypes, deletedRows, Nothing, Nothing, False) Then
                isDataChanged = True
                If reload Then LoadData()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default error dialog after ValidateRow rejects a row.
    ''' </summary>
    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Two columns must be non-empty before a row is accepted. The second is the file path column
    ''' used by the browse and open actions.
    ''' </summary>
    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144676110), e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key follows the same confirmation and deferred-delete path as the Delete bar
    ''' item.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Hapus baris aktif?"), TranslationModule.Translate("Konfirmasi Hapus"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedRows, valueMember)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Every new row is tied to the current parent so it falls under whereClause after a save and
    ''' reload.
    ''' </summary>
    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144152396)), parentId)
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the matching bar handler.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The current path seeds the file dialog, and a per-form registry value remembers the last
    ''' folder. After the cell is updated, the folder of the new path is stored; for C:\Docs\a.pdf
    ''' that is C:\Docs. An empty cell leaves the stored folder as it was.
    ''' </summary>
    Private Sub FolderItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FolderItem.ItemClick
        Try
            Dim lastDirectory As String
            Dim initialPath As String = String.Empty
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144676110))) IsNot DBNull.Value Then initialPath = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144676110))))
            lastDirectory = CStr(DataAccess.SettingsKey.GetValue(Me.Name & CallerVerifier.GetString2(-1144669787), String.Empty))
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144676110)), AppHelper.BrowseForExistingFile(initialPath, False, lastDirectory))
            lastDirectory = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144676110))))
            If lastDirectory.Length > 0 Then
                lastDirectory = Path.GetDirectoryName(lastDirectory)
                DataAccess.SettingsKey.SetValue(Me.Name & CallerVerifier.GetString2(-1144669787), lastDirectory, RegistryValueKind.String)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub FolderMenuItem_Click(sender As Object, e As EventArgs) Handles FolderMenuItem.Click
        FolderItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Applies only when the focused column's Tag holds an Integer and the editor is a TextEdit.
    ''' MaxLength becomes the result of calling, through reflection, the public static Math method
    ''' named by GetString2 with that Tag, converted by CInt.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim properties As RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                properties.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {GridView.FocusedColumn.Tag}))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the stored path to Process.Start, which opens it with the shell; a DBNull cell is
    ''' skipped.
    ''' </summary>
    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144676110))) IsNot DBNull.Value Then Process.Start(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144676110))))
        Catch
        End Try
    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
