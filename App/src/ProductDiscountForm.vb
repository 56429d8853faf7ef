''' <summary>
''' Windows form that shows the rows of the product_discount table in a DevExpress grid and lets the
''' user add, edit, delete and save them, with a three-way save prompt when closing with pending
''' edits. Load reads the table schema, registers column layouts and calls BuildQuery, which builds
''' the SELECT and fills the grid through RefreshData. Only then are the column layout, the lookup
''' editors and the widths applied, because they need the grid's columns to exist. The _changedKeys
''' list is shared by the delete, save and pending-change helpers, and RefreshData clears it on
''' every reload. A positive _presetId ties the form to one product: the query is filtered, the
''' product column is hidden and new rows get that id.
''' </summary>
Public NotInheritable Class ProductDiscountForm
    Private _ownerLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _tableName As String = "product_discount"
    ''' <summary>
    ''' Table schema read in Load; a result whose Fields is Nothing is treated as a missing table
    ''' and closes the form.
    ''' </summary>
    Private _columnLists As ProcessingState.ColumnLists = Nothing
    Private _columnNames As New List(Of String)
    Private _keyField As String
    Private _focusValue As String
    Private _selectPrefix As String
    Private _selectSql As String
    Private _filterClause As String
    Private _orderClause As String
    ''' <summary>
    ''' Sized in Load to match _columnNames after the layout has been applied, then passed to the
    ''' save helper.
    ''' </summary>
    Private _columnValues As New List(Of String)
    Private _columnValues2 As New List(Of String)
    ''' <summary>
    ''' Keys handed to the delete, save and pending-change helpers; emptied by RefreshData, so a
    ''' reload drops whatever was tracked.
    ''' </summary>
    Private _changedKeys As New List(Of String)
    Private _actionLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _productSearchLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' 0 means all products; any positive value restricts the query, hides the product column and
    ''' presets new rows.
    ''' </summary>
    Public _presetId As Integer
    ''' <summary>
    ''' Stores the key field, the row to focus and the preset product, then shows or hides the
    ''' find-panel and auto-filter bar items; their checked state is applied to the grid later in
    ''' Load.
    ''' </summary>
    Sub New(Optional ByVal keyField As String = "product_discount_id", Optional ByVal title As String = "", Optional ByVal focusValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal unusedOption As Boolean = True, Optional ByVal ownerLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal presetId As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _keyField = keyField
        _presetId = presetId

        ' The translated caption is replaced only for a non-empty title, so the default empty
        ' title keeps the designer caption.
        If title.Length > 0 Then Me.Text = TranslationModule.Translate("Εκπτώσεις") & " - " & title
        _ownerLookUp = ownerLookUp
        _focusValue = focusValue

        If showFindPanel Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If showAutoFilter Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' Saves the window bounds for RestoreFormBounds in the next Load, and refreshes the caller's
    ''' lookup so it reflects edits made here.
    ''' </summary>
    Private Sub ProductDiscountForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If Not _ownerLookUp Is Nothing Then Call GridHelper.RefreshLookUpValue(_ownerLookUp)
    End Sub
    Private Sub ProductDiscountForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'έλεγχος για αλλαγές στον πίνακα πριν το κλείσεις

        Try
            ' The prompt's default button is No; No closes without saving, Cancel keeps the form
            ' open.
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me._changedKeys) Then 'έλεγχος αν υπάρχει κάποια αλλαγή στα δεδομένα της λίστας
                Dim answer As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Υπάρχουν αλλαγές που δεν αποθηκεύτηκαν. Να αποθηκευτούν;"), TranslationModule.Translate("Αποθήκευση"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' CloseEditor commits the cell being edited and UpdateCurrentRow runs
                    ' ValidateRow; if the row is rejected the close is cancelled so the user can
                    ' fix it.
                    Me.DataView.CloseEditor()
                    If Me.DataView.UpdateCurrentRow Then
                        ' No reload is requested because the form is closing; the second check
                        ' keeps the form open if anything is still pending after the save attempt.
                        Call SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me._changedKeys) Then e.Cancel = True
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
    ''' Binds the action column's lookup and then the product search lookup; an exception here skips
    ''' SetupSearchLookUp as well. Both look up columns by name, so they run in Load after the data
    ''' source is set.
    ''' </summary>
    Private Sub SetupActionLookUp()
        Try
            Me._actionLookUp.Tag = "product_id:no_group:code:0;old_code:-1;retail:-1;"
            ' The descriptor kept in Tag is passed to the helper along with the same layout text
            ' that Load registers for the action column.
            GridHelper.BindRepositoryLookUpFromFile(Me._actionLookUp, CStr(Me._actionLookUp.Tag), "action", "no_group:code:remove_limit", String.Empty, False, CByte(14))
            Me.DataGrid.RepositoryItems.Add(Me._actionLookUp)
            Me.DataView.Columns("action").ColumnEdit = Me._actionLookUp
            Me.SetupSearchLookUp()

        Catch

        End Try


    End Sub
    ''' <summary>
    ''' Builds a descriptor containing the current edition name and a formatted group label, binds
    ''' the search popup from a query keyed by rowid, and attaches it to the product_id column.
    ''' </summary>
    Public Sub SetupSearchLookUp()

        Try
            Me._productSearchLookUp.Tag = "product_id:no_group:code:1000;edition:" & MainMenuHelper.EditionName & ";group1:" & DataAccess.FormatLabelText("group1", "Ομάδα", False) & ":name:0:1:;"
            GridHelper.BindSearchLookUpFromQuery(Me._productSearchLookUp, Me._productSearchLookUp.View, CStr(Me._productSearchLookUp.Tag), "rowid", "Προϊόντα", String.Empty, True) 'set the structure and behavior of SEARCH_LOOK_UP_EDIT
            Me.DataGrid.RepositoryItems.Add(Me._productSearchLookUp)
            Me.DataView.Columns("product_id").ColumnEdit = Me._productSearchLookUp

        Catch

        End Try


    End Sub

    Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            Me.DataView.Columns("product_catalogue_id").Visible = False
            ' With no preset the product column is shown 200 wide; with a preset it is hidden
            ' because the query and new rows already fix the product.
            If _presetId = 0 Then
                Me.DataView.Columns("product_id").Width = 200
            Else
                Me.DataView.Columns("product_id").Visible = False
            End If
            Me.DataView.Columns("action").Width = 90
            Me.DataView.Columns("qty").Width = 90
            Me.DataView.Columns("value").Width = 100
            Me.DataView.Columns("retail").Width = 100
            Me.DataView.Columns("date_from").Width = 100
            Me.DataView.Columns("date_to").Width = 100

            Me.DataView.Columns("action").ToolTip = TranslationModule.Translate("Ενέργεια έκπτωσης")
            Me.DataView.Columns("value").ToolTip = TranslationModule.Translate("Ποσό ή ποσοστό έκπτωσης")
            Me.DataView.Columns("retail").ToolTip = TranslationModule.Translate("Ποσό ή ποσοστό έκπτωσης")
            Me.DataView.Columns("date_from").ToolTip = TranslationModule.Translate("Ημερομηνία έναρξης")
            Me.DataView.Columns("date_to").ToolTip = TranslationModule.Translate("Ημερομηνία λήξης")
            Me.DataView.Columns("qty").ToolTip = TranslationModule.Translate("Ελάχιστη ποσότητα")

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Joins the prefix, filter and order parts with DataAccess.JoinNonEmpty into _selectSql and
    ''' reloads at once, so it must not be called before the grid exists. For _presetId = 42 the
    ''' filter part is " AND product_id=42 "; for 0 it is empty.
    ''' </summary>
    Public Sub BuildQuery()

        Try

            ' The prefix is also passed to SaveModifiedGridRows, so saving works from the same
            ' base select as loading.
            Me._selectPrefix = "SELECT * FROM " & Me._tableName

            If _presetId > 0 Then
                Me._filterClause = " AND product_id=" & CStr(Me._presetId) & " "
            Else
                Me._filterClause = String.Empty
            End If

            Me._orderClause = "product_catalogue_id"

            Me._selectSql = DataAccess.JoinNonEmpty(Me._selectPrefix, Me._filterClause, Me._orderClause)

            Call RefreshData()

        Catch

        End Try


    End Sub
    ''' <summary>
    ''' The steps run in a fixed order: schema, layouts, query and data, column layout, value lists,
    ''' toggles, editors, widths, focus.
    ''' </summary>
    Private Sub ProductDiscountForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Call FormLauncher.RestoreFormBounds(Me, 790S, 450S)
            Me._columnLists = DataAccess2.GetTableSchema(Me._tableName)

            ' Exit Sub skips the rest of Load, but the Finally block still translates the form.
            If Me._columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Δεν βρέθηκε ο πίνακας"), TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            ' Registers a layout per column in _columnLists; ApplyColumnLayout reads them after
            ' the data is loaded.
            Call GridHelper.SetColumnLayoutValue("product_id", "no_group:code:code", Me._columnLists)
            Call GridHelper.SetColumnLayoutValue("action", "no_group:code:remove_limit", Me._columnLists)
            Call GridHelper.SetColumnLayoutValue("qty", "no_group:code:value2amount_value", Me._columnLists)
            Call GridHelper.SetColumnLayoutValue("value", "no_group:code:amount_value", Me._columnLists)
            Call GridHelper.SetColumnLayoutValue("retail", "no_group:code:check", Me._columnLists)
            Call GridHelper.SetColumnLayoutValue("date_from", "no_group:code:date", Me._columnLists)
            Call GridHelper.SetColumnLayoutValue("date_to", "no_group:code:date", Me._columnLists)

            ' BuildQuery sets DataSource, which creates the grid columns that ApplyColumnLayout
            ' styles; ApplyColumnLayout also fills _columnNames.
            Call BuildQuery()
            Call GridHelper.ApplyColumnLayout(Me.DataView, Me._columnLists, Me._columnNames)  'set the column style
            ' Created only now because their length comes from _columnNames, which
            ' ApplyColumnLayout has just filled.
            Me._columnValues = DataAccess.CreateBlankStrings(Me._columnNames.Count)
            Me._columnValues2 = DataAccess.CreateBlankStrings(Me._columnNames.Count)
            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' The CheckedChanged handlers are called directly with Nothing arguments so the grid
            ' matches the bar items' initial checked state; neither handler reads its arguments.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)

            Call SetupActionLookUp()
            Call ConfigureColumns(Me.DataView)
            ' Forces the grid to build its rows so that FocusRowByValue can find the requested
            ' row.
            Me.DataGrid.ForceInitialize()

            ' "-1", the constructor default, means no row is to be focused.
            If Me._focusValue <> "-1" Then
                Call GridHelper.FocusRowByValue(Me.DataView, Me._focusValue, Me._keyField)
            End If
        Catch ex As Exception

            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Runs on success, on error and after the early exit for a missing table.
            Call TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)

        End Try


    End Sub

    ''' <summary>
    ''' Shows a wait form while reloading and clears the tracked keys before querying. If
    ''' FillDataTable throws, the keys are already cleared and the old data source stays in place.
    ''' Finally always closes the wait form.
    ''' </summary>
    Private Sub RefreshData() ' by refresh 
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Me._changedKeys.Clear() ' reset the changes 
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me._selectSql, vbNullString) 'read data from data base and refresh datagridview
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Call RefreshData()
    End Sub
    ''' <summary>
    ''' Deletion goes ahead only on an explicit Yes; No, Cancel or dismissing the box does nothing.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If Not (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Να διαγραφούν οι επιλεγμένες γραμμές;"), TranslationModule.Translate("Διαγραφή"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub
            Call GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me._changedKeys, Me._keyField)
        Catch
        End Try
    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PreviewItem.ItemClick

        Me.DataView.ShowPrintPreview()

    End Sub
    ''' <summary>
    ''' The find panel is allowed, pinned and shown together, or disallowed, unpinned and hidden
    ''' together.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If Me.FindPanelItem.Checked Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If

    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked

    End Sub
    ''' <summary>
    ''' Commits and validates the row being edited first; a row rejected by ValidateRow blocks the
    ''' save entirely.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow Then
            Call SaveChanges(True)
        End If
    End Sub
    ''' <summary>
    ''' Disables the save button while saving to prevent re-entry and reloads only when the helper
    ''' returns True. Finally re-enables the button even after an exception.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me._tableName, Me._selectPrefix, Me._keyField, Me._columnLists, Me._columnNames, Me._columnValues, Me._changedKeys, Nothing, Nothing, False) Then 'check if the data has validated
                If reload Then Call RefreshData() 'ανάγνωση δεδομένων 
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' NoAction stops the grid from showing its own invalid-row dialog, so the focus stays on the
    ''' row that failed ValidateRow.
    ''' </summary>
    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Every listed column must be filled. InitNewRow gives no default for date_to, so a new row is
    ''' rejected until an end date is entered.
    ''' </summary>
    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            Call GridHelper.ValidateColumnNotEmpty(view, "product_id", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "action", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "qty", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "value", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "retail", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "date_from", e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, "date_to", e, True)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key asks the same confirmation and calls the same helper as the delete bar item.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Να διαγραφούν οι επιλεγμένες γραμμές;"), TranslationModule.Translate("Διαγραφή"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub
            Call GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me._changedKeys, Me._keyField)
        End If

    End Sub
    ''' <summary>
    ''' The context-menu items reuse the bar handlers, which ignore their arguments.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Call SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Call DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub
    Private Sub AddItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub
    ''' <summary>
    ''' New rows get action 1, qty 0, value and retail 0.0 and today's date as date_from. product_id
    ''' is set only when a preset is active; otherwise the user picks it through the search lookup.
    ''' </summary>
    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try 'to initialize the values of the row with default values
            If _presetId > 0 Then Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("product_id"), Me._presetId)
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("action"), 1)
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("qty"), 0)
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("value"), 0.0)
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("retail"), 0.0)
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("date_from"), Today.Date)

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' F5 adds, F6 saves and F7 deletes, by calling the same handlers as the bar buttons.
    ''' </summary>
    Private Sub ProductDiscountForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' <summary>
    ''' Runs each time an editor opens, but only acts on the product search lookup.
    ''' PopulateViewColumns must run first so that Columns(0) exists before it is hidden, and then
    ''' the popup is resized to fit its columns.
    ''' </summary>
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If view.FocusedColumn.FieldName = "product_id" AndAlso TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False 'κρύβονται τα κλειδία
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch

        End Try
    End Sub
End Class
