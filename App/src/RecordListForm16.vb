' An editing form for a single database table. On load it checks a feature permission, reads the
' table schema, builds a select query and binds the result to the grid, where users add, edit and
' delete rows. Edits stay in the bound data table, and deleted keys build up in f_DeletedKeys
' until SaveChanges passes them to GridHelper.SaveModifiedGridRows along with the schema, the
' field list and the old values. Toolbar items, context menu items and the F5/F6/F7 keys all call
' the same handlers. Unsaved work raises a Yes/No/Cancel prompt on closing, and once closed the
' form refreshes the lookups its caller supplied.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordListForm16

    Private myControl As LookUpEdit
    ''' <summary>
    ''' The table name is fixed for the life of the form and is used both for the schema read in
    ''' Form_Load and for the save.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144592265)
    ''' <summary>
    ''' The table schema returned by GetTableSchema. Form_Load stops if its Fields is Nothing, and
    ''' it writes layout values for the two fixed columns into it before ApplyColumnLayout reads it.
    ''' </summary>
    Private myDataStrOrgis As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private f_DataStr As List(Of String) = New List(Of String)                                       ' Λίστα με τα ονόματα των πεδίων της Βάσης
    Private f_vAction As String
    Private keyField As String
    Private vKey As String
    Private focusValue As String
    Private f_SQL_SelectQuery As String
    Private mainQuery As String
    Private f_tableselect_Where As String
    Private orderColumn As String
    Private f_OldValues As List(Of String) = New List(Of String)
    Private f_NewValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved. LoadData clears it, so a reload drops
    ''' pending deletions. The closing check and the save both read it.
    ''' </summary>
    Private f_DeletedKeys As List(Of String) = New List(Of String)
    Private f_Filt_StrList As List(Of String) = New List(Of String)
    Private f_EnFilt_StrList As List(Of String) = New List(Of String)
    Private myRepControl As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when Form_Load closes the form for lack of permission, so that FormClosing does not
    ''' check a grid that was never loaded.
    ''' </summary>
    Private skipCloseCheck As Boolean = False
    Private userShow As Boolean

    ''' <summary>
    ''' The parameters give the key column, an optional caption, the key value to focus after
    ''' loading, the lookups to refresh on close, whether the showUser refresh runs, and whether the
    ''' find and auto-filter toggles appear.
    ''' </summary>
    Public Sub New(Optional oV As String = "Kodikos", Optional t As String = "", Optional AtXecxorista As String = "-1", Optional formMenu As Boolean = True, Optional filtra As Boolean = True, Optional allagsBarres As Boolean = True, Optional oLookUp As LookUpEdit = Nothing, Optional oRepLookUp As RepositoryItemLookUpEdit = Nothing, Optional showUser As Boolean = False)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        keyField = oV
        ' An empty caption keeps the designer's title.
        If t.Length > 0 Then Me.Text = t
        myControl = oLookUp
        myRepControl = oRepLookUp
        focusValue = AtXecxorista
        userShow = showUser

        ' This only shows or hides the toggle items. Form_Load decides from each item's Checked
        ' state whether the find panel and the filter row are actually shown.
        If formMenu = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If filtra = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs only after FormClosing has allowed the close. It saves the window bounds and refreshes
    ''' the caller's lookups so they can pick up rows changed here. Every exception is swallowed, so
    ''' a failed refresh is silent.
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)

            If myControl IsNot Nothing Then GridHelper.RefreshLookUpValue(myControl)

            If myRepControl IsNot Nothing Then GridHelper.InitLookUpRepository(myRepControl)

            ' And evaluates both sides, so GetEntryEditorForm3 is called even when userShow is False.
            If userShow And ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then
                ' The four lookups on the entry editor form are refreshed only when the caller
                ' passed showUser = True.
                GridHelper.RefreshLookUpValue(ServiceRegistry.GetEntryEditorForm3().UnitLookUp)
                GridHelper.RefreshLookUpValue(ServiceRegistry.GetEntryEditorForm3().LookUpEdit06)
                GridHelper.RefreshLookUpValue(ServiceRegistry.GetEntryEditorForm3().LookUpEdit04)
                GridHelper.RefreshLookUpValue(ServiceRegistry.GetEntryEditorForm3().LookUpEdit02)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If skipCloseCheck Then Return
            If GridHelper.HasPendingChangesOrDeletions(RecordGridView, f_DeletedKeys) Then
                ' The default button is the second one (No). Yes saves, No closes and discards the
                ' edits, and Cancel keeps the form open.
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    RecordGridView.CloseEditor()
                    ' UpdateCurrentRow returns False when the focused row fails validation. In
                    ' that case, or when the save does not succeed, the form stays open.
                    If RecordGridView.UpdateCurrentRow() Then
                        ' SaveChanges gets False because the form is closing and needs no reload.
                        ' If changes or deletions are still pending after the save, the close is
                        ' cancelled so the edits are not lost.
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(RecordGridView, f_DeletedKeys) Then e.Cancel = True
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

    Private Sub SetColumnWidths(view As GridView)
        Try
            ' Fixed widths of 50 and 190 for the two fixed columns, with bold headers. Because
            ' Form_Load turns ColumnAutoWidth on, the grid scales these widths to fit the view.
            RecordGridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 50
            RecordGridView.Columns(CallerVerifier.GetString2(-1144592373)).Width = 190
            GridHelper.MakeColumnHeaderBold(RecordGridView, CallerVerifier.GetString2(-1144124964))
            GridHelper.MakeColumnHeaderBold(RecordGridView, CallerVerifier.GetString2(-1144592373))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 213 must be allowed. If it is not, the wait form is closed before the
            ' message appears, and skipCloseCheck is set before Close so the unsaved-changes
            ' prompt is skipped.
            If Not MainMenuHelper.IsFeatureAllowed(213, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 213 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                skipCloseCheck = True
                Close()
                Return
            End If
            FormLauncher.RestoreFormBounds(Me, 490, 400)
            myDataStrOrgis = DataAccess2.GetTableSchema(tableName)
            If myDataStrOrgis.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Close()
                Return
            End If
            ' Layout values must go into the schema before ApplyColumnLayout reads it below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), myDataStrOrgis)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144592373), CallerVerifier.GetString2(-1144863730), myDataStrOrgis)
            f_SQL_SelectQuery = CallerVerifier.GetString2(-1144863253) & tableName
            f_tableselect_Where = String.Empty
            orderColumn = CallerVerifier.GetString2(-1144124964)
            ' LoadData reuses mainQuery on every refresh, so any where clause has to be set here,
            ' before the first load. The ordering uses the same column that InitNewRow numbers.
            mainQuery = DataAccess.JoinNonEmpty(f_SQL_SelectQuery, f_tableselect_Where, orderColumn)
            LoadData()
            ' ApplyColumnLayout runs after LoadData because it works on the bound columns. It
            ' receives f_DataStr, whose Count then sizes the old and new value lists, so this
            ' order matters.
            GridHelper.ApplyColumnLayout(RecordGridView, myDataStrOrgis, f_DataStr)
            f_OldValues = DataAccess.CreateBlankStrings(f_DataStr.Count)
            f_NewValues = DataAccess.CreateBlankStrings(f_DataStr.Count)
            RecordGridView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing to push the items' initial Checked state onto the grid. Neither
            ' handler reads its arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetColumnWidths(RecordGridView)
            RecordGrid.ForceInitialize()
            ' ForceInitialize makes the rows available first, so the row whose key column matches
            ' focusValue can be focused. This is skipped when focusValue equals the string
            ' compared here.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(RecordGridView, focusValue, keyField)
        Catch ex As Exception
            ' The error stays on screen for 10 seconds. The Finally block still translates the
            ' form after a failed or refused load.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form while the query runs and closes it in Finally, even on error. A failed
    ''' query is swallowed and leaves the previous data source bound, but pending deletions have
    ''' already been cleared.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            f_DeletedKeys.Clear()
            RecordGrid.DataSource = DataAccess2.FillDataTable(mainQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only an explicit Yes goes ahead. The selected rows are removed from the grid and
            ' their keys added to f_DeletedKeys for the next save.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, f_DeletedKeys, keyField)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintButtonItem.ItemClick
        RecordGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Checked turns on both AllowFindPanel and AlwaysVisible so the panel stays open.
        ' Unchecked turns both off and hides the panel.
        If FindPanelItem.Checked Then
            RecordGridView.OptionsFind.AllowFindPanel = True
            RecordGridView.OptionsFind.AlwaysVisible = True
            RecordGridView.ShowFindPanel()
        Else
            RecordGridView.OptionsFind.AllowFindPanel = False
            RecordGridView.OptionsFind.AlwaysVisible = False
            RecordGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the cell being edited. UpdateCurrentRow then validates and posts the
        ' focused row, and returns False if ValidateRow rejects it, in which case nothing is
        ' saved.
        RecordGridView.CloseEditor()
        If RecordGridView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    Private Sub SaveChanges(reload As Boolean)
        Try
            ' The Save item is disabled while saving so a second click cannot start another save.
            ' Finally turns it back on even after an exception.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordGridView, tableName, f_SQL_SelectQuery, keyField, myDataStrOrgis, f_DataStr, f_OldValues, f_DeletedKeys, Nothing, Nothing, True) Then
                ' Reloading runs only after a successful save. It re-reads the table and clears
                ' f_DeletedKeys. The close path skips it.
                If reload Then LoadData()
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' NoAction stops the grid from showing its own error dialog for an invalid row. The row
        ' stays unposted and editable.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub RecordGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Both fixed columns must be non-empty. When the helper marks e invalid,
            ' UpdateCurrentRow returns False in the save and close paths.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144592373), e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Delete Then ' Αν πατηθεί το πλήκτρο delete
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            ' Same confirmation and deletion as DeleteItem_ItemClick, so the Delete key and the
            ' toolbar behave the same way.
            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, f_DeletedKeys, keyField)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' Routed through the toolbar handler so the menu save also commits the editor and
        ' validates the row first.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        RefreshItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        RecordGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        RecordGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        RecordGridView.AddNewRow()
    End Sub

    Private Sub RecordGridView_ShownEditor(sender As Object, e As EventArgs) Handles RecordGridView.ShownEditor
        Try
            ' Runs only when the focused column's Tag holds an Integer and the editor is a
            ' TextEdit. MaxLength is set from the result of a static Math method, called by name
            ' through reflection with the Tag as its argument. Any failure is shown as a 10-second
            ' alert.
            If TypeOf RecordGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf RecordGridView.ActiveEditor Is TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(RecordGridView.ActiveEditor, TextEdit).Properties
                editorProperties.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {RecordGridView.FocusedColumn.Tag}))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub RecordGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles RecordGridView.InitNewRow
        Try
            ' A new row gets the largest value in the first column plus one, padded with zeros to
            ' 4 characters. A maximum of 41 gives "0042". A maximum of 9999 gives "10000", because
            ' PadLeft only pads and never truncates.
            RecordGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144124964), (GridHelper.GetMaxColumnValue(RecordGridView, CallerVerifier.GetString2(-1144124964)) + 1).ToString().PadLeft(4, "0"c))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes. Passing Nothing is fine because these handlers
        ' do not read their arguments.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
End Class
