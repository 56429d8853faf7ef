' Shows the rows of one table in an editable DevExpress grid, lets the user add, delete, search
' and filter them, and writes the changes back through GridHelper.SaveModifiedGridRows. Load
' checks a feature permission and reads the table schema into columnLists. It then builds the
' query text forGrid, fills the grid through GridRefresh and lays out the columns. Keys of deleted
' rows collect in deletedIds until the next save or reload. Closing offers to save pending work
' unless skipClosePrompt is set, then stores the window bounds and refreshes the caller's lookup
' editor.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordsForm8
    Private callerLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Resolved once when the form is built. Both the schema load and the save use it as the target
    ''' table.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144341465)
    ''' <summary>
    ''' Stays Nothing until Load fills it from DataAccess2.GetTableSchema. If Fields is Nothing,
    ''' Load stops and closes the form.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout in Load. Its Count right after that call sets the sizes of dgr
    ''' and requirelist.
    ''' </summary>
    Private columnNames As New List(Of String)
    Private forInsert As String
    Private keyColumn As String
    Private forDelete As String
    Private focusValue As String
    Private fieldUnique As String
    Private forGrid As String
    Private valueUnique As String
    Private uniquemessage As String
    Private dgr As New List(Of String)
    Private requirelist As New List(Of String)
    ''' <summary>
    ''' Keys of removed rows, added by CollectAndDeleteSelectedRows. The save and the pending-change
    ''' check both read it, and GridRefresh clears it.
    ''' </summary>
    Private deletedIds As New List(Of String)
    Private dlg As New List(Of String)
    Private dhd As New List(Of String)
    Private precisionEdit As RepositoryItemTextEdit
    ''' <summary>
    ''' Set only when the permission check fails, so FormClosing returns before it tests for pending
    ''' changes.
    ''' </summary>
    Private skipClosePrompt As Boolean = False

    ''' <summary>
    ''' focusRowValue stays as text and is later looked up in keyColumn. The two show flags only set
    ''' whether the toggle buttons are visible, not whether they are checked.
    ''' </summary>
    Public Sub New(Optional keyColumnName As String = "Id", Optional caption As String = "", Optional focusRowValue As String = "-1", Optional showFindItem As Boolean = True, Optional showAutoFilterItem As Boolean = True,
                   Optional deleteCombo As Boolean = True, Optional lookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()
        keyColumn = keyColumnName
        ' An empty caption keeps the title set by the designer.
        If caption.Length > 0 Then
            Text = caption
        End If
        callerLookUp = lookUp
        focusValue = focusRowValue
        If showFindItem Then
            chooseNumeratorButton.Visibility = BarItemVisibility.Always
        Else
            chooseNumeratorButton.Visibility = BarItemVisibility.Never
        End If
        If showAutoFilterItem Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Runs only after FormClosing has let the close go ahead. Refreshing the caller's lookup lets
    ''' it pick up rows saved here.
    ''' </summary>
    Private Sub RecordsForm8_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If callerLookUp IsNot Nothing Then
            GridHelper.RefreshLookUpValue(callerLookUp)
        End If
    End Sub

    ''' <summary>
    ''' Yes commits the open editor, then saves without reloading. Cancel, a row that fails to
    ''' commit, or changes still reported after the save all keep the form open. No closes and drops
    ''' the edits. Any exception is swallowed, so the close goes on.
    ''' </summary>
    Private Sub RecordsForm8_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If skipClosePrompt Then
                Return
            End If
            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedIds) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row. The form
                    ' then stays open so the user can correct it.
                    If DataView.UpdateCurrentRow() Then
                        FormUpdate(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataView, deletedIds) Then e.Cancel = True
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
    ''' Hides the key column, which OpenRecordEditor also reads, and fixes the widths of three
    ''' columns. Because the Try has an empty Catch, a missing column silently skips every later
    ''' step, including creating precisionEdit from FormLauncher.DiscountPrecision with the value 2.
    ''' </summary>
    Private Sub GridSetup(view As GridView)
        Try
            DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DataView.Columns(CallerVerifier.GetString2(-1144149713)).Width = 100
            DataView.Columns(CallerVerifier.GetString2(-1144227334)).Width = 70
            DataView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 150
            precisionEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.DiscountPrecision, 2)
            DataGrid.RepositoryItems.Add(precisionEdit)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordsForm8_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 61 is checked first. skipClosePrompt is set before Close so the closing
            ' handler does not ask to save.
            If Not MainMenuHelper.IsFeatureAllowed(61, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 61 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 720, 600)
            columnLists = DataAccess2.GetTableSchema(tableName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Return
            End If
            ' These layout values are stored in columnLists before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144149968), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144227334), CallerVerifier.GetString2(-1142506915), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144230783), columnLists)
            fieldUnique = CallerVerifier.GetString2(-1142506974)
            valueUnique = String.Empty
            uniquemessage = CallerVerifier.GetString2(-1144101327)
            ' forGrid is built once here and reused by every GridRefresh, including the Reload
            ' button.
            forGrid = DataAccess.JoinNonEmpty(fieldUnique, valueUnique, uniquemessage)
            ' The grid is filled before the layout is applied, and ApplyColumnLayout receives
            ' columnNames before its Count is used.
            GridRefresh()
            GridHelper.ApplyColumnLayout(DataView, columnLists, columnNames)
            dgr = DataAccess.CreateBlankStrings(columnNames.Count)
            requirelist = DataAccess.CreateBlankStrings(columnNames.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing so the find panel and auto-filter row match the buttons' current
            ' checked state.
            ToggleFindPanel(Nothing, Nothing)
            ToggleAutoFilterRow(Nothing, Nothing)
            GridSetup(DataView)
            ' Forces the grid to build its rows now, so FocusRowByValue can find the target row.
            DataGrid.ForceInitialize()
            ' The empty branch leaves focus where it is when focusValue matches this value. Any
            ' other value is searched for in keyColumn.
            If focusValue = CallerVerifier.GetString2(-1144004860) Then
            Else
                GridHelper.FocusRowByValue(DataView, focusValue, keyColumn)
            End If
        Catch ex As Exception
            ' Load errors appear as a timed alert for 10000 ms. The Finally still translates the
            ' form's captions.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears deletedIds before reloading, so deletions from the earlier data are not sent with a
    ''' later save. Load errors are swallowed, and the Finally always closes the wait form.
    ''' </summary>
    Private Sub GridRefresh()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedIds.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(forGrid, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub GridRefresh(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        GridRefresh()
    End Sub

    Private Sub DeleteRowItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' The default button is No, so pressing Enter does not delete. Rows are removed only
            ' on Yes.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedIds, keyColumn)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintPreview(sender As Object, e As ItemClickEventArgs) Handles PreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Turning the button off also clears AlwaysVisible. Otherwise the find panel could not be
    ''' hidden.
    ''' </summary>
    Private Sub ToggleFindPanel(sender As Object, e As ItemClickEventArgs) Handles chooseNumeratorButton.CheckedChanged
        If chooseNumeratorButton.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub ToggleAutoFilterRow(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the typed value into the row, and UpdateCurrentRow validates it. The
    ''' save, followed by a reload, runs only if both succeed.
    ''' </summary>
    Private Sub ApplyColumnChanges(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then
            FormUpdate(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem is disabled during the save to block a second click, and the Finally enables it
    ''' again even after an error. The reload happens only when SaveModifiedGridRows returns True.
    ''' </summary>
    Private Sub FormUpdate(refreshAfter As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, fieldUnique, keyColumn, columnLists, columnNames, dgr, deletedIds, Nothing, Nothing, False) Then
                ExportHelper.ShowCapacityWarning()
                If refreshAfter Then GridRefresh()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog when ValidateRow rejects a row. The invalid
    ''' row stays focused for editing.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim gv As GridView = CType(sender, GridView)
            ' Rejects the row when the name column is empty. OpenRecordEditor later reads this
            ' same column as the record's name.
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144149713), e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then

            ' The Delete key uses the same confirmation and the same helper call as the Delete
            ' button.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedIds, keyColumn)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ApplyColumnChanges(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteRowItemClick(Nothing, Nothing)
    End Sub

    Private Sub addnewrow(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllrows(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectio(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddNew(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub DataView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        ' Every new row starts with True in its 70-wide column.
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144227334)), True)
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' Only columns whose Tag holds an Integer get a length limit. The limit comes from a
            ' Math method, called by name at run time, with the Tag as its argument.
            If TypeOf DataView.FocusedColumn.Tag Is Integer Then
                If TypeOf DataView.ActiveEditor Is TextEdit Then
                    Dim editorProperties As RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                    Dim column As DevExpress.XtraGrid.Columns.GridColumn = DataView.FocusedColumn
                    editorProperties.MaxLength = CInt(Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {column.Tag}, Nothing, Nothing, Nothing))
                End If
            End If
        Catch ex As Exception
            ' Failures are shown with a prefix for 10000 ms and do not close the editor.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RecordsForm8_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes. Each goes through the same handler as its
        ' toolbar button.
        If e.KeyCode = Keys.F5 Then
            AddNew(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            ApplyColumnChanges(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteRowItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub OpenRecordEditor(sender As Object, e As ItemClickEventArgs) Handles formbutton.ItemClick
        Try
            ' A row whose key is DBNull, such as a row not yet saved, cannot be opened.
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
                ' A new editor is created only when ActivateOwnedForm returns False.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144852552)) Then
                    ' The key cell value is converted implicitly to Integer and passed both as
                    ' text and as a number.
                    Dim recordId As Integer = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))
                    Dim name As String = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144149713)))
                    Dim editor As New RecordEditorForm18(CallerVerifier.GetString2(-1144208950), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143479565)) & name, CStr(recordId), True, True, True, Nothing, recordId, name)
                    ' Making the editor an owned form ties it to this form, so it closes together
                    ' with it.
                    Me.AddOwnedForm(editor)
                    editor.Show()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
