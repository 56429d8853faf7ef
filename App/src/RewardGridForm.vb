' Shows an editable grid over a single database table, optionally restricted to one category, and
' writes edits, new rows and deletions back through GridHelper. Load reads the table schema,
' labels three columns, builds the query and fills the grid through BuildQuery and RefreshData,
' then attaches lookup editors and sets column widths; these steps must run in that order because
' later ones need the columns the earlier ones create. Keys of deleted rows build up in
' deletedKeys until SaveGrid hands them to GridHelper.SaveModifiedGridRows, and only a successful
' reload clears them. Closing with pending work asks whether to save, and after closing the lookup
' passed to the constructor is refreshed.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Every handler swallows its own exceptions, so a failing step leaves the form open and unchanged
''' instead of raising to the caller.
''' </summary>
Public NotInheritable Class RewardGridForm
    Private sourceLookUp As LookUpEdit
    ''' <summary>
    ''' Fixed table name shared by the schema read, the select statement and the save call, so all
    ''' three always address the same table.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144423846)
    ''' <summary>
    ''' Replaced in Load by the schema of tableName; a Nothing Fields list there means the schema
    ''' could not be read and the form closes.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = New ProcessingState.ColumnLists()
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its count sizes the blank value lists built after
    ''' it.
    ''' </summary>
    Private columnNames As New List(Of String)
    ''' <summary>
    ''' Key column used to collect deleted keys, to focus a row on load and to match rows when
    ''' saving.
    ''' </summary>
    Private keyField As String
    ''' <summary>
    ''' Key value of the row to focus after loading; Load skips focusing when it equals a fixed
    ''' comparison string.
    ''' </summary>
    Private focusValue As String
    ''' <summary>
    ''' Kept apart from query because SaveGrid passes only the bare select to the save routine,
    ''' without the filter or ordering.
    ''' </summary>
    Private selectSql As String
    Private query As String
    Private whereClause As String
    Private orderColumn As String
    ''' <summary>
    ''' Passed to the save routine together with columnNames; it is sized in Load, after the columns
    ''' are known.
    ''' </summary>
    Private blankValues As List(Of String) = New List(Of String)
    Private extraBlankValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys removed in the grid but not yet deleted in the database; SaveGrid sends them, and
    ''' RefreshData clears them only after a new table has loaded.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private itemLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private categorySearchLookUp As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit()
    Private spareLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Zero means no filter and a visible, editable category column; a positive id filters the
    ''' query, hides the column and seeds new rows. A negative value adds no filter but still hides
    ''' the column, because ConfigureColumns tests for zero while BuildQuery tests for greater than
    ''' zero.
    ''' </summary>
    Public DefaultCategoryId As Integer
    '======================================================================================================================================================
    Public Sub New(Optional keyFieldName As String = "product_reward_id",
                  Optional title As String = "",
                  Optional focusRowValue As String = "-1",
                  Optional showFindPanel As Boolean = True,
                  Optional showAutoFilter As Boolean = True,
                  Optional extraOption As Boolean = True,
                  Optional lookUp As LookUpEdit = Nothing,
                  Optional categoryId As Integer = 0)
        '-----------------------------------------------------------------------------------------------------------------
        ' This call is required by the designer.
        InitializeComponent()
        '-----------------------------------------------------------------------------------------------------------------
        keyField = keyFieldName
        ' Stored before Load runs, because BuildQuery, ConfigureColumns and the new-row handlers
        ' read it from there.
        DefaultCategoryId = categoryId

        '-----------------------------------------------------------------------------------------------------------------
        ' Add any initialization after the InitializeComponent() call.
        If title.Length > 0 Then
            ' Only a non-empty title changes the caption, which becomes the translated prefix, a
            ' separator and the title; an empty title keeps the designer caption.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143134572)) + CallerVerifier.GetString2(-1144118488) + title
        End If
        '-----------------------------------------------------------------------------------------------------------------
        sourceLookUp = lookUp
        ' Only stored here; Load uses it once the grid has data.
        focusValue = focusRowValue

        ' Controls only whether the toggle button is shown; whether the find panel itself appears
        ' follows the button's Checked state, which Load applies.
        If showFindPanel Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If showAutoFilter Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' Bounds are saved first, so a failure while refreshing the lookup cannot lose them.
    ''' </summary>
    Private Sub RewardGridForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        ' The lookup is optional; when given, it is reloaded so it reflects rows added or changed
        ' here.
        If Not sourceLookUp Is Nothing Then
            GridHelper.RefreshLookUpValue(sourceLookUp)
        End If
    End Sub
    ''' <summary>
    ''' Yes saves without a reload and lets the form close only if nothing is still pending, No
    ''' closes and discards, and Cancel keeps the form open. An exception here leaves e.Cancel
    ''' unchanged, so the form closes.
    ''' </summary>
    Private Sub RewardGridForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then
                Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' לוחץ על כפתור כן
                    DataView.CloseEditor()

                    ' עדכון פריט נוכחי ברשת
                    If DataView.UpdateCurrentRow() Then
                        ' Passes False because the form is closing, so the data is not reloaded.
                        ' If UpdateCurrentRow fails because the current row is invalid, or the save
                        ' fails, nothing is lost and the form stays open.
                        SaveGrid(False)
                        ' A save that failed leaves changes or deleted keys pending, so the form
                        ' stays open rather than losing them.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then e.Cancel = True
                    Else
                        ' UpdateCurrentRow returned False because the row failed validation;
                        ' closing is stopped so the user can correct it.
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    ' ביטול סגירת חלון
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Wrapper used by Load so a failure while building editors cannot stop the rest of the setup.
    ''' </summary>
    Private Sub InitColumnEditors()
        Try
            ConfigureColumnEditors()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Needs the grid's columns to exist already; Columns(name) returns Nothing before the data
    ''' source is bound, and assigning ColumnEdit would then throw into the Catch.
    ''' </summary>
    Public Sub ConfigureColumnEditors()
        Try
            ' *** יצירת רפוזטורים ***
            itemLookUp.Tag = CallerVerifier.GetString2(-1143199251)
            ' The item editor is filled from the source named by its Tag, using two field names
            ' for its value and display members.
            GridHelper.BindRepositoryLookUpFromFile(itemLookUp, CStr(itemLookUp.Tag), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1143192962), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(itemLookUp)
            DataView.Columns(CallerVerifier.GetString2(-1144426837)).ColumnEdit = itemLookUp
            ' The category editor's Tag is built from fixed text, the current edition name and a
            ' formatted label, and is then passed as the source for the search lookup.
            categorySearchLookUp.Tag = CallerVerifier.GetString2(-1144211040) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143167879) &
                    DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) &
                    CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(categorySearchLookUp, categorySearchLookUp.View, CStr(categorySearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)
            DataGrid.RepositoryItems.Add(categorySearchLookUp)
            ' The search lookup goes on the same column that DefaultCategoryId fills and that
            ' ValidateRow requires.
            DataView.Columns(CallerVerifier.GetString2(-1144622751)).ColumnEdit = categorySearchLookUp

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs after the editors are attached and before ForceInitialize, so the widths and visibility
    ''' apply to the first layout.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As GridView)
        Try
            ' *** הגדרת מאפיינים של עמודת רפוזטורי ***
            DataView.Columns(CallerVerifier.GetString2(-1144208630)).Visible = False
            ' With a fixed category every row has the same value, which new rows receive
            ' automatically, so the column is hidden; with no category it stays visible at 200
            ' pixels so the user can choose one.
            If DefaultCategoryId = 0 Then
                DataView.Columns(CallerVerifier.GetString2(-1144622751)).Width = 200
            Else
                DataView.Columns(CallerVerifier.GetString2(-1144622751)).Visible = False
            End If
            DataView.Columns(CallerVerifier.GetString2(-1144426837)).Width = 300
            DataView.Columns(CallerVerifier.GetString2(-1144235662)).Width = 90
            DataView.Columns(CallerVerifier.GetString2(-1144426837)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143134686))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Public so callers can rebuild the query after changing DefaultCategoryId; it always ends by
    ''' reloading the grid.
    ''' </summary>
    Public Sub BuildQuery()
        Try
            selectSql = CallerVerifier.GetString2(-1143134719) + tableName
            If DefaultCategoryId > 0 Then
                ' The id is an Integer turned to text with CStr, so the filter holds only digits;
                ' for an id of 7 the clause is the first fixed string, then 7, then the closing
                ' fixed string.
                whereClause = CallerVerifier.GetString2(-1143120661) + CStr(DefaultCategoryId) + CallerVerifier.GetString2(-1144100262)
            Else
                whereClause = String.Empty
            End If
            ' Rows are ordered by the same column that ConfigureColumns hides.
            orderColumn = CallerVerifier.GetString2(-1144208630)
            ' Parts that are empty are left out, so with no category the query is just the select
            ' followed by the order part.
            query = DataAccess.JoinNonEmpty(selectSql, whereClause, orderColumn)
            RefreshData()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: the schema must exist before labels are set, the labels before
    ''' ApplyColumnLayout, and the data source before the editors and widths, which look up columns
    ''' by name.
    ''' </summary>
    Private Sub RewardGridForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '-----------------------------------------------------------------------------------------------------------------
        ' הגדרת גדלים מסך
        Try
            ' Restores the saved size and position, passing 690 by 490 as the sizes to use.
            FormLauncher.RestoreFormBounds(Me, CType(690, Int16), CType(490, Int16))
            '-----------------------------------------------------------------------------------------------------------------
            columnLists = DataAccess2.GetTableSchema(tableName)
            ' Without a schema no column can be laid out or saved, so the user is told and the
            ' form closes before any query runs.
            If columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            '-----------------------------------------------------------------------------------------------------------------
            ' רפוזטורייס וטקסטים
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144223305), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1143134686), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235662), CallerVerifier.GetString2(-1143134248), columnLists)
            '-----------------------------------------------------------------------------------------------------------------
            BuildQuery()
            '-----------------------------------------------------------------------------------------------------------------
            GridHelper.ApplyColumnLayout(DataView, columnLists, columnNames)

            ' One blank string per laid-out column; for five columns this gives five empty
            ' entries.
            blankValues = DataAccess.CreateBlankStrings(columnNames.Count)
            '-----------------------------------------------------------------------------------------------------------------
            extraBlankValues = DataAccess.CreateBlankStrings(columnNames.Count)
            '-----------------------------------------------------------------------------------------------------------------
            ' הגדרות רשת
            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers directly with Nothing applies the buttons' initial
            ' Checked states to the grid, which their events would not do on their own.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            '-----------------------------------------------------------------------------------------------------------------
            ' מילוי הרשת
            InitColumnEditors()
            ConfigureColumns(DataView)
            ' Forces the grid to build its layout now, so the focus search below runs on loaded
            ' rows.
            DataGrid.ForceInitialize()
            '-----------------------------------------------------------------------------------------------------------------
            If Not focusValue = CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(DataView, focusValue, keyField)
            End If

        Catch ex As Exception
            ' Errors during loading are shown as a timed alert instead of a blocking dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs in Finally so the form is translated even after an error or the early close.
            Call TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a wait form during the query; Finally closes it on success, on an early Exit Sub and
    ''' on an exception.
    ''' </summary>
    Private Sub RefreshData()
        Try
            ' מציג את הסלאפאש לפנים
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            '-----------------------------------------------------------------------------------------------------------------
            ' קישור מקור הנתונים לרשת
            ' Each call replaces the whole data source with a fresh table. A failed query keeps
            ' the previous rows and their pending deletions.
            Dim table As DataTable = DataAccess2.FillDataTable(query, CallerVerifier.GetString2(-1144099859))
            ' A Nothing result keeps the current rows and deletedKeys; Exit Sub inside Try still
            ' runs the Finally block.
            If table Is Nothing Then Exit Sub
            ' Cleared only once a new table has arrived, because the rows these keys name are no
            ' longer in the grid.
            deletedKeys.Clear()
            DataGrid.DataSource = table

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        RefreshData()
    End Sub
    ''' <summary>
    ''' Only an explicit Yes deletes; the default button is No, and Cancel does nothing. Removed
    ''' rows' keys go to deletedKeys and reach the database only on the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' האם בטוח
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' מוחק את השורות
                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and the print preview buttons open the preview, from which printing is done.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Sets both AllowFindPanel and AlwaysVisible so the panel stays open or shut according to the
    ''' button, then shows or hides it at once.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            ' שמירה על מצב מסנן
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            ' שמירה על מצב מסנן
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor commits the cell being edited, and UpdateCurrentRow validates the row; if
    ''' validation fails nothing is saved and the row keeps its errors.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then
            SaveGrid(True)
        End If
    End Sub

#Region "רשת נתונים"
    ''' <summary>
    ''' The Save button is disabled while saving to stop a second save from starting, and Finally
    ''' always enables it again. The grid reloads only when refresh is True and the save routine
    ''' reports success.
    ''' </summary>
    Private Sub SaveGrid(ByVal refresh As Boolean)
        Try
            SaveItem.Enabled = False
            '-----------------------------------------------------------------------------------------------------------------
            If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, selectSql, keyField, columnLists, columnNames, blankValues, deletedKeys, Nothing, Nothing, False) Then
                If refresh Then
                    ' מרענן את הנתונים
                    RefreshData()
                End If
            End If
            '-----------------------------------------------------------------------------------------------------------------
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Stops the grid's own error message for an invalid row; the row stays focused with the errors
    ''' set by ValidateRow.
    ''' </summary>
    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' The same three columns labelled in Load must be filled; an empty one marks the row invalid
    ''' and blocks UpdateCurrentRow.
    ''' </summary>
    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144622751), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144426837), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144235662), e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as DeleteItem_ItemClick, triggered by the Delete key on the
    ''' form.
    ''' </summary>
    Private Sub RewardGridForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' האם בטוח
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' מוחק את השורות
                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Menu items reuse the toolbar handlers; those handlers ignore sender and e, so passing
    ''' Nothing is enough.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub
    ''' <summary>
    ''' AddNewRow raises InitNewRow, which already sets these values; setting them again here leaves
    ''' the same category and the value 1 on the new row.
    ''' </summary>
    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Try
            ' הוסף שורה חדשה
            DataView.AddNewRow()

            If DefaultCategoryId > 0 Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144622751)), DefaultCategoryId)
            End If

            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144426837)), 1)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Seeds a new row so it passes ValidateRow without typing: the fixed category when one is set,
    ''' 1 for the item column and 0 for the third column. With DefaultCategoryId at zero the
    ''' category stays empty and must be picked before the row can be saved.
    ''' </summary>
    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            If DefaultCategoryId > 0 Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144622751)), DefaultCategoryId)
            End If
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144426837)), 1)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235662)), 0)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' F5, F6 and F7 add, save and delete only while the grid has focus, using the same handlers as
    ''' the toolbar.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        '-----------------------------------------------------------------------------------------------------------------
        ' הוסף שורה חדשה
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        '-----------------------------------------------------------------------------------------------------------------
        ' שמירה
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        '-----------------------------------------------------------------------------------------------------------------
        ' מחק שורות
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

#End Region

#Region "עורכי עמודות"
    ''' <summary>
    ''' Each time the category search lookup opens, its popup columns are built from the data, the
    ''' first column is hidden, and the columns and popup are sized to fit their content.
    ''' </summary>
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try
            Dim view = CType(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144622751) Then
                If TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                    Dim editor = CType(view.ActiveEditor, SearchLookUpEdit)
                    ' חזותי
                    editor.Properties.PopulateViewColumns()
                    ' Index 0 is the first column of the popup view after PopulateViewColumns; the
                    ' other columns stay visible for searching.
                    editor.Properties.View.Columns(0).Visible = False
                    editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    editor.Properties.View.BestFitColumns()
                End If
            End If
        Catch
        End Try
    End Sub
#End Region
End Class
