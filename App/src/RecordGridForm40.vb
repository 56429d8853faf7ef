' Shows the rows of one database table in a DevExpress grid, where the user can add, edit, delete,
' import and save them, and links the grid to the window held in ServiceRegistry's WeightClassForm
' slot. Load registers the form, reads the table schema into columnLists, and calls RunQuery.
' RunQuery builds sSql from sSelect, sWhere and sOrder and hands it to LoadData, which binds a
' fresh DataTable. Deletions build up in deletedRows and go with edited rows through SaveRows to
' GridHelper.SaveModifiedGridRows. ParentId, read from the other window's focused row, both
' filters the query and seeds Ojcodic in new rows.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm40

    ''' <summary>
    ''' The LookUpEdit passed to the constructor, or Nothing; FormClosed refreshes it when set.
    ''' </summary>
    Private IsComboBox As LookUpEdit
    ''' <summary>
    ''' Table name used for the schema read, the SELECT, and the save call.
    ''' </summary>
    Private tabella_db As String = "produttori"
    ''' <summary>
    ''' Stays Nothing until Load calls GetTableSchema; when its Fields are Nothing, Load closes the
    ''' form.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sizes rowValues and oldRowValues.
    ''' </summary>
    Private columnNames As New List(Of String)
    ''' <summary>
    ''' Key column name, used to focus the FiltroRif row, to collect deleted rows, and by the save
    ''' call.
    ''' </summary>
    Private oDatabase_field As String
    ''' <summary>
    ''' Load focuses the row whose oDatabase_field equals this value, unless it equals the string it
    ''' is compared with there.
    ''' </summary>
    Private FiltroRif As String
    ''' <summary>
    ''' sSelect is kept apart from sSql because SaveRows passes the bare select to
    ''' SaveModifiedGridRows.
    ''' </summary>
    Private sSelect As String
    Private sSql As String
    Private sWhere As String
    Private sOrder As String
    ''' <summary>
    ''' Passed to SaveModifiedGridRows on every save; Load sizes it to one entry per column in
    ''' columnNames.
    ''' </summary>
    Private rowValues As New List(Of String)
    Private oldRowValues As New List(Of String)
    ''' <summary>
    ''' Filled by CollectAndDeleteSelectedRows, then passed to the save call and checked in
    ''' FormClosing; LoadData clears it after each successful fill.
    ''' </summary>
    Private deletedRows As New List(Of String)
    ''' <summary>
    ''' Editors for the scorta and Ojcodic columns; each Tag holds the string passed as the second
    ''' argument of BindRepositoryLookUpFromFile.
    ''' </summary>
    Private rupositoryLookUpEdit As New RepositoryItemLookUpEdit
    Private rupositoryLookUpEditSost As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set by RunQuery from the other window; a value above 0 filters the query and fills Ojcodic
    ''' in new rows, while 0 or less does neither.
    ''' </summary>
    Public ParentId As Integer

    ''' <summary>
    ''' Only stores options and sets item visibility; Load does the real setup. Visibility only
    ''' shows or hides the bar items, while the grid's find panel and filter row follow each item's
    ''' Checked state when Load calls the CheckedChanged handlers.
    ''' </summary>
    Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional filterValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showOption As Boolean = True, Optional lookUpEdit As LookUpEdit = Nothing)

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        Me.oDatabase_field = keyField
        ' An empty title keeps the caption set in the designer.
        If title.Length > 0 Then
            Me.Text = title
        End If
        Me.IsComboBox = lookUpEdit
        Me.FiltroRif = filterValue
        If showFindPanel Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If showAutoFilter Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' The RecordGridForm40 slot is cleared here, pairing with the Load handler that fills it. The lookup handed to
    ''' the constructor is refreshed so that it lists what was edited here.
    ''' </summary>
    Private Sub FORM_CircolariForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ServiceRegistry.SetRecordGridForm40(Nothing)
        ' Saves the bounds that RestoreFormBounds reads back in the next Load.
        FormLauncher.SaveFormBounds(Me)
        If Not IsComboBox Is Nothing Then
            GridHelper.RefreshLookUpValue(IsComboBox)
        End If
    End Sub
    ''' <summary>
    ''' A Yes answer saves without reloading because the form is going away. Cancel keeps the window
    ''' open, and No drops pending edits and deletions. If the current row fails validation or the
    ''' save fails, nothing is lost: the window stays open.
    ''' </summary>
    Private Sub FORM_CircolariForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, deletedRows) Then
                Dim Ritorno As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Ritorno = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor commits the value still in the open editor so it counts as a
                    ' change. UpdateCurrentRow runs ValidateRow and returns False when a required
                    ' cell is empty.
                    DataGridView.CloseEditor()
                    If DataGridView.UpdateCurrentRow Then
                        Call Me.SaveRows(False)
                        ' A save that left changes pending cancels the close.
                        If GridHelper.HasPendingChangesOrDeletions(DataGridView, deletedRows) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf Ritorno = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BindFirstLookUp()
        Try
            rupositoryLookUpEdit.Tag = CallerVerifier.GetString2(-1143321708)
            GridHelper.BindRepositoryLookUpFromFile(rupositoryLookUpEdit, CStr(rupositoryLookUpEdit.Tag), "Scorta", CallerVerifier.GetString2(-1143199720), String.Empty, False, 14)
            ' The repository item is registered with the grid control before it is set as the
            ' column's editor.
            DataGrid.RepositoryItems.Add(rupositoryLookUpEdit)
            ' Columns.Item needs the column to exist, which is why Load calls this only after
            ' ApplyColumnLayout. An exception here skips BindSecondLookUp, leaving Ojcodic with
            ' its default editor.
            DataGridView.Columns.Item("scorta").ColumnEdit = rupositoryLookUpEdit
            BindSecondLookUp()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as BindFirstLookUp, applied to the Ojcodic column.
    ''' </summary>
    Public Sub BindSecondLookUp()
        Try
            rupositoryLookUpEditSost.Tag = CallerVerifier.GetString2(-1143321835)
            GridHelper.BindRepositoryLookUpFromFile(rupositoryLookUpEditSost, CStr(rupositoryLookUpEditSost.Tag), "Ojcodic", CallerVerifier.GetString2(-1144231721), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rupositoryLookUpEditSost)
            DataGridView.Columns.Item("Ojcodic").ColumnEdit = rupositoryLookUpEditSost
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When the window in the WeightClassForm slot is open, Ojcodic is hidden, since every loaded row carries that
    ''' window's value. Widths are in pixels.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal view As GridView)
        Try
            ' This column is hidden whatever the other window's state.
            DataGridView.Columns.Item(CallerVerifier.GetString2(-1144101327)).Visible = False
            If ServiceRegistry.GetWeightClassForm() Is Nothing Then
                DataGridView.Columns.Item("Ojcodic").Width = 100
            Else
                DataGridView.Columns.Item("Ojcodic").Visible = False
            End If
            DataGridView.Columns.Item("scorta").Width = 100
            DataGridView.Columns.Item(CallerVerifier.GetString2(-1143163160)).Width = 130
            DataGridView.Columns.Item(CallerVerifier.GetString2(-1143162940)).Width = 80
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' ParentId comes from the Ojcodic cell of the row focused in the window held in the WeightClassForm slot. A
    ''' DBNull there gives 0, and 0 drops the WHERE part, so every row of the table loads. With no
    ''' window in the WeightClassForm slot, ParentId keeps whatever value it already had.
    ''' </summary>
    Public Sub RunQuery()
        Try
            If ServiceRegistry.GetWeightClassForm() IsNot Nothing Then
                If ServiceRegistry.GetWeightClassForm().MainGridView.GetRowCellValue(ServiceRegistry.GetWeightClassForm().MainGridView.FocusedRowHandle, ServiceRegistry.GetWeightClassForm().MainGridView.Columns.ColumnByFieldName("Ojcodic")) IsNot DBNull.Value Then
                    ParentId = CInt(ServiceRegistry.GetWeightClassForm().MainGridView.GetRowCellValue(ServiceRegistry.GetWeightClassForm().MainGridView.FocusedRowHandle, ServiceRegistry.GetWeightClassForm().MainGridView.Columns.Item("Ojcodic")))
                Else
                    ParentId = 0
                End If
            End If
            sSelect = CallerVerifier.GetString2(-1143321518) & tabella_db
            ' A negative ParentId also leaves the query unfiltered, the same as 0.
            If ParentId > 0 Then
                sWhere = CallerVerifier.GetString2(-1143321571) & CStr(ParentId) & CallerVerifier.GetString2(-1144100262)
            Else
                sWhere = String.Empty
            End If
            sOrder = CallerVerifier.GetString2(-1143321115)
            ' With ParentId 0, sWhere is empty and only the select and order parts are joined.
            sSql = DataAccess.JoinNonEmpty(sSelect, sWhere, sOrder)
            LoadData()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The order here matters. Restored bounds are set first, then overridden so this window sits
    ''' just to the right of the window in the WeightClassForm slot. The layout values must be set before
    ''' ApplyColumnLayout, which fills columnNames. Both value lists are then sized to that count.
    ''' The lookups and widths look up columns by name, so they must come after the columns exist.
    ''' </summary>
    Private Sub RecordGridForm40_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Paired with the SetRecordGridForm40(Nothing) call in FormClosed.
            ServiceRegistry.SetRecordGridForm40(Me)
            FormLauncher.RestoreFormBounds(Me, 650, 450)
            If ServiceRegistry.GetWeightClassForm() IsNot Nothing Then
                Me.Top = ServiceRegistry.GetWeightClassForm().Location.Y
                ' Example: if the other window sits at X=100 and is 500 wide, this window's Left
                ' becomes 600 and its Top matches the other window's Y.
                Me.Left = ServiceRegistry.GetWeightClassForm().Location.X + ServiceRegistry.GetWeightClassForm().Size.Width
            End If
            columnLists = DataAccess2.GetTableSchema(tabella_db)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ' Exit Sub skips the rest of the setup, but the Finally block still translates the
                ' form.
                Me.Close()
                Exit Sub
            End If
            ' Each call sets a value for one named column in columnLists, which ApplyColumnLayout
            ' then applies.
            GridHelper.SetColumnLayoutValue("Ojcodic", CallerVerifier.GetString2(-1144231721), columnLists)
            GridHelper.SetColumnLayoutValue("scorta", CallerVerifier.GetString2(-1143199720), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143163160), CallerVerifier.GetString2(-1144246832), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143162940), CallerVerifier.GetString2(-1144106731), columnLists)
            ' Loads and binds the data before the column layout is applied.
            RunQuery()
            GridHelper.ApplyColumnLayout(DataGridView, columnLists, columnNames)
            rowValues = DataAccess.CreateBlankStrings(columnNames.Count)
            oldRowValues = DataAccess.CreateBlankStrings(columnNames.Count)
            DataGridView.OptionsView.ColumnAutoWidth = True
            ' Passing Nothing is safe because both handlers read only their item's Checked state;
            ' this brings the grid in line with the bar items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            BindFirstLookUp()
            SetColumnWidths(DataGridView)
            ' Makes the grid finish initializing so FocusRowByValue can search the bound rows.
            DataGrid.ForceInitialize()
            If FiltroRif <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(DataGridView, FiltroRif, oDatabase_field)
        Catch ex As Exception
            ' Any setup error is shown as a timed alert instead of closing the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    Private Sub LoadData()
        Try
            ' The wait form is closed in Finally, which also runs when the Exit Sub below is
            ' taken.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(sSql, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            DataGrid.DataSource = table
            ' The new table reflects the database, so pending deletions no longer apply and rows
            ' deleted but not saved appear again.
            deletedRows.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Replacing the data source drops unsaved edits without asking.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes goes on; No, Cancel and closing the box all leave the grid unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' Selected rows are recorded in deletedRows, keyed by oDatabase_field; SaveRows passes
            ' that list on, and FormClosing counts it as a pending change.
            GridHelper.CollectAndDeleteSelectedRows(DataGridView, deletedRows, oDatabase_field)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' One handler serves both print bar items.
    ''' </summary>
    Private Sub PrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintButtonItem.ItemClick
        DataGridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Load also calls this with Nothing arguments; only FindPanelItem.Checked is read.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' If the current row fails validation, UpdateCurrentRow returns False and nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataGridView.CloseEditor()
        If DataGridView.UpdateCurrentRow() Then SaveRows(True)
    End Sub
    ''' <summary>
    ''' reload is True from the Save command and False from FormClosing, where the window is about
    ''' to close.
    ''' </summary>
    Private Sub SaveRows(ByVal reload As Boolean)
        Try
            ' Disabling the button prevents a second save from starting during this one; Finally
            ' turns it back on even after an error.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataGridView, tabella_db, sSelect, oDatabase_field, columnLists, columnNames, rowValues, deletedRows, Nothing, Nothing, False) Then
                ' The grid reloads only after a successful save, so a failed save keeps the user's
                ' edits on screen.
                If reload Then LoadData()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub DataGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for a row that fails ValidateRow; the
        ' invalid row keeps focus.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Marks the row invalid when any of these four columns is empty; an exception here is
    ''' swallowed and leaves e as it was.
    ''' </summary>
    Private Sub DataGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, "Ojcodic", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "scorta", e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1143162940), e, True)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Same confirmation and collection as DeleteItem_ItemClick, triggered by the Delete key on
        ' the grid.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataGridView, deletedRows, oDatabase_field)
        End If
    End Sub
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' The bar handlers ignore their arguments, so the context menu reuses them with Nothing.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        ' AddNewRow raises InitNewRow, which seeds the new row's Ojcodic.
        DataGridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataGridView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataGridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' A new row takes ParentId as its Ojcodic so that it still matches the filter RunQuery
    ''' applied. When scorta is 1, one more cell is copied from the row focused in the window in
    ''' the WeightClassForm slot.
    ''' </summary>
    Private Sub DataGridView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles DataGridView.InitNewRow
        Try
            ' Fills Ojcodic with ParentId so the new row matches the current filter.
            If ParentId > 0 Then DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns.Item("Ojcodic"), ParentId)
            If ServiceRegistry.GetWeightClassForm() IsNot Nothing Then
                If DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns.Item("scorta")) = 1 Then
                    DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns.Item(CallerVerifier.GetString2(-1144117929)), ServiceRegistry.GetWeightClassForm().MainGridView.GetRowCellValue(ServiceRegistry.GetWeightClassForm().MainGridView.FocusedRowHandle, ServiceRegistry.GetWeightClassForm().MainGridView.Columns.Item(CallerVerifier.GetString2(-1144249907))))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DataGridView_ShownEditor(sender As Object, e As EventArgs) Handles DataGridView.ShownEditor
        Try
            ' Applies only when the focused column's Tag is an Integer and the active editor is a
            ' plain text box.
            If TypeOf DataGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataGridView.ActiveEditor Is TextEdit Then
                Dim editProperties As RepositoryItemTextEdit = CType(DataGridView.ActiveEditor, TextEdit).Properties
                ' Calls a public static Math method, named by this string, through reflection with
                ' the Tag as its one argument, and uses the result as the editor's maximum length.
                editProperties.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {DataGridView.FocusedColumn.Tag}))
            End If
        Catch ex As Exception
            ' The alert puts a fixed prefix before the exception message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    Private Sub RecordGridForm40_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the matching bar handler.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ImportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ImportItem.ItemClick
        Try
            Dim view As GridView = DataGridView
            ' Commits the row being edited so it is not mixed with the imported rows.
            view.CloseEditor()
            view.UpdateCurrentRow()
            Dim sqlReader As SqlDataReader
            Dim oleReader As OleDbDataReader
            Dim count As Integer = 0
            Dim query As String
            ' DataAccess.IsDirty selects the source: True reads through SqlClient via DataAccess,
            ' False reads through OleDb via DataAccess2. Both branches copy the same four columns.
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1143321125)
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                Try
                If sqlReader.HasRows Then
                    ' BeginUpdate stops repainting during the loop; the inner Finally always calls
                    ' EndUpdate.
                    view.BeginUpdate()
                    Try
                    While sqlReader.Read()
                        ' InitNewRow may have put ParentId into Ojcodic; the next line overwrites
                        ' it with the source value.
                        view.AddNewRow()
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item("Ojcodic"), sqlReader("Ojcodic"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item("scorta"), sqlReader("Scorta"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item(CallerVerifier.GetString2(-1143163160)), sqlReader(CallerVerifier.GetString2(-1144249907)))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item(CallerVerifier.GetString2(-1143162940)), sqlReader(CallerVerifier.GetString2(-1143162940)))
                        ' Commits each new row, which runs ValidateRow. count grows for every row
                        ' read, whether or not the row was accepted.
                        view.UpdateCurrentRow()
                        count += 1
                    End While
                    Finally
                    view.EndUpdate()
                    End Try
                End If
                Finally
                ' The reader is closed in Finally, even when adding rows throws.
                sqlReader.Close()
                End Try
                sqlReader = Nothing
            Else
                query = CallerVerifier.GetString2(-1143320919)
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                Try
                If oleReader.HasRows Then
                    view.BeginUpdate()
                    Try
                    While oleReader.Read()
                        view.AddNewRow()
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item("Ojcodic"), oleReader("Ojcodic"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item("scorta"), oleReader("Scorta"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item(CallerVerifier.GetString2(-1143163160)), oleReader(CallerVerifier.GetString2(-1144249907)))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns.Item(CallerVerifier.GetString2(-1143162940)), oleReader(CallerVerifier.GetString2(-1143162940)))
                        view.UpdateCurrentRow()
                        count += 1
                    End While
                    Finally
                    view.EndUpdate()
                    End Try
                End If
                Finally
                oleReader.Close()
                End Try
                oleReader = Nothing
            End If
            ' Reports how many rows were read. They are added only to the grid and reach the table
            ' when the user saves.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143144897)), count), 5000)
        Catch ex As Exception
            ' A failure partway through keeps the rows already added and shows the error.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
