''' <summary>
''' Edits the rows of one database table in a DevExpress grid: Load builds a select statement, fills
''' the grid, and later edits and deletions are written back through
''' GridHelper.SaveModifiedGridRows. The constructor only stores settings and sets toolbar
''' visibility, and Load does the rest in a fixed order: schema, query, data, column layout, lookup
''' editor, then focusing the requested row. Keys of deleted rows wait in deletedKeys until a save
''' or reload, and FormClosing checks the same list for pending changes. A non-empty division
''' narrows the query, hides its column and is written into each new row. On close, the owning
''' lookup, if there is one, is refreshed.
''' </summary>
Public Class DataGridForm42
    Dim parentLookUp As DevExpress.XtraEditors.LookUpEdit
    Dim tableName As String
    ''' <summary>
    ''' Table schema from GetTableSchema, set in Load. When its Fields come back Nothing, the form
    ''' closes before any query runs.
    ''' </summary>
    Dim columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout during Load. Its count sizes editValues and defaultValues, so
    ''' those two must be created after it.
    ''' </summary>
    Private columnNames As New List(Of String)
    Dim keyField As String
    Dim focusValue As String
    Dim baseQuery As String
    Dim selectSql As String
    Dim whereClause As String
    Dim orderColumn As String
    Private editValues As New List(Of String)
    Private defaultValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed through the delete commands, kept until a save. LoadData clears it, so
    ''' a refresh drops any deletions not yet saved.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    ''' <summary>
    ''' A single repository editor that BindClientLookUp registers with the grid control and
    ''' attaches to one column.
    ''' </summary>
    Private clientLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' An empty string means no filter. Every use tests Length &gt; 0 before touching the query,
    ''' the columns or new rows.
    ''' </summary>
    Private division As String
    ''' <summary>
    ''' Only stores the arguments and sets button visibility here. The grid options that follow the
    ''' buttons' Checked states are applied later, in Load.
    ''' </summary>
    Public Sub New(ByVal table As String, Optional ByVal keyColumn As String = "Id", Optional ByVal caption As String = "",
                   Optional ByVal selectValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal allowReplace As Boolean = True,
                              Optional ByVal ownerLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal divisionFilter As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        tableName = table
        keyField = keyColumn
        If caption.Length > 0 Then Me.Text = caption
        parentLookUp = ownerLookUp
        focusValue = selectValue
        division = divisionFilter
        ' This sets only whether the buttons are shown, not whether they are checked.
        If showFindPanel Then
            btnShowFindPanel.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            btnShowFindPanel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If showAutoFilter Then
            btnShowAutoFilterRow.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            btnShowAutoFilterRow.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    Private Sub DataGridForm42_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Refreshes the calling form's lookup so it reflects rows added or changed here.
        If parentLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(parentLookUp)
    End Sub
    ''' <summary>
    ''' Yes saves, No closes without saving, Cancel keeps the form open. A failed save keeps the
    ''' form open; other exceptions are swallowed so the close proceeds.
    ''' </summary>
    Private Sub DataGridForm42_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The prompt appears only when there are unsaved edits or queued deletions. Otherwise
            ' the form closes silently.
            If GridHelper.HasPendingChangesOrDeletions(GridView1, deletedKeys) Then
                Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                       Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question,
                                                       Windows.Forms.MessageBoxDefaultButton.Button2)
                ' Answering No falls through without setting e.Cancel, so pending edits are
                ' discarded.
                If answer = vbYes Then
                    GridView1.CloseEditor()
                    ' CloseEditor pushes the open cell edit into the row first. If
                    ' UpdateCurrentRow fails validation, no save runs and the form stays open.
                    If GridView1.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                    ' Checked again after the save, passing False so nothing reloads. If the save
                    ' left edits or deletions pending, the close is cancelled.
                    If GridHelper.HasPendingChangesOrDeletions(GridView1, deletedKeys) Then e.Cancel = True
                ElseIf answer = vbCancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a source string, keeps it in the editor's Tag, and binds the lookup from that string.
    ''' It then registers the editor with the grid control and assigns it to one column; if any step
    ''' throws, that column keeps its default editor.
    ''' </summary>
    Private Sub BindClientLookUp()
        Try
            clientLookUp.Tag = CallerVerifier.GetString2(-1144905193) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144883626)
            GridHelper.BindRepositoryLookUpFromFile(clientLookUp, CStr(clientLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1144905401), False, 14)
            TreeGridScan.RepositoryItems.Add(clientLookUp)
            GridView1.Columns(CallerVerifier.GetString2(-1144905434)).ColumnEdit = clientLookUp
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works on GridView1 directly. When a division is set, the division column is hidden and
    ''' removed from the customization form, because every loaded row shares that one value.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView1.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView1.Columns(CallerVerifier.GetString2(-1144118778)).Width = 150
            GridView1.Columns(CallerVerifier.GetString2(-1144905434)).Width = 180
            If division.Length > 0 Then
                GridView1.Columns(CallerVerifier.GetString2(-1144118778)).Visible = False
                GridView1.Columns(CallerVerifier.GetString2(-1144118778)).OptionsColumn.ShowInCustomizationForm = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The order matters: the schema is needed by SetColumnLayoutValue, selectSql by LoadData, and
    ''' the loaded columns by ApplyColumnLayout, BindClientLookUp and ConfigureColumns. Translation
    ''' runs in Finally, so it happens even when loading fails.
    ''' </summary>
    Private Sub DataGridForm42_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 400S, 500S)
            columnLayout = DataAccess2.GetTableSchema(tableName)
            ' A table whose schema cannot be read gets an error message, and the form closes
            ' before any query is built.
            If columnLayout.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144118778), CallerVerifier.GetString2(-1144099841), columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144905434), CallerVerifier.GetString2(-1144905464), columnLayout)
            baseQuery = CallerVerifier.GetString2(-1144904878)
            whereClause = String.Empty
            orderColumn = CallerVerifier.GetString2(-1144101327)
            ' The division text is placed between two fixed pieces to form the filter. Without a
            ' division, whereClause stays empty.
            If division.Length > 0 Then whereClause = CallerVerifier.GetString2(-1144905028) & division & CallerVerifier.GetString2(-1144100262)
            selectSql = DataAccess.JoinNonEmpty(baseQuery, whereClause, orderColumn)
            LoadData()
            GridHelper.ApplyColumnLayout(Me.GridView1, columnLayout, columnNames)
            editValues = DataAccess.CreateBlankStrings(columnNames.Count)
            defaultValues = DataAccess.CreateBlankStrings(columnNames.Count)
            GridView1.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly applies the buttons' current Checked states to the
            ' grid without waiting for a user click.
            btnShowFindPanel_CheckedChanged(Nothing, Nothing)
            btnShowAutoFilterRow_CheckedChanged(Nothing, Nothing)
            BindClientLookUp()
            ConfigureColumns(GridView1)
            TreeGridScan.ForceInitialize()
            ' Skips focusing when focusValue equals the looked-up string. Otherwise it focuses the
            ' row whose keyField matches.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.GridView1, focusValue, keyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub
    Private Sub btnRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRefresh.ItemClick
        LoadData()
    End Sub
    ''' <summary>
    ''' Replaces the grid's data source with a fresh query result. The old rows are gone at that
    ''' point, so the deletion keys queued against them are cleared first.
    ''' </summary>
    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            Me.TreeGridScan.DataSource = DataAccess2.FillDataTable(selectSql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            ' Closes the wait form in Finally, so a failed query does not leave it open.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub btnDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDelete.ItemClick
        Try
            Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                             Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question,
                                             Windows.Forms.MessageBoxDefaultButton.Button2)
            ' Only Yes deletes. No and Cancel both leave the selection untouched.
            If answer = vbYes Then GridHelper.CollectAndDeleteSelectedRows(Me.GridView1, deletedKeys, keyField)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both print buttons open the same preview.
    ''' </summary>
    Private Sub btnPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick, btnPrintPreview.ItemClick
        Me.GridView1.ShowPrintPreview()
    End Sub
    Private Sub btnShowFindPanel_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnShowFindPanel.CheckedChanged
        If btnShowFindPanel.Checked Then
            Me.GridView1.OptionsFind.AllowFindPanel = True
            Me.GridView1.OptionsFind.AlwaysVisible = True
            Me.GridView1.ShowFindPanel()
        Else
            Me.GridView1.OptionsFind.AllowFindPanel = False
            Me.GridView1.OptionsFind.AlwaysVisible = False
            Me.GridView1.HideFindPanel()
        End If
    End Sub
    Private Sub btnShowAutoFilterRow_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnShowAutoFilterRow.CheckedChanged
        Me.GridView1.OptionsView.ShowAutoFilterRow = btnShowAutoFilterRow.Checked
    End Sub
    ''' <summary>
    ''' As in FormClosing, the open cell edit is committed and the row validated first. Nothing is
    ''' saved if validation fails, and a successful save reloads the data.
    ''' </summary>
    Private Sub btnSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        GridView1.CloseEditor()
        If GridView1.UpdateCurrentRow() Then SaveChanges(True)
    End Sub
    ''' <summary>
    ''' Disables the Save button while the save runs and re-enables it in Finally. It reloads only
    ''' when the helper returns True and the caller asked for it.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            btnSave.Enabled = False
            If (GridHelper.SaveModifiedGridRows(Me, GridView1, tableName, baseQuery, keyField, columnLayout, columnNames, editValues, deletedKeys, Nothing, Nothing, False)) Then
                If reload Then LoadData()
            End If
        Catch
        Finally
            btnSave.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Suppresses the grid's own invalid-row handling, so the ValidateRow outcome decides alone and
    ''' UpdateCurrentRow reports the failure to its callers.
    ''' </summary>
    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' A row is rejected while the column that uses clientLookUp is empty.
    ''' </summary>
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144905434), e, True)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key on the grid asks the same question as the toolbar delete before queueing the
    ''' selected rows.
    ''' </summary>
    Private Sub TreeGridScan_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles TreeGridScan.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                               Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question,
                                               Windows.Forms.MessageBoxDefaultButton.Button2)
            If answer = vbYes Then GridHelper.CollectAndDeleteSelectedRows(Me.GridView1, deletedKeys, keyField)
        End If
    End Sub
    Private Sub ContextMenuItemSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuItemSave.Click
        btnSave_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextMenuItemDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuItemDelete.Click
        btnDelete_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextMenuItemNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuItemNew.Click
        Me.GridView1.AddNewRow()
    End Sub
    Private Sub ContextMenuItemSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuItemSelectAll.Click
        Me.GridView1.SelectAll()
    End Sub
    Private Sub ContextMenuItemClearSelection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuItemClearSelection.Click
        GridView1.ClearSelection()
    End Sub
    Private Sub btnAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAdd.ItemClick
        Me.GridView1.AddNewRow()
    End Sub
    ''' <summary>
    ''' With a division active, each new row gets it in the hidden division column, so the row stays
    ''' within the filtered query after a reload.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Try
            If division.Length > 0 Then GridView1.SetRowCellValue(e.RowHandle, GridView1.Columns(CallerVerifier.GetString2(-1144118778)), division)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts: F5 adds a row, F6 saves, F7 deletes.
    ''' </summary>
    Private Sub DataGridForm42_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then btnAdd_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then btnSave_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then btnDelete_ItemClick(Nothing, Nothing)
    End Sub
End Class
