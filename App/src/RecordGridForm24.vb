' A DevExpress grid form for viewing, adding, editing, deleting and saving the rows of one table,
' and for handing the result back to a lookup editor owned by whoever opened it. The constructor
' stores the caller's context. Load then checks the feature, reads the table schema, builds the
' query, loads the rows, applies the column layout and attaches the lookup editors, in that order.
' Every save goes through SaveGridTable. FormClosing asks about unsaved edits, and FormClosed
' refreshes the caller's lookups after a successful save. The list aValueBeforeSave is shared by
' delete, save and the pending-change check, and each reload clears it.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Public NotInheritable Class RecordGridForm24
    Private oFilter_LookUpEdit As LookUpEdit
    Dim sTableName As String = ""
    ''' <summary>
    ''' Holds the schema returned by GetTableSchema, which the layout, validation and save helpers
    ''' all take. A Nothing Fields member is read as a failed connection.
    ''' </summary>
    Dim oSettings_Table As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private aCol_Names As New List(Of String)
    Private sTitleCap As String
    Private sParent_ColName As String
    Private sParentValue As String
    Private sMaster_TitleCap As String
    Private sOrderBy As String
    Private sSelect As String
    Private sSQL As String
    Private sWhere As String
    Private sOrderColumn As String
    Private aTextBeforeSave As New List(Of String)
    Private aTypeBeforeSave As New List(Of String)
    ''' <summary>
    ''' Shared bookkeeping list that the delete helper, SaveGridTable and
    ''' HasPendingChangesOrDeletions all receive. refreshtoView empties it, so a reload drops
    ''' whatever it held.
    ''' </summary>
    Private aValueBeforeSave As New List(Of String)
    Private aCol_Permision_Names As New List(Of String)
    Private aItems_Comp_DA As New List(Of String)
    Private oFilter_LookUp_RepositoryItem As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count taken right after the first load. FormClosed compares against it to tell whether
    ''' rows were added during the session.
    ''' </summary>
    Private iRowCount_BeforeSave As Integer = 0
    ''' <summary>
    ''' Becomes True only after a save succeeds, and it alone decides whether FormClosed touches the
    ''' caller's lookup editors.
    ''' </summary>
    Private bIsLoaded As Boolean = False
    Private oRepositoryItemLookUpEdit As New RepositoryItemLookUpEdit
    Private oRepositoryItemLookUpEdit2 As New RepositoryItemLookUpEdit
    Private oRepositoryItemLookUpEdit3 As New RepositoryItemLookUpEdit
    Private aItems_Comp_BU As New List(Of String)
    ''' <summary>
    ''' Set when the feature check in Load fails, so that FormClosing skips the unsaved-changes
    ''' prompt for a form that never showed data.
    ''' </summary>
    Private bModule_loaded As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the designer's bar items exist before their visibility
    ''' is set. The default sOrderBy of "-1" is later passed to FocusRowByValue as a value to find
    ''' in the sParent_ColName column.
    ''' </summary>
    Public Sub New(Optional ByVal sParent_ColName As String = "Id", Optional ByVal sMaster_TitleCap As String = "", Optional ByVal sParentValue As String = "", Optional ByVal sOrderBy As String = "-1", Optional ByVal bShowId As Boolean = True, Optional ByVal bAllowUpdate As Boolean = True, Optional ByVal bAllowInsert As Boolean = True, Optional ByVal oFilter_LookUpEdit As LookUpEdit = Nothing, Optional ByVal oFilter_LookUp_RepositoryItem As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.sParent_ColName = sParent_ColName
        ' The caption is only replaced when a non-empty master caption is passed; otherwise the
        ' designer text stays.
        If sMaster_TitleCap.Length > 0 Then Me.Text = sMaster_TitleCap
        Me.oFilter_LookUpEdit = oFilter_LookUpEdit
        Me.oFilter_LookUp_RepositoryItem = oFilter_LookUp_RepositoryItem
        Me.sOrderBy = sOrderBy
        Me.sParentValue = sParentValue
        ' bShowId switches the find-panel bar item on or off, and bAllowUpdate does the same for
        ' the auto-filter bar item.
        If bShowId = True Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If bAllowUpdate = True Then AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
    Private Sub frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close, whether or not anything was saved.
        FormLauncher.SaveFormBounds(Me)
        If Me.bIsLoaded = True Then
            If Me.oFilter_LookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(Me.oFilter_LookUpEdit)
                ' VB's And evaluates both sides. A new value is pushed to the caller only when its
                ' current value fails validation and the grid grew. For example, 10 rows at load
                ' and 11 at close sets the editor to MAX of the parent column.
                If Not GridHelper.ValidateLookUpEdit(Me.oFilter_LookUpEdit, String.Empty, False, False) And Me.GridView.DataRowCount > iRowCount_BeforeSave Then
                    Me.oFilter_LookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & Me.sParent_ColName & ") FROM " & Me.sTableName)
                End If
            End If
            If Me.oFilter_LookUp_RepositoryItem IsNot Nothing Then
                ' Re-initialising the caller's repository item lets other grids that use it pick
                ' up the rows saved here.
                GridHelper.InitLookUpRepository(Me.oFilter_LookUp_RepositoryItem)
            End If
        End If
    End Sub
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Me.bModule_loaded = True Then
                Exit Sub
            End If
            ' Yes saves without reloading and still cancels the close if changes remain or the
            ' current row is rejected. Cancel keeps the form open. No closes and discards the
            ' edits. Any exception is swallowed, so the close goes ahead.
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView, Me.aValueBeforeSave) = True Then
                Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Data has changed. Save now?"), TranslationModule.Translate("Confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor pushes the open cell's text into the row before UpdateCurrentRow
                    ' validates it.
                    Me.GridView.CloseEditor()
                    If Me.GridView.UpdateCurrentRow() Then
                        SaveGridTable(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.GridView, Me.aValueBeforeSave) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Builds three lookup editors the same way. Each Tag is a semicolon-separated triple of key,
    ''' formatted label and fallback caption, passed to BindRepositoryLookUpFromFile. The editor is
    ''' then registered with the grid and set as a column's ColumnEdit. The columns must already
    ''' exist, and a missing column throws and silently skips the remaining assignments.
    ''' </summary>
    Private Sub setRepositoryItems()
        Try
            Me.oRepositoryItemLookUpEdit.Tag = "isActive;" & DataAccess.FormatLabelText("sActive", String.Empty, False) & ";Active"
            GridHelper.BindRepositoryLookUpFromFile(Me.oRepositoryItemLookUpEdit, CStr(Me.oRepositoryItemLookUpEdit.Tag), "isVisible", "sActive", String.Empty, False, 14)
            Me.GridControl.RepositoryItems.Add(Me.oRepositoryItemLookUpEdit)
            Me.GridView.Columns("UI").ColumnEdit = Me.oRepositoryItemLookUpEdit
            Me.oRepositoryItemLookUpEdit2.Tag = "class;" & DataAccess.FormatLabelText("sDiv", String.Empty, False) & ";Department/Division"
            GridHelper.BindRepositoryLookUpFromFile(Me.oRepositoryItemLookUpEdit2, CStr(Me.oRepositoryItemLookUpEdit2.Tag), "isVisible", "ref_string", String.Empty, False, 14)
            Me.GridControl.RepositoryItems.Add(Me.oRepositoryItemLookUpEdit2)
            Me.GridView.Columns("ref_string").ColumnEdit = Me.oRepositoryItemLookUpEdit2
            Me.oRepositoryItemLookUpEdit3.Tag = "shelf_form;" & DataAccess.FormatLabelText("sForm", String.Empty, False) & ";Form Code"
            GridHelper.BindRepositoryLookUpFromFile(Me.oRepositoryItemLookUpEdit3, CStr(Me.oRepositoryItemLookUpEdit3.Tag), "isVisible", "Comparator_FontSizeOrImageSize", String.Empty, False, 14)
            Me.GridControl.RepositoryItems.Add(Me.oRepositoryItemLookUpEdit3)
            Me.GridView.Columns("Comparator_FontSizeOrImageSize").ColumnEdit = Me.oRepositoryItemLookUpEdit3
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sizes Me.GridView directly. Because Load turns ColumnAutoWidth on first, these widths are
    ''' scaled to fill the view rather than used as exact pixels.
    ''' </summary>
    Private Sub setXtraGridView1RepositoryItems(ByVal oGridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.GridView.Columns("isVisible").Visible = False
            Me.GridView.Columns("name").Width = 80
            Me.GridView.Columns("display_name").Width = 350
            Me.GridView.Columns("UI").Width = 120
            Me.GridView.Columns("ref_string").Width = 120
            Me.GridView.Columns("date_expire").Width = 70
            Me.GridView.Columns("date_issued").Width = 80
            Me.GridView.Columns("field1").Width = 80
            Me.GridView.Columns("Comparator_FontSizeOrImageSize").Width = 130
            Me.GridView.Columns("status").Width = 70
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The feature id and the "test" argument are passed unchanged to MainMenuHelper. On
            ' failure the splash is closed first so the error box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(90, "test") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Serial number is not match") & CStr(90) & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.bModule_loaded = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 890, 730)
            Me.oSettings_Table = DataAccess2.GetTableSchema(sTableName)
            ' A schema without Fields ends Load before any query runs.
            If oSettings_Table.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Connection failed, please check your internet connection"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Registers each displayed column with the schema layout so that ApplyColumnLayout can
            ' later fill aCol_Names.
            GridHelper.SetColumnLayoutValue("display_name", "display_name", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("name", "name", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("UI", "UI", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("ref_string", "ref_string", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("date_expire", "date_expire", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("date_issued", "date_issued", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("field1", "field1", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("Comparator_FontSizeOrImageSize", "Comparator_FontSizeOrImageSize", Me.oSettings_Table)
            GridHelper.SetColumnLayoutValue("status", "status", Me.oSettings_Table)
            Me.sSelect = "" & Me.sTableName
            Me.sWhere = "status='ใช้งาน'"
            Me.sOrderColumn = "isVisible"
            ' Combines the select, where and order-column parts into the query that refreshtoView
            ' runs.
            Me.sSQL = DataAccess.JoinNonEmpty(Me.sSelect, Me.sWhere, Me.sOrderColumn)
            Me.refreshtoView()
            ' Snapshot taken right after the first load, before any user edits, for the comparison
            ' in FormClosed.
            Me.iRowCount_BeforeSave = Me.GridView.DataRowCount
            GridHelper.ApplyColumnLayout(Me.GridView, Me.oSettings_Table, Me.aCol_Names)
            ' The before-save arrays are sized from aCol_Names, which ApplyColumnLayout has just
            ' filled, so these lines must follow it.
            Me.aTextBeforeSave = DataAccess.CreateBlankStrings(Me.aCol_Names.Count)
            Me.aTypeBeforeSave = DataAccess.CreateBlankStrings(Me.aCol_Names.Count)
            Me.GridView.OptionsView.ColumnAutoWidth = True
            ' The toggle handlers are called directly with Nothing arguments to bring the grid
            ' options in line with the initial checked state of the bar items.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Me.setRepositoryItems()
            Me.setXtraGridView1RepositoryItems(Me.GridView)
            ' Forces the view and its columns to be created now, before any row is focused.
            Me.GridControl.ForceInitialize()

            ' In VB an empty string equals Nothing, so an empty sOrderBy skips focusing, while the
            ' default "-1" is still searched for.
            If Not Me.sOrderBy = Nothing Then
                GridHelper.FocusRowByValue(Me.GridView, Me.sOrderBy, Me.sParent_ColName)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when Load
            ' fails part way.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid from sSQL behind a wait form. The wait form is closed in Finally so it
    ''' never stays open after a failed query. aValueBeforeSave is cleared first because the rows it
    ''' referred to are being replaced.
    ''' </summary>
    Private Sub refreshtoView()

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.aValueBeforeSave.Clear()
            Me.GridControl.DataSource = DataAccess2.FillDataTable(Me.sSQL, "name")

        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Reload button handler that delegates to the parameterless overload.
    ''' </summary>
    Private Sub refreshtoView(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick

        refreshtoView()

    End Sub
    ''' <summary>
    ''' Only an explicit Yes deletes. The helper gets aValueBeforeSave, the same list that
    ''' SaveGridTable and the closing check read.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("You are about to delete the row(s) you have selected. Sure to proceed?"), TranslationModule.Translate("Confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.aValueBeforeSave, Me.sParent_ColName)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Both the print and the print-preview buttons open the preview.
    ''' </summary>
    Private Sub printMe(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' The panel is allowed and kept always visible together, so the user cannot dismiss it while
    ''' the bar item is checked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked = True Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' Toolbar save. The save runs only if the focused row passes validation, and it reloads
    ''' afterwards.
    ''' </summary>
    Private Sub SaveGridTable(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CommitItem.ItemClick
        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow() Then Call SaveGridTable(True)
    End Sub
    ''' <summary>
    ''' CommitItem is disabled while saving so the save cannot start twice, and it is re-enabled in
    ''' Finally even if the save throws. FormClosing passes False because a reload is wasted on a
    ''' closing form.
    ''' </summary>
    Private Sub SaveGridTable(ByVal bRefreshView As Boolean)
        Try
            CommitItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView, Me.sTableName, Me.sSelect, Me.sParent_ColName, Me.oSettings_Table, Me.aCol_Names, Me.aTextBeforeSave, Me.aValueBeforeSave, Nothing, Nothing, False) = True Then
                Me.bIsLoaded = True
                If bRefreshView = True Then refreshtoView()
            End If

        Catch ex As Exception
        Finally
            CommitItem.Enabled = True
        End Try
    End Sub
    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog for a row that fails ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' display_name, name, UI, date_issued and field1 are required. Each check receives e so that
    ''' it can mark the row invalid.
    ''' </summary>
    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim oXtraGridView As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(oXtraGridView, "display_name", e, True)
            GridHelper.ValidateColumnNotEmpty(oXtraGridView, "name", e, True)
            GridHelper.ValidateColumnNotEmpty(oXtraGridView, "UI", e, True)
            GridHelper.ValidateColumnNotEmpty(oXtraGridView, "date_issued", e, True)
            GridHelper.ValidateColumnNotEmpty(oXtraGridView, "field1", e, True)
        Catch
        End Try
    End Sub
    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' The Delete key uses the same confirmation and delete path as the toolbar Delete button.
        If e.KeyCode = Keys.Delete Then
            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("You are about to delete the row(s) you have selected. Sure to proceed?"), TranslationModule.Translate("Confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.aValueBeforeSave, Me.sParent_ColName)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveGridTable(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This menu item adds a new row.
    ''' </summary>
    Private Sub FindMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindMenuItem.Click
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' This menu item selects every row.
    ''' </summary>
    Private Sub AutoFilterMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoFilterMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub NewRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Defaults for a new row. shelf_form gets the caller's sParentValue, which ties the row to the
    ''' parent record, and the remaining columns start at False or 0.
    ''' </summary>
    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("shelf_form"), Me.sParentValue)
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("date_expire"), False)
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("date_issued"), 0)
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("field1"), 0)
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("status"), False)
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F5 adds a row, F6 saves with a reload and F7 deletes.
        If e.KeyCode = Keys.F5 Then
            NewRowItem_ItemClick(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.F6 Then
            SaveGridTable(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.ShownEditor
        Try

            ' An integer column Tag is used as the editor's maximum length. Math.Abs makes a
            ' negative tag work too, so a Tag of -50 gives a MaxLength of 50.
            If TypeOf Me.GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(Me.GridView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(Me.GridView.FocusedColumn.Tag)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Setting focused grid cell value has error: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        ' When isVisible is empty (DBNull or Nothing) a lookup opens with no id. Otherwise its
        ' value is converted with CInt and passed to the lookup grid together with this grid.
        If Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns("isVisible")) Is DBNull.Value OrElse Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns("isVisible")) Is Nothing Then
            FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns("isVisible"))), Me.GridControl, String.Empty, Nothing, False, Nothing, Me.GridView, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The context-menu item reuses the double-click behaviour.
    ''' </summary>
    Private Sub LookUpMenuItem_Click(sender As Object, e As EventArgs) Handles LookUpMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

End Class
