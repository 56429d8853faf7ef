' Shows a database table in an editable grid that serves as a lookup editor: it loads rows, lets
' the user add, edit and delete them, and saves the changes through GridHelper. FormLoad checks
' feature access, reads the table schema, builds the select text and fills the grid, then records
' the starting row count. Edits must pass ValidateRow before DataSaving runs. Deletions collect in
' a list that both saving and the closing prompt check. After a successful save, closing the form
' refreshes the calling LookUpEdit or repository item, and can move the editor to the highest key
' value.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordGridForm37

    Dim _objLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Used as the table name: it goes to GetTableSchema and the save routine, is appended to a
    ''' prefix to form _sqlTable, and is the table in the MAX query run on close.
    ''' </summary>
    Dim _connectionStringName As String = CallerVerifier.GetString2(-1144399821)
    Dim _dboewc As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled through ApplyColumnLayout during load; its count then sizes _listRowMaxLength and
    ''' _listRowIgnore, and all three go to the save routine together.
    ''' </summary>
    Dim _gridCellRow_ReadOnly As List(Of String) = New List(Of String)

    Dim _menuAktif As String
    Dim _lookUpReturn As String
    Dim _lookUpFilter As String
    Dim _sqlPrimary As String
    Dim _lookUpLayout As String

    Dim _sqlTable As String
    Dim _sqlSelect As String
    Dim _sqlWhere As String
    Dim _sqlSort As String

    Dim _listRowMaxLength As List(Of String) = New List(Of String)
    Dim _listRowIgnore As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key values of rows deleted in the grid but not yet saved; a successful reload clears it, and
    ''' the closing prompt checks it alongside unsaved edits.
    ''' </summary>
    Dim _listRowDelete As List(Of String) = New List(Of String)
    Dim _listRowLov As List(Of String) = New List(Of String)
    Dim _listRowEdit As List(Of String) = New List(Of String)

    Dim CustomRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load; on close, a larger count shows that rows were added in
    ''' this session.
    ''' </summary>
    Dim ResultrowHandle As Integer = 0
    ''' <summary>
    ''' Set only after a save succeeds; FormClosed refreshes the caller's editor or repository item
    ''' only when it is true.
    ''' </summary>
    Dim LookUpFormIsClose As Boolean = False
    Dim RepositoryItemLookUpEditMF1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim RepositoryItemLookUpEditMF1ComboData As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Set when feature access is refused, so FormClosing lets the form close without the
    ''' unsaved-changes prompt.
    ''' </summary>
    Dim ErrorrowHandle As Boolean = False


    ''' <summary>
    ''' lookUpReturn names the key column used to focus rows, record deletions and run the MAX query
    ''' on close. lookUpLayout is the key value to focus after loading, where "Empty" skips
    ''' focusing. vIsColId and vIsColImg decide whether the find panel and auto filter row toggles
    ''' are shown at all.
    ''' </summary>
    Public Sub New(Optional ByVal lookUpReturn As String = "Id", Optional lookUpCaption As String = "", Optional lookUpFilter As String = "", Optional lookUpLayout As String = "-1", Optional vIsColId As Boolean = True, Optional vIsColImg As Boolean = True, Optional vIsColItemUpdate As Boolean = True, Optional objLookupEdit As LookUpEdit = Nothing, Optional CustomRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        _lookUpReturn = lookUpReturn
        ' An empty caption keeps the designer's title.
        If lookUpCaption.Length > 0 Then Me.Text = lookUpCaption
        _objLookUpEdit = objLookupEdit
        CustomRepository = CustomRepositoryItem
        _lookUpLayout = lookUpLayout
        _lookUpFilter = lookUpFilter
        If vIsColId Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If vIsColImg Then
            AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub LookUpForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If LookUpFormIsClose Then
            If _objLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_objLookUpEdit)
                ' Example: loaded with 5 rows, the user adds 1 and saves, so DataRowCount is 6,
                ' which is more than 5; if the editor's current value then fails validation, it is
                ' set to the largest key in the table.
                If Not GridHelper.ValidateLookUpEdit(_objLookUpEdit, String.Empty, False, False) And DataGridView.DataRowCount > ResultrowHandle Then
                    _objLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & _lookUpReturn & ") FROM " & _connectionStringName)
                End If
            End If

            If CustomRepository IsNot Nothing Then
                GridHelper.InitLookUpRepository(CustomRepository)
            End If
        End If
    End Sub

    Private Sub LookUpForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Access was refused during load, so there are no edits to protect.
            If ErrorrowHandle Then Exit Sub
            'Cek Entry Terakhir yg sudah diisi..
            Dim dialogResult As DialogResult
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, _listRowDelete) Then
                ' Yes saves first, No closes and drops the edits, Cancel keeps the form open; the
                ' default button is No.
                dialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dialogResult = Windows.Forms.DialogResult.Yes Then
                    DataGridView.CloseEditor()
                    ' DataSaving runs only if the current row commits; ValidateRow can refuse it,
                    ' and then nothing is saved and the form stays open.
                    If DataGridView.UpdateCurrentRow Then
                        DataSaving(False)
                        ' If saving failed or left changes behind, the close stays cancelled so
                        ' the edits are not lost.
                        If GridHelper.HasPendingChangesOrDeletions(DataGridView, _listRowDelete) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf dialogResult = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub RepositoryItemLookUpEditMF1Datasource()
        Try
            ' The query text is kept in Tag and then passed as the lookup source, so the column
            ' shows the Name field for each stored Id.
            RepositoryItemLookUpEditMF1.Tag = "SELECT CrId AS Id, " & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144399845), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254220)
            'tag repositori
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEditMF1, CStr(RepositoryItemLookUpEditMF1.Tag), "Id", "Name", CallerVerifier.GetString2(-1144246835), False, 14)
            ' The item is registered with the grid before it becomes the column's editor.
            DataGrid.RepositoryItems.Add(RepositoryItemLookUpEditMF1)
            DataGridView.Columns(CallerVerifier.GetString2(-1144399410)).ColumnEdit = RepositoryItemLookUpEditMF1
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Repo LookUpEdit: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RowGrid(ByVal GridView As GridView)
        Try
            ' If a named column is missing, the exception ends the method silently and the widths
            ' after it are not set.
            DataGridView.Columns("Id").Visible = False
            DataGridView.Columns(CallerVerifier.GetString2(-1144853197)).Width = 350
            DataGridView.Columns(CallerVerifier.GetString2(-1144399410)).Width = 180

        Catch
        End Try
    End Sub

    Private Sub FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Try
                If Not MainMenuHelper.IsFeatureAllowed(80, CallerVerifier.GetString2(-1144247508)) Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 80 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    ErrorrowHandle = True
                    Close()
                End If


                ' Uses the saved bounds, or 700 by 600 when none are stored.
                FormLauncher.RestoreFormBounds(Me, 700, 600)

                _dboewc = DataAccess2.GetTableSchema(_connectionStringName)

                ' Without a schema there is no column list to lay out or save against, so loading
                ' stops here.
                If _dboewc.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Close()
                    Exit Sub
                End If

                GridHelper.SetColumnLayoutValue("Id", CallerVerifier.GetString2(-1144246835), _dboewc)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144853197), CallerVerifier.GetString2(-1144853244), _dboewc)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144399410), CallerVerifier.GetString2(-1144852749), _dboewc)

                _sqlTable = CallerVerifier.GetString2(-1144852770) & _connectionStringName
                _sqlWhere = String.Empty
                _sqlSort = String.Empty
                ' Where and sort are empty here, so only the table part goes into the join.
                _sqlSelect = DataAccess.JoinNonEmpty(_sqlTable, _sqlWhere, _sqlSort)

                LoadGrid()

                ' Baseline that FormClosed compares against to detect added rows.
                ResultrowHandle = DataGridView.DataRowCount

                GridHelper.ApplyColumnLayout(DataGridView, _dboewc, _gridCellRow_ReadOnly)

                _listRowMaxLength = DataAccess.CreateBlankStrings(_gridCellRow_ReadOnly.Count)
                _listRowIgnore = DataAccess.CreateBlankStrings(_gridCellRow_ReadOnly.Count)

                DataGridView.OptionsView.ColumnAutoWidth = True

                ' Calling the toggle handlers directly makes the grid match the items' checked
                ' state at start.
                FindPanelItem_CheckedChanged(Nothing, Nothing)
                AutoFilterRowItem_CheckedChanged(Nothing, Nothing)

                RepositoryItemLookUpEditMF1Datasource()
                RowGrid(DataGridView)
                ' The view is built before FocusRowByValue searches for the row whose key column
                ' matches _lookUpLayout, a step skipped when that value is "Empty".
                DataGrid.ForceInitialize()


                '*** Load With Filter
                If _lookUpLayout <> "Empty" Then GridHelper.FocusRowByValue(DataGridView, _lookUpLayout, _lookUpReturn)

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Translation runs even when loading failed or the form is closing.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            ' The wait form is closed in Finally on every path, including the early exit on a
            ' failed fill.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(_sqlSelect, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            DataGrid.DataSource = table
            ' The new rows come straight from the database, so earlier pending deletions no longer
            ' apply.
            _listRowDelete.Clear()

        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub iItemUpdate_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ' Replacing the data source drops unsaved edits and pending deletions without asking.
        LoadGrid()
    End Sub

    Private Sub iDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try

            ' The same confirmation is shown for the Delete key on the grid; only Yes records the
            ' selected rows for deletion.
            Dim dialogResult As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dialogResult = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, _listRowDelete, _lookUpReturn)
            End If
        Catch

        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' Both the print and print preview items open the preview.
        DataGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' When checked, the find panel is allowed and kept visible together, so it stays open as long
    ''' as the item is checked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataGridView.CloseEditor()
        ' UpdateCurrentRow returns False when ValidateRow refuses the row, and then nothing is
        ' saved.
        If DataGridView.UpdateCurrentRow Then DataSaving(True)
    End Sub

    ''' <summary>
    ''' autoNew is True from the Save button, which reloads the grid after saving, and False from
    ''' the closing prompt, where the form is about to close.
    ''' </summary>
    Private Sub DataSaving(ByVal autoNew As Boolean)
        Try
            ' Disabled while saving so the save cannot start again; Finally re-enables it whatever
            ' the outcome.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataGridView, _connectionStringName, _sqlTable, _lookUpReturn, _dboewc, _gridCellRow_ReadOnly, _listRowMaxLength, _listRowDelete, Nothing, Nothing, False) Then
                ' Marks that the caller's editor must be refreshed when the form closes.
                LookUpFormIsClose = True
                If autoNew Then LoadGrid()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        ' Suppresses the grid's own error dialog for rejected rows; the ValidateRow result still
        ' decides whether the row is accepted.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub ValidateRowGrid(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' A row with this column empty is refused, so UpdateCurrentRow returns False for it.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144853197), e, True)
        Catch

        End Try
    End Sub

    Private Sub GridView11sWhereList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' Handles the Delete key on the grid control with the same confirmation and deletion as
        ' the toolbar item.
        If e.KeyCode = Keys.Delete Then
            Dim dialogResult As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dialogResult = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, _listRowDelete, _lookUpReturn)
            End If
        End If
    End Sub

#Region "MenuStrip"
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' The context menu items reuse the toolbar handlers and pass Nothing, since those handlers
        ' do not read their arguments.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItemHapus2_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        iDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItemAddNew_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        ' The new row is checked by ValidateRow like any other row when it is committed.
        DataGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataGridView.ClearSelection()
    End Sub

#End Region

    Private Sub GridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F6 saves and F7 deletes, by calling the same handlers as the toolbar items.
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            iDelete_ItemClick(Nothing, Nothing)
        End If

    End Sub
End Class
