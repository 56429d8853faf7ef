' Hosts an editable grid over one database table. Load checks a feature permission, reads the
' table schema, builds a select statement, fills the grid, then applies column layout and the
' toolbar toggles. Edits stay in the grid until a save (toolbar, context menu, F6 or the close
' prompt) hands the modified rows to GridHelper.SaveModifiedGridRows. Deletions go through
' GridHelper.CollectAndDeleteSelectedRows after a confirmation. _ColumnNotEdited is shared by
' refresh, delete, save and the close check. _HasChanged is set only after a successful save and
' decides whether closing refreshes the caller's lookup editor or repository item.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen

Public Class DataGridEditForm
    Dim _cb As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The table this form edits. It is fixed per instance and used for the schema read, the
    ''' select, the save and the scalar query on close.
    ''' </summary>
    Dim _TableName As String = CallerVerifier.GetString2(-1142916745)
    ''' <summary>
    ''' Replaced in Load by the table schema. A Nothing Fields member there means the schema could
    ''' not be read, and the form closes.
    ''' </summary>
    Dim _Fields As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load. Its Count sizes the two blank per-column lists.
    ''' </summary>
    Dim _ColumnName As New List(Of String)
    Dim _KeyField As String
    Dim _DropDownSortShow As String
    ''' <summary>
    ''' Base select without where or order. It is passed to the save on its own, while _SelectSql
    ''' holds the joined statement used for filling.
    ''' </summary>
    Dim _StrSql As String
    Dim _SelectSql As String
    Dim _Where As String
    Dim _OrderBy As String
    Dim _FieldNotCanClear As New List(Of String)
    Dim _FieldNotCanSortDesc As New List(Of String)
    ''' <summary>
    ''' Cleared on every refresh. It is passed to delete, save and the pending-changes check so they
    ''' share one record of the current data.
    ''' </summary>
    Dim _ColumnNotEdited As New List(Of String)
    Dim _RepMemoEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Grid row count captured right after the first fill. Close compares against it to tell
    ''' whether rows were added.
    ''' </summary>
    Dim _RowCnt As Integer = 0
    Dim _HasChanged As Boolean = False
    ''' <summary>
    ''' Keeps FormClosing from prompting when Load closes the form itself.
    ''' </summary>
    Dim _NotCloseForm As Boolean = False

    ''' <summary>
    ''' DropDownSortShow of "-1" means no row is focused after loading; any other value is matched
    ''' against KeyField. Both cb and RepMemoEdit may be Nothing, which skips their refresh on
    ''' close.
    ''' </summary>
    Public Sub New(Optional ByVal KeyField As String = "Id", Optional ByVal FormTitle As String = "", Optional ByVal DropDownSortShow As String = "-1",
            Optional ByVal ShowFindPanel As Boolean = True,
           Optional ByVal ShowAutoFilterRow As Boolean = True,
           Optional ByVal ShowNewRow As Boolean = True,
           Optional ByVal cb As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal RepMemoEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        _KeyField = KeyField
        ' An empty title keeps the designer's caption.
        If FormTitle.Length > 0 Then
            Me.Text = FormTitle
        End If
        _cb = cb
        _RepMemoEdit = RepMemoEdit
        _DropDownSortShow = DropDownSortShow
        If Not ShowNewRow Then
            MainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        End If

        If ShowFindPanel Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If ShowAutoFilterRow Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Bounds are saved on every close; the caller-side refresh runs only when at least one save
    ''' succeeded.
    ''' </summary>
    Private Sub DataGridEditForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _HasChanged Then
            If _cb IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_cb)
                ' Example: loaded with 5 rows, two added and saved gives 7 > 5. If the lookup's
                ' current value also fails validation, it is set to a scalar integer queried over
                ' _KeyField of _TableName.
                If Not GridHelper.ValidateLookUpEdit(_cb, String.Empty, False, False) And MainGridView.DataRowCount > _RowCnt Then
                    _cb.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & _KeyField & CallerVerifier.GetString2(-1144201438) & _TableName)
                End If
            End If

            If _RepMemoEdit IsNot Nothing Then
                GridHelper.InitLookUpRepository(_RepMemoEdit)
            End If
        End If

    End Sub

    Private Sub DataGridEditForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set when a check in Load fails, so that close skips the save prompt.
            If _NotCloseForm Then Return

            ' The default button is No. Yes commits the open editor and current row; if the row
            ' fails validation, the close is cancelled. If changes remain after saving, the form
            ' also stays open. No closes and discards the edits. Errors are swallowed so they
            ' cannot block closing.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, _ColumnNotEdited) Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        MainGridView.CloseEditor()
                        If MainGridView.UpdateCurrentRow Then
                            _SaveData(False)
                            If GridHelper.HasPendingChangesOrDeletions(MainGridView, _ColumnNotEdited) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If

                    Case DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If

        Catch : End Try
    End Sub

    Private Sub SetupGridColumns(ByVal view As GridView)
        Try
            ' Hides the column whose name is also used as _OrderBy, then widens the two columns
            ' laid out in Load. A missing column throws and skips the remaining steps.
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144223736)).Width = 130
            MainGridView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
        Catch : End Try
    End Sub

    Private Sub DataGridEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Feature 90 must be allowed. Otherwise the splash is closed first so the error box is
            ' not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(90, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(90) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _NotCloseForm = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 690, 600)
            _Fields = DataAccess2.GetTableSchema(_TableName)
            If _Fields.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _NotCloseForm = True
                Me.Close()
                Return
            End If
            ' These layout values must be set on _Fields before ApplyColumnLayout reads them
            ' below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144223736), CallerVerifier.GetString2(-1142916814), _Fields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144288675), _Fields)
            _StrSql = CallerVerifier.GetString2(-1142916381) & _TableName
            _Where = String.Empty
            _OrderBy = CallerVerifier.GetString2(-1144101327)
            ' JoinNonEmpty leaves out the empty _Where, so the select has only the table and the
            ' ordering column.
            _SelectSql = DataAccess.JoinNonEmpty(_StrSql, _Where, _OrderBy)
            RefreshListView()
            ' Captured after the first fill and before any user edit, as the baseline for the
            ' close check.
            _RowCnt = MainGridView.DataRowCount
            GridHelper.ApplyColumnLayout(MainGridView, _Fields, _ColumnName)
            ' One blank entry per column, passed to the save as the field list that cannot be
            ' cleared.
            _FieldNotCanClear = DataAccess.CreateBlankStrings(_ColumnName.Count)
            _FieldNotCanSortDesc = DataAccess.CreateBlankStrings(_ColumnName.Count)
            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Called directly with Nothing so the grid matches the bar items' current checked
            ' state before the user touches them.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetupGridColumns(MainGridView)

            ' Forces the grid to build its view and rows so FocusRowByValue can find the requested
            ' key.
            DataGrid.ForceInitialize()

            If _DropDownSortShow <> "-1" Then
                GridHelper.FocusRowByValue(MainGridView, _DropDownSortShow, _KeyField)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when Load fails, so the form is always translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub

    Private Sub RefreshListView()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before the new data arrives, since the old tracking refers to rows being
            ' replaced. A failed fill is swallowed and the splash is still closed.
            _ColumnNotEdited.Clear()

            DataGrid.DataSource = DataAccess2.FillDataTable(_SelectSql, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        RefreshListView()
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes proceeds; No and Cancel both leave the rows untouched.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, _ColumnNotEdited, _KeyField)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments. The handler ignores sender and e.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor pushes the cell editor's value into the row. UpdateCurrentRow then runs
        ' ValidateRow, and a False result stops the save.
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow Then
            _SaveData(True)
        End If
    End Sub

    ''' <summary>
    ''' The close prompt passes False because the form is about to close and reloading would be
    ''' wasted.
    ''' </summary>
    Private Sub _SaveData(RefreshList As Boolean)

        Try
            ' Disabled for the whole save so repeated clicks or F6 cannot start a second save;
            ' Finally always re-enables it.
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, MainGridView, _TableName, _StrSql, _KeyField, _Fields, _ColumnName, _FieldNotCanClear, _ColumnNotEdited, Nothing, Nothing, False) Then

                ' Set only when SaveModifiedGridRows reports success. FormClosed relies on this
                ' flag to refresh the caller's controls.
                _HasChanged = True

                If RefreshList Then
                    RefreshListView()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub MainGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' Suppresses the grid's own error handling for rows rejected in ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Rejects the row when the first laid-out column is empty.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144223736), e, True)
        Catch : End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' Uses the same confirmation and delete path as the toolbar Delete item.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, _ColumnNotEdited, _KeyField)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        Me.MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.MainGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub DataGridEditForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the matching toolbar handler.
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

    Private Sub FormatValueItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FormatValueItem.ItemClick
        Try
            Dim _ObPath As String = String.Empty
            ' A DBNull cell starts the file browser with an empty path. Whatever the browser
            ' returns is written back into the focused row.
            If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
                _ObPath = CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703))))
            End If

            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(_ObPath, False, String.Empty))

        Catch : End Try
    End Sub

    Private Sub FormatMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormatMenuItem.Click
        FormatValueItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub MainGridView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainGridView.ShownEditor
        Try
            ' An Integer Tag on the focused column sets the length limit. A static Math method,
            ' named by the GetString2 value, is applied to the Tag through reflection, and its
            ' result becomes the text editor's MaxLength.
            If (TypeOf MainGridView.FocusedColumn.Tag Is Integer) AndAlso (TypeOf MainGridView.ActiveEditor Is TextEdit) Then
                Dim v As RepositoryItemTextEdit = CType(MainGridView.ActiveEditor, TextEdit).Properties
                Dim maxLength As Object = GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {MainGridView.FocusedColumn.Tag})
                v.MaxLength = CInt(maxLength)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطا در رنگ کردن خانه های مورد نظر" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click
        Try
            ' Opens the focused row's path with Process.Start when the cell is not DBNull. Any
            ' failure to start it is ignored.
            If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
                Process.Start(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703))))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
