' Shows one database table in an editable grid where the user adds, edits, deletes and saves rows,
' and refreshes the calling lookup when the form closes. Load reads the table schema into
' columnLists, builds the query and fills the grid through LoadData. ApplyColumnLayout then fills
' columnNames, whose count sizes the value buffers. Keys of deleted rows collect in deletedKeys
' until SaveChanges passes them, with the edited rows, to GridHelper.SaveModifiedGridRows; any
' reload that gets a table clears them. On closing, the form checks for unsaved edits or deletions
' and offers to save them, drop them, or stay open.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordGridForm43

    ''' <summary>
    ''' Lookup editor that opened this form. FormClosed refreshes it so it shows what was saved
    ''' here; Nothing skips the refresh.
    ''' </summary>
    Private lookUpToRefresh As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Table whose schema is read in Load, which is also queried and saved to.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144427922)

    ''' <summary>
    ''' Filled in Load. If its Fields is Nothing, the schema could not be read and the form closes
    ''' at once.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing

    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load. Its count sizes updateValues and insertValues, so it
    ''' must be filled before they are created.
    ''' </summary>
    Private columnNames As New List(Of String)

    ''' <summary>
    ''' Key column used to focus the initial row, to record deleted keys and to match rows when
    ''' saving.
    ''' </summary>
    Private keyFieldName As String

    ''' <summary>
    ''' Key of the row to focus after loading. Load skips focusing when it equals a fixed string
    ''' from CallerVerifier.
    ''' </summary>
    Private focusValue As String
    ''' <summary>
    ''' Base select text, kept apart from query because the save helper needs it without the
    ''' ordering.
    ''' </summary>
    Private selectCommand As String
    Private query As String
    Private whereClause As String
    Private orderByClause As String
    ''' <summary>
    ''' Buffer with one blank entry per column, created in Load and passed to the save helper.
    ''' </summary>
    Private updateValues As New List(Of String)
    Private insertValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet saved. They count as pending changes on
    ''' closing and are cleared only when LoadData binds a new table.
    ''' </summary>
    Private deletedKeys As New List(Of String)

    ''' <summary>
    ''' By default the key column is Kod and the focus value is -1. An empty caption keeps the
    ''' designer's title.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = "Kod",
                   Optional ByVal caption As String = "",
                   Optional ByVal initialValue As String = "-1",
                   Optional ByVal showFindPanel As Boolean = True,
                   Optional ByVal showAutoFilter As Boolean = True,
                   Optional ByVal reservedFlag As Boolean = True,
                   Optional ByVal callingLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)

        Me.InitializeComponent()
        Me.keyFieldName = keyField
        If caption.Length > 0 Then Me.Text = caption
        Me.lookUpToRefresh = callingLookUp
        Me.focusValue = initialValue
        ' These settings only show or hide the toolbar buttons. Whether the find panel and
        ' auto-filter row are on follows each button's Checked state, which Load applies.
        If showFindPanel Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs only after FormClosing has allowed the close. It stores the window bounds, then
    ''' refreshes the calling lookup so it reflects saved rows.
    ''' </summary>
    Private Sub RecordGridForm43_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If Me.lookUpToRefresh IsNot Nothing Then GridHelper.RefreshLookUpValue(Me.lookUpToRefresh)
    End Sub

    ''' <summary>
    ''' No is the default button. Yes saves without reloading. No closes and drops unsaved edits.
    ''' Cancel keeps the form open. Any exception is swallowed, so the close then goes ahead.
    ''' </summary>
    Private Sub RecordGridForm43_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedKeys) Then
                Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = vbYes Then
                    ' Commits the open cell editor and the current row first, so the save sees the
                    ' latest edit. A row that fails validation cancels the close.
                    Me.DataView.CloseEditor()
                    If Me.DataView.UpdateCurrentRow Then
                        Call SaveChanges(False)
                        ' SaveChanges catches its own errors, so remaining pending changes are the
                        ' only sign that the save did not finish; the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = vbCancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets fixed widths on three columns. With ColumnAutoWidth on, these act as proportions. If
    ''' the first column is missing, the exception skips the widths after it.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal view As GridView)
        Try
            Me.DataView.Columns(CallerVerifier.GetString2(-1144427983)).Width = 50
            Me.DataView.Columns(CallerVerifier.GetString2(-1143201455)).Width = 90
            Me.DataView.Columns(CallerVerifier.GetString2(-1144013860)).Width = 90
        Catch
        End Try
    End Sub

    Private Sub RecordGridForm43_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 500, 400)
            Me.columnLists = DataAccess2.GetTableSchema(Me.tableName)

            ' Shows an error, closes the form and skips the rest of loading; Finally still
            ' translates the form.
            If Me.columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            ' Stores a layout value for each of three columns in columnLists; ApplyColumnLayout
            ' applies them to the grid below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143201455), CallerVerifier.GetString2(-1143199720), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1144246835), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144013860), CallerVerifier.GetString2(-1143151039), Me.columnLists)

            Me.selectCommand = CallerVerifier.GetString2(-1143163900) & Me.tableName
            Me.whereClause = String.Empty
            ' Rows are ordered by the same column that is sized first and validated first.
            Me.orderByClause = CallerVerifier.GetString2(-1144427983)
            ' The query is built once here; Refresh and the reload after saving reuse it.
            Me.query = DataAccess.JoinNonEmpty(Me.selectCommand, Me.whereClause, Me.orderByClause)

            Me.LoadData()

            ' Runs after the table is bound and fills columnNames, which sizes the two buffers
            ' below.
            GridHelper.ApplyColumnLayout(Me.DataView, Me.columnLists, Me.columnNames)
            Me.updateValues = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.insertValues = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.DataView.OptionsView.ColumnAutoWidth = True
            ' Called directly to apply each button's initial Checked state, because CheckedChanged
            ' fires only when the state changes.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Call SetColumnWidths(Me.DataView)

            ' Makes the grid build its rows so FocusRowByValue can find the target row.
            Me.DataGrid.ForceInitialize()

            If Me.focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.DataView, Me.focusValue, Me.keyFieldName)

        Catch ex As Exception
            ' Load errors appear as an alert for 10000 ms (10 seconds), and the form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid from query while a wait form is shown. Exceptions are swallowed, and Finally
    ''' closes the wait form on every path, including Exit Sub.
    ''' </summary>
    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(Me.query, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            Me.DataGrid.DataSource = table
            ' Deletions recorded against the old rows do not apply to the fresh table, so they are
            ' dropped.
            Me.deletedKeys.Clear()
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Call LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes deletes. The selected rows leave the grid and their keys are added to deletedKeys
    ''' for the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.deletedKeys, Me.keyFieldName)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The print and print preview buttons both open the preview.
    ''' </summary>
    Private Sub PrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Setting AlwaysVisible together with AllowFindPanel keeps the panel shown while the
        ' button is checked.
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor posts the cell being edited, and UpdateCurrentRow validates the focused row.
        ' A row failing ValidateRow stops the save.
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow Then Call SaveChanges(True)
    End Sub

    ''' <summary>
    ''' Save is disabled during the call so it cannot run twice, and Finally enables it again.
    ''' FormClosing passes False because the form is about to close.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            Me.SaveItem.Enabled = False
            ' Reloads only when the helper reports success; the reload also clears deletedKeys.
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.tableName, Me.selectCommand, Me.keyFieldName, Me.columnLists, Me.columnNames, Me.updateValues, Me.deletedKeys, Nothing, Nothing, True) Then
                If reload = True Then Call LoadData()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's default error dialog for an invalid row, so the user stays on the
        ' row to correct it.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The same three columns sized in SetColumnWidths must all be non-empty; the helper
            ' receives e to report the result.
            Call GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144427983), e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1143201455), e, True)
            Call GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144013860), e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key asks the same question as the Delete button and deletes the selected rows
        ' the same way.
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.deletedKeys, Me.keyFieldName)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Me.SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshMenuItem.Click
        Me.DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Each new row starts with True in the third required column, so that column is already filled
    ''' when the row is validated.
    ''' </summary>
    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144013860)), True)
        Catch
        End Try
    End Sub

    Private Sub DataView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try
            ' A column whose Tag holds an Integer limits its text editor to the absolute value of
            ' that number. For example, a Tag of -30 allows 30 characters.
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer Then
                If TypeOf Me.DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim editorProperties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = DirectCast(Me.DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    editorProperties.MaxLength = Math.Abs(Me.DataView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub RecordGridForm43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the matching toolbar handler.
        If e.KeyCode = Keys.F5 Then
            Call AddRowItem_ItemClick(Nothing, CType(Nothing, DevExpress.XtraBars.ItemClickEventArgs))
        End If
        If e.KeyCode = Keys.F6 Then
            Call SaveItem_ItemClick(Nothing, CType(Nothing, DevExpress.XtraBars.ItemClickEventArgs))
        End If
        If e.KeyCode = Keys.F7 Then
            Call DeleteItem_ItemClick(Nothing, CType(Nothing, DevExpress.XtraBars.ItemClickEventArgs))
        End If
    End Sub

    Private Sub OpenWindowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenWindowItem.ItemClick
        Try
            ' Brings an existing owned window forward when ActivateOwnedForm finds one. Otherwise
            ' it builds a two-line SQL text joined by DatabaseHelper.LineSeparator and opens it in
            ' a 1024 x 728 grid form.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim sqlText As String = CallerVerifier.GetString2(-1143163395) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143163502)

                Dim gridForm As New DataGridForm27(sqlText,
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1143163551)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True,
                                        Nothing, Nothing, Nothing, Nothing, String.Empty)
                ' Making this form the owner closes the new window together with this one.
                Me.AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch
        End Try
    End Sub
End Class
