' Shows a DevExpress grid of image records from a single table and lets the user add, edit,
' delete, import and save them. Each record holds a file path, and the images are loaded from disk
' on demand. Loading starts in the Load handler, which reads the table schema, builds the query
' through BuildQuery and LoadData, and then sets up the columns and the owner lookup. Edits stay
' in the grid and deletions are queued in DeletedKeys until SaveChanges writes them all back. When
' OwnerId is above zero, the form shows only that owner's rows and stamps that owner onto every
' new row.
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ProductImageForm
    Private SourceLookUp As LookUpEdit
    ''' <summary>
    ''' One table name drives the schema read, the select statement and the save call, so all three
    ''' always refer to the same table.
    ''' </summary>
    Private TableName As String = CallerVerifier.GetString2(-1144622847)
    ''' <summary>
    ''' Filled by GetTableSchema in the Load handler; if its Fields is Nothing, the form shows an
    ''' error and closes before any query runs.
    ''' </summary>
    Private ColumnInfo As ProcessingState.ColumnLists = Nothing
    Private FieldList As New List(Of String)
    Private KeyField As String
    Private KeyValue As String
    ''' <summary>
    ''' Kept apart from QuerySql because SaveModifiedGridRows receives only the unfiltered select,
    ''' while the grid is loaded with the filtered and sorted query.
    ''' </summary>
    Private SelectSql As String
    Private QuerySql As String
    Private WhereClause As String
    Private SortClause As String
    ''' <summary>
    ''' Replaced in the Load handler by a blank list with one entry per field in FieldList, so it is
    ''' only valid after ApplyColumnLayout has filled FieldList.
    ''' </summary>
    Private OldValues As New List(Of String)
    Private NewValues As New List(Of String)
    ''' <summary>
    ''' Holds the keys of rows removed from the view until a save writes the deletions; LoadData
    ''' clears it, so a reload drops any deletions not yet saved.
    ''' </summary>
    Private DeletedKeys As New List(Of String)
    Private OwnerLookUpEdit As New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Zero means rows of every owner are shown and the owner column stays editable; a positive
    ''' value filters the query, hides that column and prefills new rows.
    ''' </summary>
    Public OwnerId As Integer
    Private DataFolder As String = String.Empty
    ''' <summary>
    ''' Maps a lowercased file path to its loaded Image, or to Nothing when loading failed, so each
    ''' path is read from disk at most once while the form is open.
    ''' </summary>
    Private ImageCache As New Hashtable

    ''' <summary>
    ''' Only stores settings and sets toolbar visibility; data and layout are set up later in the
    ''' Load handler, because they need the schema and the grid.
    ''' </summary>
    Public Sub New(Optional ByVal keyFieldName As String = "product_image_id", Optional ByVal formTitle As String = "", Optional ByVal initialKeyValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal showExtra As Boolean = True, Optional ByVal lookUpToRefresh As LookUpEdit = Nothing, Optional ByVal parentId As Integer = 0)
        InitializeComponent()
        Me.KeyField = keyFieldName
        Me.OwnerId = parentId
        ' The title is replaced only when a non-empty formTitle is given; otherwise the designer's
        ' text stays.
        If formTitle.Length > 0 Then Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143134572)) + CallerVerifier.GetString2(-1144118488) + formTitle
        Me.SourceLookUp = lookUpToRefresh
        Me.KeyValue = initialKeyValue
        Me.FindPanelItem.Visibility = If(showFindPanel = True, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.AutoFilterItem.Visibility = If(showAutoFilter = True, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' Runs after closing is confirmed, so images are disposed only once the grid can no longer ask
    ''' for them; Nothing entries come from failed loads and are skipped.
    ''' </summary>
    Private Sub ProductImageForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Refreshes the lookup that opened this form, so it picks up any records added or changed
        ' here.
        If Me.SourceLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(Me.SourceLookUp)
        For Each cached As Object In Me.ImageCache.Values
            If cached IsNot Nothing Then DirectCast(cached, Image).Dispose()
        Next
        Me.ImageCache.Clear()
    End Sub

    Private Sub ProductImageForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Yes saves without reloading, because the form is closing. Cancel keeps the form
            ' open. No closes it and discards the changes. If the focused row fails validation on
            ' Yes, nothing is saved and the form stays open.
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.DeletedKeys) = True Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    Me.DataView.CloseEditor()
                    If Me.DataView.UpdateCurrentRow() = True Then
                        SaveChanges(False)
                        ' SaveChanges catches its own errors, so a failed save shows up only as
                        ' changes still pending; closing is then cancelled so the unsaved edits
                        ' are not lost.
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.DeletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a lookup failure from aborting the Load handler, which calls this before setting
    ''' column widths and focusing the start row.
    ''' </summary>
    Private Sub InitLookUp()
        Try
            ConfigureLookUp()
        Catch
        End Try
    End Sub

    Public Sub ConfigureLookUp()
        Try
            ' The lookup query text is built from the edition name and stored in Tag, which the
            ' next call reads back as the query that fills the owner list.
            Me.OwnerLookUpEdit.Tag = CallerVerifier.GetString2(-1144211040) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1143167879) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(Me.OwnerLookUpEdit, Me.OwnerLookUpEdit.View, CStr(Me.OwnerLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)
            ' The editor is registered with the grid before it is assigned to the owner column, so
            ' the column can use it.
            Me.DataGrid.RepositoryItems.Add(Me.OwnerLookUpEdit)
            Me.DataView.Columns(CallerVerifier.GetString2(-1144622751)).ColumnEdit = Me.OwnerLookUpEdit
        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths(ByVal view As GridView)
        Try
            ' This column is the same field that BuildQuery uses as the sort clause; it sets the
            ' row order but is not shown.
            Me.DataView.Columns(CallerVerifier.GetString2(-1144208395)).Visible = False
            ' With no owner filter the owner column is needed to tell rows apart; with a filter
            ' every row has the same owner, so it is hidden.
            If Me.OwnerId = 0 Then
                Me.DataView.Columns(CallerVerifier.GetString2(-1144622751)).Width = 200
            Else
                Me.DataView.Columns(CallerVerifier.GetString2(-1144622751)).Visible = False
            End If
            Me.DataView.Columns(CallerVerifier.GetString2(-1144235139)).Width = 300
            Me.DataView.Columns(CallerVerifier.GetString2(-1144235068)).Width = 90
            Me.DataView.Columns(CallerVerifier.GetString2(-1144235139)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143159247))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the query from OwnerId each time and then reloads. For example, OwnerId 12 places
    ''' "12" between the two where fragments, while 0 or less leaves WhereClause empty so that rows
    ''' of every owner are returned.
    ''' </summary>
    Public Sub BuildQuery()
        Try
            Me.SelectSql = CallerVerifier.GetString2(-1143144423) + Me.TableName
            If Me.OwnerId > 0 Then
                Me.WhereClause = CallerVerifier.GetString2(-1143120661) + CStr(Me.OwnerId) + CallerVerifier.GetString2(-1144100262)
            Else
                Me.WhereClause = String.Empty
            End If
            Me.SortClause = CallerVerifier.GetString2(-1144208395)
            Me.QuerySql = DataAccess.JoinNonEmpty(Me.SelectSql, Me.WhereClause, Me.SortClause)
            Me.LoadData()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The schema must exist before layout values are set, ApplyColumnLayout
    ''' must fill FieldList before OldValues and NewValues are sized, and the grid must be
    ''' initialized before a row can be focused by key.
    ''' </summary>
    Private Sub ProductImageForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 690, 490)
            Me.ColumnInfo = DataAccess2.GetTableSchema(Me.TableName)
            If Me.ColumnInfo.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144223305), Me.ColumnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235139), CallerVerifier.GetString2(-1143143975), Me.ColumnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235068), CallerVerifier.GetString2(-1144235074), Me.ColumnInfo)
            Me.BuildQuery()
            Me.DataFolder = DatabaseHelper.FileBrowseFolder
            GridHelper.ApplyColumnLayout(Me.DataView, Me.ColumnInfo, Me.FieldList)
            Me.OldValues = DataAccess.CreateBlankStrings(Me.FieldList.Count)
            Me.NewValues = DataAccess.CreateBlankStrings(Me.FieldList.Count)
            Me.DataView.OptionsView.ColumnAutoWidth = True
            ' The toggle handlers are called directly so the grid matches the items' initial
            ' checked state, which the constructor may have hidden.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Me.InitLookUp()
            Me.SetColumnWidths(Me.DataView)
            Me.DataGrid.ForceInitialize()
            ' A row is focused only when the key passed to the constructor differs from this
            ' constant; otherwise the grid keeps its default focus.
            If Me.KeyValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.DataView, Me.KeyValue, Me.KeyField)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' fails partway.
            TranslationModule.TranslateForm(Me, Me.Manager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form while the query runs and closes it in Finally, so it never stays open
    ''' after a query error. A failed query leaves the previous data source in place.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.DeletedKeys.Clear()
            Dim table As DataTable = DataAccess2.FillDataTable(Me.QuerySql, CallerVerifier.GetString2(-1144099859))
            Me.DataGrid.DataSource = table
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Me.LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes proceeds; No and Cancel both leave the selection untouched. Selected rows leave the
    ''' view and their keys wait in DeletedKeys until the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.DeletedKeys, Me.KeyField)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
            Exit Sub
        End If
        Me.DataView.OptionsFind.AllowFindPanel = False
        Me.DataView.OptionsFind.AlwaysVisible = False
        Me.DataView.HideFindPanel()
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the value being typed, and UpdateCurrentRow runs ValidateRow; when it
    ''' returns False, nothing is saved and the invalid row stays focused.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow() = True Then
            Me.SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' The Save item is disabled during the write so it cannot be triggered again while a save
    ''' runs, and Finally enables it again. The grid is reloaded only when the save reports success
    ''' and reload was requested.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.TableName, Me.SelectSql, Me.KeyField, Me.ColumnInfo, Me.FieldList, Me.OldValues, Me.DeletedKeys, Nothing, Nothing, False) = True Then
                If reload Then
                    Me.LoadData()
                End If
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub

    ''' <summary>
    ''' Stops the grid's own error dialog for rows rejected in ValidateRow; the row stays invalid
    ''' and focused until it is fixed or its changes are cancelled.
    ''' </summary>
    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' A row whose owner cell is empty is rejected, which blocks both leaving the row and saving
    ''' through UpdateCurrentRow.
    ''' </summary>
    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144622751), e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as DeleteItem, but with no exception guard.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.DeletedKeys, Me.KeyField)
        End If
    End Sub

    Private Sub SaveMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenu.Click
        Me.SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenu.Click
        Me.DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenu.Click
        Me.DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenu.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenu.Click
        Me.DataView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Sets the same defaults as InitNewRow right after AddNewRow, so a record added from the
    ''' toolbar, menu or F5 gets the owner and a zero in the second field either way.
    ''' </summary>
    Private Sub AddRecordItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRecordItem.ItemClick
        Try
            Me.DataView.AddNewRow()
            If Me.OwnerId > 0 Then
                Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144622751)), Me.OwnerId)
            End If
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235068)), 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fires for every new row, whichever way it was added, including typing into an empty new row,
    ''' so the owner and the zero default are set even without the toolbar button.
    ''' </summary>
    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            If Me.OwnerId > 0 Then
                Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144622751)), Me.OwnerId)
            End If
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235068)), 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' F5 adds, F6 saves and F7 deletes, using the same handlers as the toolbar.
    ''' </summary>
    Private Sub ProductImageForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Me.AddRecordItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Me.SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Me.DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub BrowseImageFile(ByVal sender As Object, ByVal e As EventArgs) Handles AddRecordMenu.Click
        Try
            ' When the focused handle equals this value, a record is added first so the chosen
            ' path has a real row to go into.
            If Me.DataView.FocusedRowHandle = -2147483647 Then
                Me.AddRecordItem_ItemClick(Nothing, Nothing)
            End If
            Dim imagePath As String = String.Empty
            ' The current path, if any, is passed to the file dialog as its starting point; an
            ' empty cell starts the dialog from the default folder.
            If Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139))) IsNot DBNull.Value Then
                imagePath = CStr(Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139))))
            End If
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139)), AppHelper.BrowseForExistingFile(imagePath, False, DatabaseHelper.FileBrowseFolder))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub BrowseFileItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BrowseFileItem.ItemClick
        Me.BrowseImageFile(Nothing, Nothing)
    End Sub

    Private Sub OpenFileMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenFileMenu.Click
        Try
            ' For this row handle no file is opened; a message is shown instead.
            If Me.DataView.FocusedRowHandle = -2147483647 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143161979), 10000)
                Exit Sub
            End If
            If Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139))) IsNot DBNull.Value Then
                ' The stored path is handed to the shell, which opens the file with its associated
                ' program; an empty cell does nothing.
                Process.Start(Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144235139))))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each time the owner editor opens, its popup columns are built, the first column is hidden
    ''' and the popup is sized to fit the remaining columns.
    ''' </summary>
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144622751) AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = DirectCast(view.ActiveEditor, SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each chosen file becomes one new row with the current OwnerId, the file path and a zero in
    ''' the second field. The pending edit is committed first, and BeginUpdate and EndUpdate hold
    ''' repainting until every row is in. Nothing is saved here; the rows wait for Save.
    ''' </summary>
    Private Sub ImportMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportMenu.Click
        Try
            Dim view As GridView
            Dim files As New List(Of String)
            files = AppHelper.BrowseForMultipleFiles(CallerVerifier.GetString2(-1143144008), String.Empty, DatabaseHelper.FileBrowseFolder)
            If files.Count > 0 Then
                view = Me.DataView
                view.CloseEditor()
                view.UpdateCurrentRow()
                Dim i As Integer
                Dim added As Integer = 0
                view.BeginUpdate()
                For i = 0 To files.Count - 1
                    view.AddNewRow()
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144622751)), Me.OwnerId)
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144235139)), files(i))
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144235068)), 0)
                    ' Each new row is committed before the next AddNewRow, so no row is left
                    ' half-entered while the loop moves on.
                    view.UpdateCurrentRow()
                    added += 1
                Next
                view.EndUpdate()
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143144897)), added), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Turns Nothing into an empty string so the ToLower call that follows cannot fail on a missing
    ''' path.
    ''' </summary>
    Private Function EmptyIfNull(ByVal value As String) As String
        If value Is Nothing OrElse value = String.Empty Then
            Return String.Empty
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' Supplies the unbound image column from the row's path. An empty path cell gives no image,
    ''' and any other path is loaded once and then served from ImageCache.
    ''' </summary>
    Private Sub DataView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles DataView.CustomUnboundColumnData
        Try
            If e.Column.FieldName = CallerVerifier.GetString2(-1143144047) AndAlso e.IsGetData Then
                Dim keyFile As String
                Dim imagePath As String = String.Empty
                If DirectCast(e.Row, DataRowView).Item(CallerVerifier.GetString2(-1144235139)) IsNot DBNull.Value Then
                    imagePath = CStr(DirectCast(e.Row, DataRowView).Item(CallerVerifier.GetString2(-1144235139)))
                Else
                    e.Value = Nothing
                    Exit Sub
                End If
                ' The cache key is lowercased, so paths that differ only in letter case, such as
                ' "Pics\A.PNG" and "pics\a.png", share one cached image.
                keyFile = Me.EmptyIfNull(imagePath).ToLower
                If Not Me.ImageCache.ContainsKey(keyFile) Then
                    Dim newImage As Image = Nothing
                    Try
                        newImage = Image.FromFile(keyFile)
                    Catch
                    End Try
                    ' Nothing is cached when the file cannot be read, so a missing or invalid file
                    ' is not retried on every repaint and its cell shows no image.
                    Me.ImageCache.Add(keyFile, newImage)
                End If
                e.Value = Me.ImageCache.Item(keyFile)
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenFolderMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenFolderMenu.Click
        Try
            ' The /select argument gets the folder that holds the file rather than the file
            ' itself, so Explorer opens that folder's parent with the folder highlighted; any
            ' error, such as an empty cell, is ignored.
            Process.Start("explorer.exe", String.Format("/select, {0}", Path.GetDirectoryName(CStr(Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, CallerVerifier.GetString2(-1144235139))))))
        Catch
        End Try
    End Sub
End Class
