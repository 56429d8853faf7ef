' Shows one database table in an editable grid where the user can add, edit, delete, save and
' print rows. Load first checks a feature permission, then reads the table schema into
' columnLists, builds the select query, fills the grid, applies the column layout and puts a
' lookup editor on one column. Deleted rows are held in deletedKeys until SaveChanges writes them,
' together with edits, through GridHelper.SaveModifiedGridRows. If changes are pending when the
' user closes the form, they are asked whether to save them. After a successful save, closing
' refreshes the lookup editor or repository item that was passed to the constructor.
#Region "Imports"
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices
#End Region

Public NotInheritable Class InventoryGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lookup editor that opened this form, or Nothing. It is refreshed on close only if a save
    ''' succeeded.
    ''' </summary>
    Dim targetLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Fixed at construction. It names the table for the schema read, the select query, the save
    ''' and the scalar query run on close.
    ''' </summary>
    Dim tableName As String = CallerVerifier.GetString2(-1144224012)
    ''' <summary>
    ''' Schema returned by DataAccess2.GetTableSchema. If its Fields is Nothing, Load stops and
    ''' closes the form.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout. Its count sets the size of blankValues and
    ''' secondaryValues, so those lists are created only after the layout is applied.
    ''' </summary>
    Dim columnNames As List(Of String) = New List(Of String)

    Dim extraText As String
    Dim keyField As String
    Dim secondaryText As String
    Dim filterValue As String
    Dim tableQuery As String
    Dim dataQuery As String
    Dim whereClause As String
    Dim orderColumn As String

    Dim blankValues As List(Of String) = New List(Of String)
    Dim secondaryValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key values of rows removed from the grid but not yet deleted in the table. LoadData clears
    ''' this list, so a reload drops deletions that were never saved.
    ''' </summary>
    Dim deletedKeys As List(Of String) = New List(Of String)
    Dim auxiliaryColumns As List(Of String) = New List(Of String)
    Dim auxiliaryValues As List(Of String) = New List(Of String)

    Dim targetRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Taken once, right after the first load. FormClosed compares the current row count with it to
    ''' tell whether rows were added.
    ''' </summary>
    Private rowCountAtLoad As Integer = 0
    ''' <summary>
    ''' Set only by a successful SaveChanges. Once set, closing refreshes the owner editors even if
    ''' later edits were discarded.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private columnLookUp As RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the permission check fails, so FormClosing closes the form without asking about
    ''' pending changes.
    ''' </summary>
    Private closeWithoutPrompt As Boolean = False

    ''' <summary>
    ''' An empty title keeps the designer caption. After load, focusValue is used to focus the row
    ''' whose keyField matches it, unless it equals a fixed sentinel string. The two visibility
    ''' flags only show or hide the bar toggles. The toggles' checked states decide what is applied
    ''' to the view.
    ''' </summary>
    Sub New(Optional keyColumn As String = "UniqueID", Optional title As String = "",
           Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True,
           Optional showAutoFilter As Boolean = True, Optional reserved As Boolean = True,
           Optional ownerLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ownerRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        keyField = keyColumn

        If title.Length > 0 Then Text = title

        targetLookUpEdit = ownerLookUp
        targetRepositoryLookUp = ownerRepositoryLookUp
        filterValue = focusValue
        If showFindPanel Then Me.FindPanelItem.Visibility = BarItemVisibility.Always Else Me.FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Window bounds are saved on every close. The owner editors are refreshed only when data was
    ''' written, so a close without saving leaves them untouched.
    ''' </summary>
    Private Sub InventoryGridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If dataSaved Then
            If targetLookUpEdit IsNot Nothing Then

                GridHelper.RefreshLookUpValue(targetLookUpEdit)

                ' The owner's value is replaced only when it fails validation and the grid has
                ' more rows than at load. For example, with 10 rows at load, 11 now and an invalid
                ' owner value, the owner receives the result of a scalar query built from keyField
                ' and tableName.
                If GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) = False And MainGridView.DataRowCount > rowCountAtLoad Then
                    targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyField & CallerVerifier.GetString2(-1144201438) & tableName)
                End If
            End If

            If targetRepositoryLookUp IsNot Nothing Then
                GridHelper.InitLookUpRepository(targetRepositoryLookUp)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The Yes branch saves without reloading, because the form is about to close. Cancelling the
    ''' close keeps the user's edits in the grid.
    ''' </summary>
    Private Sub InventoryGridForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If closeWithoutPrompt = True Then Return

            Dim answer As Integer

            If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedKeys) Then
                answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' No falls through, so the form closes and pending edits and deletions are dropped.
                If answer = Windows.Forms.DialogResult.Yes Then
                    MainGridView.CloseEditor()
                    If MainGridView.UpdateCurrentRow() Then
                        SaveChanges(False)
                        ' Pending changes are checked again because a failed or partial save
                        ' leaves changes in place. The close is then cancelled so nothing unsaved
                        ' is lost.
                        If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the column that is also used as the sort column, and sets widths on the four columns
    ''' laid out in Load. Because Load turns on ColumnAutoWidth, these widths act as proportions
    ''' when the grid stretches its columns to fit. The view argument is not read; MainGridView is
    ''' used directly.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As GridView)
        Try
            MainGridView.Columns(CallerVerifier.GetString2(-1144202982)).Visible = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144217255)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144224115)).Width = 120
            MainGridView.Columns(CallerVerifier.GetString2(-1144224110)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144216597)).Width = 120
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: the permission check, then the schema, then the query, then the
    ''' data, then the layout, then the lists sized from the layout, then the editors, then focusing
    ''' a row. Each step relies on state set by an earlier one.
    ''' </summary>
    Private Sub InventoryGridForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' If feature 96 is not allowed, the splash screen is closed, an error naming 96 and
            ' the application info is shown, and the form closes without a prompt. The Finally
            ' block still translates the form on this early return.
            If Not MainMenuHelper.IsFeatureAllowed(96, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 96 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                closeWithoutPrompt = True
                Me.Close()
                Return
            End If

            FormLauncher.RestoreFormBounds(Me, 690, 400)

            columnLists = DataAccess2.GetTableSchema(tableName)

            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' These values go into columnLists for four columns before ApplyColumnLayout reads it.
            ' They are the same four columns that ConfigureColumns sizes later.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144217255), CallerVerifier.GetString2(-1144246835), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144224115), CallerVerifier.GetString2(-1144246832), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144224110), CallerVerifier.GetString2(-1144224148), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144216597), CallerVerifier.GetString2(-1144213696), columnLists)

            ' tableQuery is also kept on its own because SaveChanges passes it to the save helper.
            ' The empty whereClause and the order column are combined with it by
            ' DataAccess.JoinNonEmpty.
            tableQuery = CallerVerifier.GetString2(-1144224137) & tableName
            whereClause = String.Empty
            orderColumn = CallerVerifier.GetString2(-1144202982)
            dataQuery = DataAccess.JoinNonEmpty(tableQuery, whereClause, orderColumn)

            LoadData()

            rowCountAtLoad = MainGridView.DataRowCount

            GridHelper.ApplyColumnLayout(MainGridView, columnLists, columnNames)

            ' Both lists get one entry per laid-out column. blankValues is passed to every save.
            blankValues = DataAccess.CreateBlankStrings(columnNames.Count)

            secondaryValues = DataAccess.CreateBlankStrings(columnNames.Count)

            MainGridView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers with Nothing applies the bar items' current checked
            ' states to the view. The handlers read neither argument.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' Runs after LoadData and the layout, because it assigns an editor to a grid column
            ' that must already exist.
            SetupLookUpColumn()

            ConfigureColumns(MainGridView)

            ' Forces the grid to build its rows before FocusRowByValue searches them.
            MainGrid.ForceInitialize()

            If filterValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(MainGridView, filterValue, keyField)
            End If

        Catch ex As Exception
            ' Any failure during load is shown as a timed alert with 10000 passed as its duration.
            ' The form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a source string, keeps it in the repository item's Tag, and binds the lookup from it
    ''' using a display field, a value field and the number 14. Adding the item to
    ''' MainGrid.RepositoryItems before assigning it as the column's ColumnEdit registers it with
    ''' the grid. If anything throws, the column keeps its default editor.
    ''' </summary>
    Private Sub SetupLookUpColumn()

        Try

            columnLookUp.Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144213609)

            GridHelper.BindRepositoryLookUpFromFile(columnLookUp, CStr(columnLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 14)

            MainGrid.RepositoryItems.Add(columnLookUp)

            MainGridView.Columns(CallerVerifier.GetString2(-1144216597)).ColumnEdit = columnLookUp

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The splash form covers the query, and Finally closes it whether or not the fill succeeds. If
    ''' the fill throws, DataSource is not reassigned and the previous rows stay visible.
    ''' </summary>
    Private Sub LoadData()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before the new rows arrive, because the recorded keys refer to rows that the
            ' reload replaces.
            deletedKeys.Clear()

            MainGrid.DataSource = DataAccess2.FillDataTable(dataQuery, CallerVerifier.GetString2(-1144099859))

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads immediately, without asking first, so unsaved edits and deletions are dropped.
    ''' </summary>
    Private Sub ReloadButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadButton.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only an explicit Yes proceeds. The selected rows are removed from the view and their keys
    ''' are added to deletedKeys, and the table changes only on the next save.
    ''' </summary>
    Private Sub DeleteButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteButton.ItemClick
        Dim answer As System.Windows.Forms.DialogResult

        Try
            answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then Return

            GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyField)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The Print and Preview buttons both open the print preview.
    ''' </summary>
    Private Sub PrintButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintButton.ItemClick, PreviewButton.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the value in the open cell editor. UpdateCurrentRow then posts the
    ''' focused row, which raises ValidateRow. If the row is rejected, nothing is saved.
    ''' </summary>
    Private Sub SaveButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' The save button is disabled while saving and re-enabled in Finally even if the save throws.
    ''' reloadAfterSave is True from the button and False from FormClosing, so the grid is not
    ''' reloaded just before the form closes.
    ''' </summary>
    Private Sub SaveChanges(ByVal reloadAfterSave As Boolean)
        Try
            SaveButton.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, tableName, tableQuery, keyField, columnLists, columnNames, blankValues, deletedKeys, Nothing, Nothing, False) Then

                dataSaved = True
                If reloadAfterSave Then
                    LoadData()
                End If

            End If

        Catch ex As Exception
        Finally
            SaveButton.Enabled = True
        End Try

    End Sub

    Private Sub MainGridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog for a rejected row, so the row stays focused
    ''' for correction.
    ''' </summary>
    Private Sub MainGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Three of the four laid-out columns must be non-empty before a row is accepted. The lookup
    ''' column is not checked. Passing e lets the helper mark the row invalid.
    ''' </summary>
    Private Sub MainGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = sender
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144217255), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144224115), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144224110), e, True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pressing Delete in the grid uses the same confirmation and deletion path as the Delete
    ''' button.
    ''' </summary>
    Private Sub MainGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer As System.Windows.Forms.DialogResult

            answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then Return

            GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyField)

        End If
    End Sub

    ''' <summary>
    ''' The context menu items reuse the bar button handlers. Those handlers ignore their arguments.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        DeleteButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenuItem.Click
        MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub

    Private Sub AddRowButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowButton.ItemClick
        MainGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Applies only when the focused column's Tag holds an Integer and the active editor is a text
    ''' box. In that case the editor's MaxLength is set to the result of a Math method, chosen by
    ''' name at run time, called with the Tag as its argument.
    ''' </summary>
    Private Sub MainGridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles MainGridView.ShownEditor
        Try
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainGridView.ActiveEditor Is TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(MainGridView.ActiveEditor, TextEdit).Properties
                Dim column As GridColumn = MainGridView.FocusedColumn
                Dim arguments As Object() = New Object() {column.Tag}
                Dim copyBack As Boolean() = New Boolean() {True}
                Dim result As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), arguments, Nothing, Nothing, copyBack)
                ' The argument array lets a ByRef parameter change the value, so the Tag is
                ' updated with it when the late-bound call reports that it was written.
                If copyBack(0) Then column.Tag = arguments(0)
                editorProperties.MaxLength = CInt(result)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each new row starts with True in the third laid-out column, one of the columns ValidateRow
    ''' requires. A row added and left untouched therefore already has that column filled.
    ''' </summary>
    Private Sub MainGridView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144224110)), True)
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its bar button. The
    ''' form receives these keys while a child control has focus only when KeyPreview is enabled.
    ''' </summary>
    Private Sub InventoryGridForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteButton_ItemClick(Nothing, Nothing)
    End Sub

End Class
