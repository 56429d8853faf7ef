' Lets the user view, add, edit and delete rows of the table named by MyRep in a DevExpress grid,
' save the changes, and pass a new key back to a calling lookup editor. Load reads the table
' schema into moCom, builds the SELECT text and fills the grid through RefreshForm. Edits stay in
' the grid, and GridHelper.CollectAndDeleteSelectedRows fills the deletion list _sColsDeleted,
' until CheckConns hands everything to GridHelper.SaveModifiedGridRows. A successful save sets
' _updatedId, which FormClosed reads to refresh the caller's lookup control or repository.
' FormClosing offers to save pending work, and _isClosing lets a forced close skip that prompt.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordPickerForm

    Private _addToFormControl As LookUpEdit
    ''' <summary>
    ''' Table name used by every query on this form. It is separate from _keyField, which comes from
    ''' the constructor's RepName.
    ''' </summary>
    Private MyRep As String = "Id"
    ''' <summary>
    ''' Replaced on Load by the schema from GetTableSchema. Fields being Nothing there is treated as
    ''' missing access rights.
    ''' </summary>
    Private moCom As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout on Load. _newCols and _buttonClickCols are then sized to its
    ''' count.
    ''' </summary>
    Private _oldCols As New List(Of String)
    Private _formName As String
    Private _keyField As String
    Private cmRefRes As String
    Private cmComTree As String
    Private _mSqlStrWhere As String
    Private _mSqlStr As String
    Private _mSqlStrOrder As String
    Private _mSqlStrKey As String
    Private _newCols As New List(Of String)
    Private _buttonClickCols As New List(Of String)
    ''' <summary>
    ''' Deleted rows waiting to be saved. It is read by the pending-change check and the save, and
    ''' emptied after every successful reload.
    ''' </summary>
    Private _sColsDeleted As New List(Of String)
    Private _sCols As New List(Of String)
    Private _sColsId As New List(Of String)
    Private _addToFormControlRepository As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Data row count right after the first load, kept as the baseline. FormClosed compares against
    ''' it to tell whether rows were added.
    ''' </summary>
    Private RowsBeforeAdd As Integer = 0
    ''' <summary>
    ''' Set only after a successful save. It makes FormClosed push the changes to the caller's
    ''' lookup.
    ''' </summary>
    Private _updatedId As Boolean = False
    Private _RAP As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' True only when Load rejects the form, so FormClosing closes without asking to save.
    ''' </summary>
    Private _isClosing As Boolean = False

    ''' <summary>
    ''' cmCompTree is the key value of the row to focus after loading; the string "null" turns that
    ''' off. All and id show or hide the find-panel and auto-filter toggles.
    ''' </summary>
    Public Sub New(Optional ByVal RepName As String = "Id", _
                   Optional ByVal FormName As String = "", _
                   Optional ByVal cmCompTree As String = "-1", _
                   Optional ByVal All As Boolean = True, _
                   Optional ByVal id As Boolean = True, _
                   Optional ByVal edit As Boolean = True, _
                   Optional ByVal addToFormControl As LookUpEdit = Nothing, _
                   Optional ByVal addToFormControlRepository As RepositoryItemLookUpEdit = Nothing _
                  )

        InitializeComponent()

        _keyField = RepName
        If FormName.Length > 0 Then Me.Text = FormName
        _addToFormControl = addToFormControl
        _addToFormControlRepository = addToFormControlRepository

        cmComTree = cmCompTree
        If All Then Me.BarCheckItem2.Visibility = BarItemVisibility.Always Else Me.BarCheckItem2.Visibility = BarItemVisibility.Never
        If id Then Me.BarCheckItem1.Visibility = BarItemVisibility.Always Else Me.BarCheckItem1.Visibility = BarItemVisibility.Never

    End Sub

    Private Sub frmRepEditor_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Nothing is refreshed unless a save succeeded during this session.
        If _updatedId Then
            If _addToFormControl IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_addToFormControl)
                ' Sets the caller's value to the newest key only if its current value no longer
                ' validates and rows were added. For example, with 10 rows at load and 11 now, an
                ' invalid caller gets select max(key) from the table. This relies on new keys
                ' being the largest.
                If Not GridHelper.ValidateLookUpEdit(_addToFormControl, String.Empty, False, False) And GridView1.DataRowCount > RowsBeforeAdd Then _
                    _addToFormControl.EditValue = DataAccess2.ExecuteScalarInt("select max(" & _keyField & ") from " & MyRep)
            End If
            ' Reloads a grid-column lookup so it lists the rows saved here.
            If _addToFormControlRepository IsNot Nothing Then GridHelper.InitLookUpRepository(_addToFormControlRepository)
        End If
    End Sub

    Private Sub frmRepEditor_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _isClosing Then Exit Sub
            ' Runs only when edits or deletions are still unsaved. The default button is No, which
            ' closes without saving.
            If GridHelper.HasPendingChangesOrDeletions(GridView1, _sColsDeleted) Then
                Dim button As Integer = XtraMessageBox.Show(TranslationModule.Translate("Данные были изменены." & vbNewLine & _
                "Сохранить изменения?"), TranslationModule.Translate("Подтверждение"), _
                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If button = Windows.Forms.DialogResult.Yes Then
                    GridView1.CloseEditor()
                    ' A row that fails ValidateRow makes UpdateCurrentRow return False, so the
                    ' close is cancelled and the user can fix it.
                    If GridView1.UpdateCurrentRow() Then
                        ' Passes False because the form is closing and does not need reloading.
                        CheckConns(False)
                        ' Changes that are still pending afterwards mean the save failed, so the
                        ' form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(GridView1, _sColsDeleted) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf button = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub SetupColumns(ByVal view As GridView)
        Try
            ' Each column is looked up by name, and the empty Catch ignores a name missing from
            ' the schema.
            GridView1.Columns("Id").Visible = False
            GridView1.Columns("БанкПунктПриема").Width = 150
            GridView1.Columns("НомерПункта").Width = 90
        Catch
        End Try
    End Sub

    Private Sub FillLookups()
        Try
        Catch
        End Try
    End Sub

    Private Sub frmRepEditor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' The rejected form still closes without a save prompt, because _isClosing is set
            ' before Close.
            If Not MainMenuHelper.IsFeatureAllowed(64, "4.5") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Необходимо обновить программу для доступа к этой форме") & CStr(64) & "-го типа!" & vbNewLine & "Новая версия находиться в папке: " & AppHelper.AppInfo, _
                                    TranslationModule.Translate("Отказ СИСТЕМЫ БЕЗОПАСНОСТИ!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _isClosing = True
                Close()
            End If
            ' Restores saved bounds, with 560 and 600 passed as the size values.
            FormLauncher.RestoreFormBounds(Me, 560, 600)

            moCom = DataAccess2.GetTableSchema(MyRep)
            If moCom.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Недостаточно прав для доступа к форме!"), TranslationModule.Translate("Отказ СИСТЕМЫ БЕЗОПАСНОСТИ!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If
            ' Binds the two named grid columns to layout entries of the schema before the grid is
            ' built.
            GridHelper.SetColumnLayoutValue("БанкПунктПриема", "NameId", moCom)
            GridHelper.SetColumnLayoutValue("НомерПункта", "NumberId", moCom)

            _mSqlStrWhere = "SELECT * FROM " & MyRep
            _mSqlStrOrder = String.Empty
            _mSqlStrKey = "Id"
            ' The order part is empty, so JoinNonEmpty builds the query from the SELECT text and
            ' the key.
            _mSqlStr = DataAccess.JoinNonEmpty(_mSqlStrWhere, _mSqlStrOrder, _mSqlStrKey)
            RefreshForm()
            ' Captured right after the first fill; later reloads do not update it.
            RowsBeforeAdd = GridView1.DataRowCount

            GridHelper.ApplyColumnLayout(GridView1, moCom, _oldCols)
            _newCols = DataAccess.CreateBlankStrings(_oldCols.Count)
            _buttonClickCols = DataAccess.CreateBlankStrings(_oldCols.Count)

            GridView1.OptionsView.ColumnAutoWidth = True

            ' Calls the toggle handlers directly so the find panel and auto-filter row match the
            ' initial check states.
            gridView1_BarCheckedChanged(Nothing, Nothing)
            gridView1_CheckedChanged(Nothing, Nothing)
            FillLookups()
            SetupColumns(GridView1)

            ' Forces the grid to create its rows so FocusRowByValue can find the row with key
            ' cmComTree.
            GridControl1.ForceInitialize()
            If cmComTree <> "null" Then GridHelper.FocusRowByValue(GridView1, cmComTree, _keyField)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error so the form is always translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub RefreshForm()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(_mSqlStr, "")
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            GridControl1.DataSource = table
            ' The reloaded table reflects the database, so earlier queued deletions are discarded.
            _sColsDeleted.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The bAdd button reloads the grid from the database and drops any unsaved edits.
    ''' </summary>
    Private Sub RefreshForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bAdd.ItemClick
        RefreshForm()
    End Sub

    Private Sub bDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Удаление данных приведет к их потере и невозможности восстановления!" & vbNewLine & _
                    "Продолжить?"), TranslationModule.Translate("Подтверждение"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes _
                Then
                ' Only a Yes answer deletes; No and Cancel leave the rows in place. Deleted rows
                ' are removed from the database only on the next save.
                GridHelper.CollectAndDeleteSelectedRows(GridView1, _sColsDeleted, _keyField)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the bSave and bPrint buttons open the print preview.
    ''' </summary>
    Private Sub PrViewPrint(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bSave.ItemClick, bPrint.ItemClick
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub gridView1_BarCheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged

        If BarCheckItem2.Checked Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If

    End Sub

    Private Sub gridView1_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = BarCheckItem1.Checked
    End Sub

    Private Sub bClose_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bClose.ItemClick
        GridView1.CloseEditor()
        ' Commits the open editor and the current row first. If validation fails, nothing is
        ' saved.
        If Not GridView1.UpdateCurrentRow() Then Exit Sub
        CheckConns(True)
    End Sub

    Private Sub CheckConns(ByVal _isRfrs As Boolean)
        Try
            ' Disabled during the save so a second save cannot start. The Finally block re-enables
            ' it, even on an early exit.
            bClose.Enabled = False
            ' Сохраняем изменения
            If Not GridHelper.SaveModifiedGridRows(Me, GridView1, MyRep, _mSqlStrWhere, _keyField, moCom, _oldCols, _newCols, _sColsDeleted, Nothing, Nothing, False) Then _
                Exit Sub
            _updatedId = True
            ' обновляем форму
            If _isRfrs Then RefreshForm()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            bClose.Enabled = True
        End Try
    End Sub

    Private Sub gridView1_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' NoAction suppresses the grid's own error dialog, and the invalid row stays focused.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub gridView1_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Both name and number must be filled. The True argument is passed to the GridHelper
            ' check for each column.
            GridHelper.ValidateColumnNotEmpty(view, "БанкПунктПриема", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "НомерПункта", e, True)
        Catch
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl1.KeyDown
        ' Any answer other than Yes leaves the rows untouched.
        If e.KeyCode = Keys.Delete Then
            If Not XtraMessageBox.Show(TranslationModule.Translate("Удаление данных приведет к их потере и невозможности восстановления!" & vbNewLine & "Продолжить?"), _
                TranslationModule.Translate("Подтверждение"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.Yes Then _
            Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(GridView1, _sColsDeleted, _keyField)
        End If

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem3.Click
        ' The context-menu item runs the same save-and-reload as bClose and F6.
        bClose_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteToolStripMenuItem.Click
        bDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddNewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddNewToolStripMenuItem.Click
        GridView1.AddNewRow()
    End Sub

    ''' <summary>
    ''' Although it handles cmExcel, this only selects all rows; cmPrint below only clears the
    ''' selection.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmExcel.Click
        GridView1.SelectAll()
    End Sub

    Private Sub ClearSelectionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmPrint.Click
        GridView1.ClearSelection()
    End Sub

    Private Sub bRefresh_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bRefresh.ItemClick
        ' bRefresh, and F5 through the form KeyDown, add a new row rather than reload.
        GridView1.AddNewRow()
    End Sub

    Private Sub gridView1_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.ShownEditor
        Try
            If TypeOf GridView1.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView1.ActiveEditor Is TextEdit Then
                ' An integer column Tag caps text input; its sign is ignored, so a Tag of -50
                ' gives MaxLength 50.
                DirectCast(DirectCast(GridView1.ActiveEditor, TextEdit).Properties, RepositoryItemTextEdit).MaxLength = Math.Abs(GridView1.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("При вводе данных произошла ошибка:" & vbCrLf & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub gridView1_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' New rows start with today's date in the Дата column.
        GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("Дата"), Today)
    End Sub

#Region "Форма"

    Private Sub frmRepEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and reloads, F7 deletes selected rows after confirmation.
        If e.KeyCode = Keys.F5 Then bRefresh_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then bClose_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then bDelete_ItemClick(Nothing, Nothing)

    End Sub
#End Region

End Class
