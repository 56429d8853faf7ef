' Edits the rows of one table in an editable grid: it loads them through a query built from
' tableName, lets the user add, edit and delete rows, and writes changes back through
' GridHelper.SaveModifiedGridRows. Load reads the schema into columnLists, builds querySql, fills
' the grid and then sizes originalValues and currentValues from columnNames. Every delete path
' records keys in deletedKeys, which saving consumes and each successful reload clears. Closing
' with pending changes offers to save, and a successful save sets dataSaved so that FormClosed
' refreshes the caller's lookup editor or repository item.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm38
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Declarations"
    Dim targetLookUpEdit As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Holds a full SELECT statement, not a bare name; it is passed to the schema read and the
    ''' save, and is appended to selectSql and to the close-time scalar query.
    ''' </summary>
    Dim tableName As String = "SELECT * FROM grupe1"

    ''' <summary>
    ''' Schema read in Load; a Nothing Fields list stops the form from loading.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    Dim columnNames As List(Of String) = New List(Of String)
    Dim extraText1 As String
    Dim keyColumn As String
    Dim filterCondition As String
    Dim extraText2 As String
    Dim focusValue As String
    Dim selectSql As String
    Dim querySql As String
    Dim whereClause As String
    Dim orderColumn As String

    ''' <summary>
    ''' These lists are sized in Load to one blank entry per name in columnNames, and originalValues
    ''' is handed to every save.
    ''' </summary>
    Dim originalValues As List(Of String) = New List(Of String)
    Dim currentValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved; cleared only when a reload succeeds.
    ''' </summary>
    Dim deletedKeys As List(Of String) = New List(Of String)

    Dim extraList1 As List(Of String) = New List(Of String)
    Dim extraList2 As List(Of String) = New List(Of String)

    Dim targetRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first load; FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0

    ''' <summary>
    ''' Set only by a successful save and never reset, so one save is enough for FormClosed to
    ''' refresh the caller's editors.
    ''' </summary>
    Dim dataSaved As Boolean = False

    ''' <summary>
    ''' Set when the feature check fails, so the Close issued from Load skips the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim accessDenied As Boolean = False
#End Region
    ''' <summary>
    ''' keyColumnName is the key used for deletes, saves, row focus and the close-time query; a
    ''' blank caption keeps the designer title, and lookUpEdit or repositoryItem name caller editors
    ''' to refresh after a save.
    ''' </summary>
    Sub New(Optional keyColumnName As String = "Id", Optional caption As String = "", Optional condition As String = "", Optional ByVal focusKey As String = "-1", Optional showFind As Boolean = True, Optional ByVal showFilter As Boolean = True, Optional extraOption As Boolean = True, Optional lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional repositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()

        keyColumn = keyColumnName

        If caption.Length > 0 Then
            Me.Text = caption
        End If

        targetLookUpEdit = lookUpEdit
        targetRepositoryItem = repositoryItem
        focusValue = focusKey

        filterCondition = condition

        If showFind = True Then
            findCheckItem.Visibility = BarItemVisibility.Always
        Else
            findCheckItem.Visibility = BarItemVisibility.Never
        End If

        If showFilter = True Then
            filterCheckItem.Visibility = BarItemVisibility.Always
        Else
            filterCheckItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Saves the window bounds on every close; the caller's editors are refreshed only if something
    ''' was saved.
    ''' </summary>
    Private Sub RecordGridForm38_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If dataSaved Then
            If targetLookUpEdit IsNot Nothing Then

                GridHelper.RefreshLookUpValue(targetLookUpEdit)

                ' When the lookup's current value no longer validates and rows were added, it
                ' takes the integer from a scalar query built from keyColumn and tableName. For
                ' example, with 5 rows at load and 6 at close, the query runs; with 5 at both, the
                ' lookup keeps its value.
                If GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) = False And gridView.DataRowCount > initialRowCount Then targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) + keyColumn + CallerVerifier.GetString2(-1144201438) + tableName)
            End If

            If targetRepositoryItem IsNot Nothing Then GridHelper.InitLookUpRepository(targetRepositoryItem)

        End If

    End Sub

    ''' <summary>
    ''' Yes saves and closes, No closes and discards, and Cancel keeps the form open; the default
    ''' button is the second one, No.
    ''' </summary>
    Private Sub RecordGridForm38_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If accessDenied Then Exit Sub

            If GridHelper.HasPendingChangesOrDeletions(gridView, deletedKeys) Then

                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If answer = DialogResult.Yes Then

                    gridView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, for example
                    ' an empty naziv. Nothing is saved then, and the close is cancelled.
                    If gridView.UpdateCurrentRow() Then

                        SaveChanges(False)
                        ' A save that leaves changes or deletions pending counts as failed, so the
                        ' form stays open rather than losing them.
                        If GridHelper.HasPendingChangesOrDeletions(gridView, deletedKeys) Then e.Cancel = True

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

    Private Sub PrepareGrid()
        Try
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Hides Id and fixes the two text column widths; a missing column throws here, and the empty
    ''' Catch leaves the remaining widths unset.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            gridView.Columns("Id").Visible = False
            gridView.Columns("naziv").Width = 340
            gridView.Columns("opis").Width = 90
        Catch
        End Try
    End Sub

#Region " Load "
    Private Sub RecordGridForm38_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try

            ' Access is checked against feature 237; the splash is closed first so the message box
            ' is not hidden behind it.
            If Not (MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508))) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)

                accessDenied = True
                Me.Close()
            End If

            ' Restores saved bounds, with 500 and 820 passed as the size to use when none are
            ' stored.
            FormLauncher.RestoreFormBounds(Me, 500, 820)

            columnLists = DataAccess2.GetTableSchema(tableName)

            ' A Nothing field list means the schema could not be read, so the form closes before
            ' any query is built.
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("naziv", CallerVerifier.GetString2(-1144246832), columnLists)
            GridHelper.SetColumnLayoutValue("opis", CallerVerifier.GetString2(-1144246835), columnLists)

            selectSql = CallerVerifier.GetString2(-1144880693) + tableName

            whereClause = String.Empty

            orderColumn = "Id"

            querySql = DataAccess.JoinNonEmpty(selectSql, whereClause, orderColumn)
            LoadData()
            ' Taken after the first fill, so rows added during the session push DataRowCount above
            ' this baseline.
            initialRowCount = gridView.DataRowCount

            GridHelper.ApplyColumnLayout(gridView, columnLists, columnNames)

            ' Sized from columnNames after ApplyColumnLayout has run, so this order must be kept.
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            currentValues = DataAccess.CreateBlankStrings(columnNames.Count)

            gridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly to apply the bar items' initial checked states,
            ' since CheckedChanged fires only when a state changes.
            FindCheckItem_CheckedChanged(Nothing, Nothing)
            FilterCheckItem_CheckedChanged(Nothing, Nothing)

            PrepareGrid()
            SetColumnWidths(gridView)

            gridControl.ForceInitialize()

            ' Focuses the row whose keyColumn equals focusValue unless focusValue matches the
            ' value checked here.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(gridView, focusValue, keyColumn)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, barManager, Nothing)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Runs querySql behind a wait form; the Finally closes the wait form even when the fill
    ''' throws.
    ''' </summary>
    Private Sub LoadData()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim table As DataTable = DataAccess2.FillDataTable(querySql, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            gridControl.DataSource = table
            ' Cleared only after a successful fill, because the fresh rows no longer include the
            ' deleted ones.
            deletedKeys.Clear()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally

            SplashScreenManager.CloseForm(False)

        End Try

    End Sub
    Private Sub RefreshButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles refreshButton.ItemClick
        LoadData()
    End Sub


    ''' <summary>
    ''' Asks for confirmation, with No as the default; only Yes passes the selected rows on to be
    ''' removed and have their keys added to deletedKeys.
    ''' </summary>
    Private Sub DeleteButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles deleteButton.ItemClick
        Try

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(gridView, deletedKeys, keyColumn)

        Catch
        End Try
    End Sub

    Private Sub PrintButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles printPreviewButton.ItemClick, printButton.ItemClick
        gridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Checked shows the find panel and keeps it visible; unchecked disables and hides it.
    ''' </summary>
    Private Sub FindCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles findCheckItem.CheckedChanged
        If findCheckItem.Checked Then
            gridView.OptionsFind.AllowFindPanel = True
            gridView.OptionsFind.AlwaysVisible = True
            gridView.ShowFindPanel()
        Else
            gridView.OptionsFind.AllowFindPanel = False
            gridView.OptionsFind.AlwaysVisible = False
            gridView.HideFindPanel()
        End If
    End Sub

    Private Sub FilterCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles filterCheckItem.CheckedChanged
        gridView.OptionsView.ShowAutoFilterRow = filterCheckItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor commits the open cell, and UpdateCurrentRow runs ValidateRow; a rejected row
    ''' stops the save.
    ''' </summary>
    Private Sub SaveButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles saveButton.ItemClick
        gridView.CloseEditor()
        If gridView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub
    ''' <summary>
    ''' reload is True from the Save button so the grid shows stored data again, and False from
    ''' FormClosing because the form is closing anyway.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)

        Try

            ' Disabled to block a second save while this one runs; the Finally re-enables it even
            ' after an exception.
            saveButton.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, gridView, tableName, selectSql, keyColumn, columnLists, columnNames, originalValues, deletedKeys, Nothing, Nothing, False) Then

                ' Set only when SaveModifiedGridRows reports success; a failed save leaves
                ' dataSaved and deletedKeys as they were.
                dataSaved = True

                If reload Then LoadData()

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            saveButton.Enabled = True
        End Try

    End Sub


#Region "Validation"

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridView.CellValueChanged

    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gridView.InvalidRowException

        ' NoAction suppresses the grid's own error dialog while the invalid row keeps focus, so
        ' the user corrects it in place.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction

    End Sub

    ''' <summary>
    ''' Both naziv and opis must be non-empty; an empty one marks the row invalid, which makes
    ''' UpdateCurrentRow return False.
    ''' </summary>
    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gridView.ValidateRow

        Try

            Dim dv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateColumnNotEmpty(dv, "naziv", e, True)
            GridHelper.ValidateColumnNotEmpty(dv, "opis", e, True)

        Catch
        End Try

    End Sub
#End Region

#Region "Emulate ContextMenuStrip and KeyDown events"

    ''' <summary>
    ''' The Delete key in the grid shows the same confirmation as the delete button and records
    ''' deleted keys the same way.
    ''' </summary>
    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridControl.KeyDown
        If e.KeyCode = Keys.Delete Then

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(gridView, deletedKeys, keyColumn)

        End If

    End Sub
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles saveMenuItem.Click
        SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles deleteMenuItem.Click
        DeleteButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub NewRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles newRowMenuItem.Click
        gridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectAllMenuItem.Click
        gridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clearSelectionMenuItem.Click
        gridView.ClearSelection()
    End Sub
#End Region

    Private Sub NewRowButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles newRowButton.ItemClick
        gridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' A column whose Tag holds an Integer limits the length of its text editor while that editor
    ''' is open.
    ''' </summary>
    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles gridView.ShownEditor
        Try

            If TypeOf gridView.FocusedColumn.Tag Is Integer AndAlso TypeOf gridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then

                Dim repo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(gridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                ' A negative Tag is clamped to 0, which a DevExpress text editor treats as no
                ' limit; for example Tag 50 allows 50 characters, and Tag -5 gives 0.
                repo.MaxLength = Math.Max(0, CInt(gridView.FocusedColumn.Tag))
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gridView.InitNewRow

    End Sub

    ''' <summary>
    ''' Shortcut keys: F5 adds a row, F6 saves, and F7 deletes after confirmation.
    ''' </summary>
    Private Sub RecordGridForm38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            NewRowButton_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveButton_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteButton_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
