' Shows the rows of a database table in an editable DevExpress grid and writes the user's edits
' back. The constructor only stores settings, and all loading happens in the Load handler. Load
' checks a feature permission, reads the table schema, builds the query and fills the grid through
' LoadData, then applies the column layout and editors. Deletions are queued in
' _DeleteColIndexList and edits stay in the grid until SaveChanges hands both to GridHelper.
' FormClosing offers to save pending work, and FormClosed refreshes the caller's lookup editor,
' but only when a save succeeded.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridLookupForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The external lookup editor that opened this form; FormClosed re-reads its values after a
    ''' successful save and may set its EditValue.
    ''' </summary>
    Private _lookUpEdit As DevExpress.XtraEditors.LookUpEdit

    Private TableName As String = ""

    Private _CurrentFieldsList As ProcessingState.ColumnLists = Nothing

    Private ColumnsList As New List(Of String)
    Private _SelectedValue As String
    Private _FieldName As String
    Private _TableName As String
    Private _FieldDisplayName As String
    Private _sqlConditionStr As String
    Private _selectSql As String
    Private _querySql As String
    Private _sqlSuffix As String
    Private _keyField As String

    Private _actualcolwidthList As New List(Of String)
    Private _actualcolOrderList As New List(Of String)
    ''' <summary>
    ''' Rows marked for deletion by CollectAndDeleteSelectedRows. HasPendingChangesOrDeletions and
    ''' SaveModifiedGridRows read this list, and LoadData clears it, so a reload drops deletions
    ''' that have not been saved.
    ''' </summary>
    Private _DeleteColIndexList As New List(Of String)
    Private _actualcolVisibleIndexList As New List(Of String)
    Private _actualcolADIList As New List(Of String)

    ''' <summary>
    ''' Optional repository lookup item from the caller, re-initialised in FormClosed after a save
    ''' just like _lookUpEdit.
    ''' </summary>
    Private rpMalkod As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count captured right after the first load. FormClosed compares the current count with it
    ''' to tell whether rows were added.
    ''' </summary>
    Private _rowcount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success. Without it, FormClosed leaves the
    ''' caller's lookup editors untouched.
    ''' </summary>
    Private _gridviewReloaded As Boolean = False
    Private ColumnsList_Maxlenght As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Built in BindLookUpRepository and used as a grid column editor. The same instance is also
    ''' handed to RecordEditorForm22 in OpenEditorMenuItem_Click.
    ''' </summary>
    Private _repositoryltem As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Set when the permission check in Load fails, so FormClosing returns at once and no save
    ''' prompt appears for a form that never loaded data.
    ''' </summary>
    Private _cancel As Boolean = False

    ''' <summary>
    ''' Every parameter is optional. GlobalLookupEdit and GlobalLookupEditRepositoryItemLookUpEdit
    ''' may be Nothing, and each is null-checked in FormClosed before use.
    ''' </summary>
    Public Sub New(Optional ByVal FieldName As String = "Id", Optional ByVal DisplayName As String = "", Optional ByVal TabloAdi As String = "", Optional ByVal SqlConditionStr As String = "-1", Optional ByVal CanNewItem As Boolean = True, Optional ByVal CanDeleteItem As Boolean = True, Optional ByVal CanPrint As Boolean = True, Optional ByVal GlobalLookupEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal GlobalLookupEditRepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç için ilgili kodları ekleyin.

        _FieldName = FieldName

        ' An empty DisplayName keeps the caption set in the designer.
        If DisplayName.Length > 0 Then Me.Text = DisplayName

        _lookUpEdit = GlobalLookupEdit

        rpMalkod = GlobalLookupEditRepositoryItemLookUpEdit

        ' VB names are case-insensitive, so this assigns _sqlConditionStr. The default "-1" is
        ' non-empty, which means Load always tries FocusRowByValue unless the caller passes an
        ' empty string.
        _SqlConditionStr = SqlConditionStr

        _TableName = TabloAdi

        If CanNewItem = True Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If CanDeleteItem = True Then AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs after FormClosing has allowed the close, and saves the window bounds every time. The
    ''' lookup refresh depends on at least one successful save.
    ''' </summary>
    Private Sub GridLookupForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _gridviewReloaded Then
            If _lookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_lookUpEdit)
                ' The scalar query runs only when the refreshed lookup fails validation and the
                ' grid holds more rows than at load. For example, with 10 rows at load and 11 now,
                ' the editor takes the scalar result.
                If Not GridHelper.ValidateLookUpEdit(_lookUpEdit, String.Empty, False, False) And GridView.DataRowCount > _rowcount Then _lookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("" & _FieldName & "" & TableName)
            End If
            If rpMalkod IsNot Nothing Then GridHelper.InitLookUpRepository(rpMalkod)
        End If
    End Sub

    ''' <summary>
    ''' Any exception is swallowed, so an error here lets the close go ahead instead of blocking it.
    ''' </summary>
    Private Sub GridLookupForm2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _cancel Then Return
            ' Pending work means either edited grid rows or queued deletions. Answering No closes
            ' the form and discards both.
            If GridHelper.HasPendingChangesOrDeletions(GridView, _DeleteColIndexList) Then
                Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' CloseEditor pushes the open cell's value into the row. UpdateCurrentRow runs
                    ' ValidateRow, and it returns False for a rejected row. In that case nothing
                    ' is saved and the form stays open.
                    If GridView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                    ' The check repeats after saving because SaveChanges swallows its own errors.
                    ' If anything is still pending, the form stays open rather than losing data.
                    If GridHelper.HasPendingChangesOrDeletions(GridView, _DeleteColIndexList) Then e.Cancel = True
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any exception ends the method, so the column settings after a failing line are not applied.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("").Visible = False
            GridView.Columns("").Width = 50
            GridView.Columns("").Width = 200
            GridView.Columns("").Width = 130
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The item is added to GridControl.RepositoryItems before being set as a column's ColumnEdit,
    ''' which registers it with the control that uses it.
    ''' </summary>
    Private Sub BindLookUpRepository()
        Try
            _repositoryltem.Tag = "" & DataAccess.FormatLabelText("", "", False) & ""
            GridHelper.BindRepositoryLookUpFromFile(_repositoryltem, CStr(_repositoryltem.Tag), "", "", "", False, 14)
            GridControl.RepositoryItems.Add(_repositoryltem)
            GridView.Columns("").ColumnEdit = _repositoryltem
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The data must be loaded before _rowcount is read and before the layout
    ''' and editors are applied, and ForceInitialize must come before the row is focused.
    ''' </summary>
    Private Sub GridLookupForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(66, "") Then
                ' The splash screen is closed before the message box. _cancel is then set before
                ' Close so that FormClosing skips its prompt.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("") & CStr(66) & "" & AppHelper.AppInfo, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                _cancel = True
                Close()
                Return
            End If
            FormLauncher.RestoreFormBounds(Me, 660, 700)
            _CurrentFieldsList = DataAccess2.GetTableSchema(TableName)
            ' Without schema fields there is nothing to lay out, so the form closes before
            ' building the query or loading.
            If _CurrentFieldsList.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Close()
                Return
            End If
            GridHelper.SetColumnLayoutValue("", "", _CurrentFieldsList)
            GridHelper.SetColumnLayoutValue("", "", _CurrentFieldsList)
            GridHelper.SetColumnLayoutValue("", "", _CurrentFieldsList)
            _selectSql = "" & TableName
            _sqlSuffix = ""
            _keyField = ""
            _querySql = DataAccess.JoinNonEmpty(_selectSql, _sqlSuffix, _keyField)
            LoadData()
            _rowcount = GridView.DataRowCount
            GridHelper.ApplyColumnLayout(GridView, _CurrentFieldsList, ColumnsList)
            ' Both lists are filled with blank strings, one per entry in ColumnsList as it stands
            ' after ApplyColumnLayout. They are later passed to SaveModifiedGridRows.
            _actualcolwidthList = DataAccess.CreateBlankStrings(ColumnsList.Count)
            _actualcolOrderList = DataAccess.CreateBlankStrings(ColumnsList.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers directly applies the initial checked state of both bar
            ' items to the grid. Their sender and e arguments are not used.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            BindLookUpRepository()
            ConfigureColumns(GridView)
            GridControl.ForceInitialize()
            ' FocusRowByValue looks for a row whose _FieldName column matches the condition
            ' string, so the caller's current value opens already selected.
            If _sqlConditionStr <> "" Then GridHelper.FocusRowByValue(GridView, _sqlConditionStr, _FieldName)
        Catch ex As Exception
            ' The Finally block translates the form's texts even when loading failed.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed and the previous DataSource stays in place. The Finally block
    ''' closes the wait form on both paths.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            _DeleteColIndexList.Clear()
            GridControl.DataSource = DataAccess2.FillDataTable(_querySql, "")
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The focus is restored by row handle, which is a position rather than a key. If the
            ' reloaded data is ordered differently, a different record can end up focused.
            Dim rowHandle As Integer = GridView.FocusedRowHandle
            LoadData()
            GridView.FocusedRowHandle = rowHandle
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes continues; No and Cancel both leave the grid unchanged. Deleted rows are
            ' only queued until SaveChanges runs.
            If Not (XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Return
            GridHelper.CollectAndDeleteSelectedRows(GridView, _DeleteColIndexList, _FieldName)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        ' Both the print and print-preview bar items open the preview.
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

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        ' UpdateCurrentRow runs ValidateRow first, so a row that fails validation blocks the save.
        If GridView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' SaveItem is disabled while saving to prevent a second save from starting during the first.
    ''' When reload is True, a successful save refreshes the grid and clears the deletion list
    ''' through LoadData. FormClosing passes False because the form is about to close.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, TableName, _selectSql, _FieldName, _CurrentFieldsList, ColumnsList, _actualcolwidthList, _DeleteColIndexList, Nothing, Nothing, False) Then
                _gridviewReloaded = True
                If reload Then ReloadItem_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's default error dialog for an invalid row. The row stays unposted,
        ' and UpdateCurrentRow returns False.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Each call checks one column of the row being validated. A failure marks e invalid,
            ' which in turn blocks both saving paths.
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not (XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Return
            ' The Delete key follows the same confirm-then-queue path as DeleteItem.
            GridHelper.CollectAndDeleteSelectedRows(GridView, _DeleteColIndexList, _FieldName)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshMenuItem.Click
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

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridLookupForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each reusing the matching bar item handler.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick
        ' A DBNull cell returns before CInt would throw on the conversion.
        If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("")) Is DBNull.Value Then Return
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(""))), GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
    End Sub

    Private Sub DetailMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailMenuItem.Click
        ' Reuses the double-click handler, which reads only the focused row and ignores the
        ' sender.
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.ShownEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If view.FocusedColumn.FieldName = "" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)
                ' PopulateViewColumns creates the popup view's columns so that Columns(0) exists
                ' before it is hidden. Best-fit then sizes the popup to the remaining columns.
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
        Try
            ' An integer Tag on the focused column sets the text editor's maximum length. Because
            ' of Math.Abs, a Tag of -30 gives a MaxLength of 30.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim properties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                properties.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenEditorMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenEditorMenuItem.Click
        Try
            ' A new editor form is created only when ActivateOwnedForm returns False. Otherwise
            ' the existing one is brought forward.
            If Not FormLauncher.ActivateOwnedForm(Me, "") Then
                Dim editorForm As New RecordEditorForm22("", TranslationModule.Translate("Maaş Bordrosu"), String.Empty, "", True, True, True, Nothing, _repositoryltem, Nothing)
                ' Making the editor an owned form ties its lifetime to this form, so it closes and
                ' minimizes along with it.
                AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DetailItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DetailItem.ItemClick
        ' The toolbar's detail item shares the menu item's logic.
        OpenEditorMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
