' Shows one database table in an editable DevExpress grid: it loads rows on Load, tracks edits in
' the grid and deleted keys in DeletedIds, and writes both back through
' GridHelper.SaveModifiedGridRows on save or on a confirmed close. Form_Load must run first,
' because it builds FormColumns, SelectQuery, ColumnNames and the value lists that LoadData and
' SaveChanges depend on. Toolbar buttons, context menu items and the F5, F6 and F7 keys all lead
' into the same add, save and delete handlers. After a successful save, closing refreshes the
' LookUpEdit or repository lookup passed to the constructor.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class DataGridForm46
    Private TargetLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for the schema lookup, the select clause, the save call and the integer
    ''' query run on close.
    ''' </summary>
    Dim TableName As String = "-1"

    ''' <summary>
    ''' Schema from GetTableSchema; its Fields being Nothing makes Form_Load report an error and
    ''' close the form.
    ''' </summary>
    Private FormColumns As New ProcessingState.ColumnLists

    Dim ColumnNames As New List(Of String)
    Dim KeyColumn As String, RefValue As String, FocusValue As String, SelectClause As String
    Dim SelectQuery As String, WhereClause As String, OrderColumn As String
    ''' <summary>
    ''' DefaultValues and SecondValues are sized to ColumnNames in Form_Load. DeletedIds holds keys
    ''' of rows removed in the grid but not yet saved, and LoadData clears it.
    ''' </summary>
    Dim DefaultValues As New List(Of String), SecondValues As New List(Of String), DeletedIds As New List(Of String)
    Dim TargetRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load, compared on close to see whether rows were added.
    ''' </summary>
    Dim InitialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success; FormClosed refreshes the caller's
    ''' lookups only when this is True.
    ''' </summary>
    Private DataSaved As Boolean = False

    ''' <summary>
    ''' fnRefId becomes FocusValue, the key of the row focused after loading. fnRefColName becomes
    ''' RefValue, which goes into the where clause and into each new row's Deleted cell.
    ''' </summary>
    Public Sub New(Optional fnColId As String = "Id", Optional fnCaption As String = "", Optional fnRefColName As String = "", Optional fnRefId As String = "-1",
                   Optional fnShowFind As Boolean = True, Optional fnShowFilter As Boolean = True, Optional fnShowOther As Boolean = True,
                   Optional fnLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional fnRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()

        KeyColumn = fnColId
        If fnCaption.Length > 0 Then Me.Text = fnCaption
        Me.TargetLookUp = fnLookUp
        Me.TargetRepositoryLookUp = fnRepositoryLookUp
        Me.FocusValue = fnRefId
        Me.RefValue = fnRefColName
        ' Both branches set visibility explicitly, so the designer's setting never decides it.
        If Not fnShowFind Then
            FindPanelItem.Visibility = BarItemVisibility.Never
        Else
            FindPanelItem.Visibility = BarItemVisibility.Always
        End If
        If Not fnShowFilter Then
            AutoFilterItem.Visibility = BarItemVisibility.Never
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Always
        End If

    End Sub

    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved on every close, whether or not anything was saved.
        Call FormLauncher.SaveFormBounds(Me)
        If DataSaved Then

            If Me.TargetLookUp IsNot Nothing Then
                Call GridHelper.RefreshLookUpValue(TargetLookUp)
                ' If the lookup's value no longer validates and the grid now has more rows than
                ' after the first load (say 5 against 3), the lookup is set to the integer
                ' returned by a query built from KeyColumn and TableName.
                If Not GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) And GridView.DataRowCount > InitialRowCount Then
                    Me.TargetLookUp.EditValue = DataAccess2.ExecuteScalarInt(Chr(247) & KeyColumn & Chr(247) & TableName)
                End If
            End If
            If Me.TargetRepositoryLookUp IsNot Nothing Then Call GridHelper.InitLookUpRepository(Me.TargetRepositoryLookUp)
        End If
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Answering No lets the close go ahead and drops pending edits and deletions. Any
            ' exception is swallowed, so the close then goes ahead as well.
            If GridHelper.HasPendingChangesOrDeletions(GridView, DeletedIds) Then
                Dim result = XtraMessageBox.Show(TranslationModule.Translate("آیا اطلاعات ذخیره گردد؟"), TranslationModule.Translate("ثبت"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' Posts the open cell edit first. If the current row fails validation, nothing
                    ' is saved and the close is cancelled. A failed save cancels the close too.
                    Me.GridView.CloseEditor()
                    If Me.GridView.UpdateCurrentRow() Then Call SaveChanges(False) Else e.Cancel = True
                    If GridHelper.HasPendingChangesOrDeletions(GridView, DeletedIds) Then e.Cancel = True
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If
        Catch
        End Try

    End Sub


    Private Sub SetupColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        ' All five settings share one Try, so if a column is missing, the settings after it are
        ' skipped without notice.
        Try
            Me.GridView.Columns(Chr(247) & "Id").Visible = False
            Me.GridView.Columns(Chr(247) & "Deleted").Visible = False
            Me.GridView.Columns(Chr(247) & "Title").Width = 240
            Me.GridView.Columns(Chr(247) & "Price").Width = 90
            Me.GridView.Columns(Chr(247) & "Define").Width = 300
        Catch
        End Try

    End Sub

    Private Sub Form_Load(sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Call FormLauncher.RestoreFormBounds(Me, 960, 700)
            FormColumns = DataAccess2.GetTableSchema(TableName)
            If FormColumns.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("فرم تعریف نشده است"), TranslationModule.Translate("مکن"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' These values are written into FormColumns before ApplyColumnLayout reads it further
            ' down.
            GridHelper.SetColumnLayoutValue(Chr(247) & "Deleted", "بایگانی", FormColumns)
            GridHelper.SetColumnLayoutValue(Chr(247) & "Title", "قیمت یک", FormColumns)
            GridHelper.SetColumnLayoutValue(Chr(247) & "Price", "قیمت دو", FormColumns)
            GridHelper.SetColumnLayoutValue(Chr(247) & "Define", "توضیحات", FormColumns)
            SelectClause = Chr(247) & TableName
            WhereClause = "بایگانی = 0 AND " & Chr(247) & "name = " & RefValue.ToString() & " ORDER BY " & Chr(247) & "pack_title, " & Chr(247) & "title"
            OrderColumn = Chr(247) & "Id"
            ' SelectQuery is built once here, and every later LoadData, including Refresh, reruns
            ' this same query.
            SelectQuery = DataAccess.JoinNonEmpty(SelectClause, WhereClause, OrderColumn)

            Call LoadData()
            ' Counted before the user can edit, so it reflects only what the database returned.
            InitialRowCount = GridView.DataRowCount
            ' ColumnNames is passed in here, and its Count sizes the two lists below, so this call
            ' must come before them.
            GridHelper.ApplyColumnLayout(GridView, FormColumns, ColumnNames)

            DefaultValues = DataAccess.CreateBlankStrings(ColumnNames.Count)
            SecondValues = DataAccess.CreateBlankStrings(ColumnNames.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Applies the toggles' current check state to the grid once, because CheckedChanged
            ' fires only on later changes.
            Call FindPanelItem_CheckedChanged(Nothing, Nothing)
            Call AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Call SetupColumns(GridView)

            ' Creates the view's rows now, so FocusRowByValue can find the row whose KeyColumn
            ' matches FocusValue.
            DataGrid.ForceInitialize()

            If FocusValue <> Chr(247) & "title" Then GridHelper.FocusRowByValue(GridView, FocusValue, KeyColumn)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an exception or the early Exit Sub taken when the schema is missing.
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub


    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Pending deletions are dropped on every reload, so a refresh discards unsaved deletes
            ' along with unsaved edits.
            DeletedIds.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(SelectQuery, Chr(247) & "Alias LIKE ?Alias")

        Catch
        Finally
            ' The splash screen always closes. A failed fill shows its own alert and leaves the
            ' grid with Nothing as its data source.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub


    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            ' Only Yes continues; No, Cancel or dismissing the box leaves the rows untouched.
            If Not XtraMessageBox.Show(TranslationModule.Translate("آیا اطلاعات ثبت گردد؟"), TranslationModule.Translate("تثبیت"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub
            ' Selected rows leave the grid, and their keys go into DeletedIds; the database
            ' changes only when SaveChanges runs.
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, DeletedIds, KeyColumn)
        Catch
        End Try

    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        ' Print and print preview both open the preview, from which printing is started.
        Me.GridView.ShowPrintPreview()
    End Sub
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()

        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If

    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        Me.GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor posts the cell being edited, and UpdateCurrentRow runs ValidateRow; if the
        ' row is invalid, nothing is saved.
        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow() Then Call SaveChanges(True)
    End Sub
    Private Sub SaveChanges(reload As Boolean)
        Try
            ' Disabled so a second click cannot start another save; Finally re-enables it even if
            ' the helper throws.
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView, TableName, SelectClause, KeyColumn, FormColumns, ColumnNames, DefaultValues, DeletedIds, Nothing, Nothing, False) Then
                DataSaved = True
                ' Reload rereads from the database so keys assigned on insert appear; closing
                ' passes False because the form is going away.
                If reload = True Then Call LoadData()
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error message for a row that fails ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim gv = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Deleted, Title and Price must be filled; Define may stay empty.
            Call GridHelper.ValidateColumnNotEmpty(gv, Chr(247) & "Deleted", e, True)
            Call GridHelper.ValidateColumnNotEmpty(gv, Chr(247) & "Title", e, True)
            Call GridHelper.ValidateColumnNotEmpty(gv, Chr(247) & "Price", e, True)
        Catch
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same confirmation and deletion as DeleteItem_ItemClick, but outside a Try, so an
            ' exception here is not caught.
            If Not XtraMessageBox.Show(TranslationModule.Translate("آیا اطلاعات ثبت گردد؟"), TranslationModule.Translate("تثبیت"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(GridView, DeletedIds, KeyColumn)
        End If
    End Sub
    Private Sub ContextSaveMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextRefreshMenuItem_Click(sender As Object, e As EventArgs) Handles ContextRefreshMenuItem.Click

        ' Runs the confirm-and-delete path of DeleteItem_ItemClick.
        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub
    Private Sub ContextAddMenuItem_Click(sender As Object, e As EventArgs) Handles ContextAddMenuItem.Click

        Me.GridView.AddNewRow()

    End Sub

    Private Sub ContextSelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenuItem.Click

        Me.GridView.SelectAll()

    End Sub
    Private Sub ContextClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionMenuItem.Click

        Me.GridView.ClearSelection()

    End Sub

    Private Sub AddItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick

        Me.GridView.AddNewRow()

    End Sub
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        ' A new row gets RefValue in its Deleted cell and 0.0 as Price, so only Title must still
        ' be typed to pass ValidateRow.
        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(Chr(247) & "Deleted"), RefValue)
        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(Chr(247) & "Price"), 0.0)
    End Sub
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds, F6 saves and F7 deletes, through the same handlers as the toolbar.
        If e.KeyCode = Keys.F5 Then
            Call AddItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Call SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Call DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub FormatItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FormatItem.ItemClick
        Try
            Dim s As String = String.Empty
            ' A DBNull Define starts the browse with an empty string instead of a stored path.
            If Not Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(Chr(247) & "Define")) Is DBNull.Value Then
                s = Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(Chr(247) & "Define"))
            End If
            ' Whatever BrowseForExistingFile returns is written into Define on the focused row.
            Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(Chr(247) & "Define"), AppHelper.BrowseForExistingFile(s, False, String.Empty))
        Catch
        End Try
    End Sub
    Private Sub ContextFormatMenuItem_Click(sender As Object, e As EventArgs) Handles ContextFormatMenuItem.Click
        Call FormatItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor

        Try
            ' A column whose Tag is an Integer limits its text editor to that length; Tag 50 gives
            ' 50, while 0 or -3 gives 1 through Math.Max.
            If TypeOf Me.GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim fr = CType(Me.GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                fr.MaxLength = Math.Max(CInt(Me.GridView.FocusedColumn.Tag), 1)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("مکن - " & ex.Message.ToString, 10000)

        End Try
    End Sub


    Private Sub ContextOpenMenuItem_Click(sender As Object, e As EventArgs) Handles ContextOpenMenuItem.Click

        Try
            If Not Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(Chr(247) & "Define")) Is DBNull.Value Then
                ' Starts the process for the stored Define value; a missing file or a bad path
                ' raises an exception that the empty Catch swallows.
                Process.Start(Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(Chr(247) & "Define")))
            End If
        Catch
        End Try

    End Sub
    Private Sub OpenItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenItem.ItemClick
        ' The toolbar Open item shares the context menu's logic.
        Call ContextOpenMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
