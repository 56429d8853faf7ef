' Loads one database table into a DevExpress grid, lets the user add, edit and delete rows there,
' and writes the changes back through GridHelper. Load reads the table schema, builds the select
' query, fills the grid through getsGridData and records the starting row count. Edits stay in the
' grid and deleted keys gather in deletedKeys until SaveChanges passes them, with the column
' lists, to GridHelper.SaveModifiedGridRows. On closing the user is asked to save pending work,
' and after a successful save the closed handler refreshes the caller's lookup editor or
' repository item.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridEditorForm6

    ''' <summary>
    ''' Lookup editor supplied by the caller; after a successful save it is refreshed and may be
    ''' given a new value.
    ''' </summary>
    Private targetLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table used for the schema lookup, the select query, the save call and the scalar query run
    ''' after saving.
    ''' </summary>
    Private tableName As String = "do7aj9ekdjl2j3k2l2m"
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema; when its Fields is Nothing, loading stops, otherwise
    ''' it feeds the layout and save helpers.
    ''' </summary>
    Private columnLists As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout in Load; its count sizes columnValues and
    ''' originalValues.
    ''' </summary>
    Private columnNames As New List(Of String)
    Private spareTextOne As String
    ''' <summary>
    ''' Key column name, "Id" by default, used for deleting, for focusing a row and in the post-save
    ''' scalar query.
    ''' </summary>
    Private keyFieldName As String
    Private parameterText As String
    Private spareTextTwo As String
    ''' <summary>
    ''' "-1" means no row is focused after loading.
    ''' </summary>
    Private focusKeyValue As String
    ''' <summary>
    ''' Also passed to the save helper; fullQuery is built from it, whereClause and orderColumn, and
    ''' every reload runs fullQuery.
    ''' </summary>
    Private baseQuery As String
    Private fullQuery As String
    Private whereClause As String
    Private orderColumn As String

    ''' <summary>
    ''' One blank string per column, passed to SaveModifiedGridRows.
    ''' </summary>
    Private columnValues As New List(Of String)
    Private originalValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed by the delete handlers, waiting for the next save; getsGridData clears
    ''' it, so a reload drops deletions that were not saved.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private extraListOne As New List(Of String)
    Private extraListTwo As New List(Of String)

    Private targetRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load; a larger count at close, together with an invalid
    ''' lookup value, makes FormClosed assign a fresh key to the lookup.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Becomes True only when SaveModifiedGridRows returns True, and gates all the refresh work in
    ''' FormClosed.
    ''' </summary>
    Private dataSaved As Boolean = False
    ''' <summary>
    ''' Set when the feature check in Load fails, so FormClosing closes without the save prompt.
    ''' </summary>
    Private skipClosePrompt As Boolean = False

    ''' <summary>
    ''' One editor shared by the two numeric columns.
    ''' </summary>
    Private numberEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Public Sub New(Optional keyField As String = "Id",
                   Optional caption As String = "",
                   Optional parameter As String = "",
                   Optional focusKey As String = "-1",
                   Optional showFinder As Boolean = True,
                   Optional showFilterRow As Boolean = True,
                   Optional editable As Boolean = True,
                   Optional targetLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional targetRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        keyFieldName = keyField
        ' An empty caption keeps the form's own title.
        If (caption.Length > 0) Then
            Me.Text = caption
        End If
        targetLookUpEdit = targetLookUp
        targetRepositoryItem = targetRepositoryLookUp
        focusKeyValue = focusKey
        parameterText = parameter

        ' Only the toolbar toggle's visibility is set here; Load later applies the toggle's
        ' Checked state to the grid.
        If (showFinder) Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If (showFilterRow) Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Example of the lookup branch: the grid loaded 10 rows, the user adds one and saves on close
    ''' without reloading, so DataRowCount is 11 &gt; 10; if the refreshed lookup value then fails
    ''' validation, it receives the scalar result of a query built from keyFieldName and tableName.
    ''' </summary>
    Private Sub KodePos_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If (dataSaved = True) Then

            If (targetLookUpEdit IsNot Nothing) Then
                GridHelper.RefreshLookUpValue(targetLookUpEdit)
                If (Not GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) And Me.DataView.DataRowCount > initialRowCount) Then
                    targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("CenirCLFyHxE" & keyFieldName & "CenirCLFyHxGxHxF" & tableName)
                End If
            End If

            If (targetRepositoryItem IsNot Nothing) Then
                ' Re-initialised so grid cells using this repository item see the saved rows.
                GridHelper.InitLookUpRepository(targetRepositoryItem)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Asks Yes/No/Cancel with No as the default button: Yes saves without reloading, No closes and
    ''' discards, Cancel keeps the form open.
    ''' </summary>
    Private Sub KodePos_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If (skipClosePrompt = True) Then
                Return
            End If

            If (GridHelper.HasPendingChangesOrDeletions(Me.DataView, deletedKeys)) Then
                Dim ab As Integer = XtraMessageBox.Show(TranslationModule.Translate("Data telah diubah, apakah mau simpan sekarang?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If (ab = System.Windows.Forms.DialogResult.Yes) Then
                    ' Posts the value in the open cell editor so it is part of the pending
                    ' changes.
                    Me.DataView.CloseEditor()
                    ' UpdateCurrentRow fails when DataView_ValidateRow rejects the row, and the
                    ' close is cancelled so the user can correct it.
                    If (Me.DataView.UpdateCurrentRow) Then
                        SaveChanges(False)
                        ' Checked again after saving: if anything is still pending, the save did
                        ' not go through and the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf (ab = System.Windows.Forms.DialogResult.Cancel) Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub InitializeEditing()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the ordering column, sets widths and puts the shared numeric editor on two columns;
    ''' the named columns must already exist, so Load calls this only after the data is bound and
    ''' the layout applied.
    ''' </summary>
    Private Sub SetupGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.DataView.Columns("2p5kMlOrPmMz5F5Mj").Visible = False
            Me.DataView.Columns("kO3wMtP5k093L2zM").Width = 60
            Me.DataView.Columns("kO7xM9yM4yL2zM").Width = 450
            Me.DataView.Columns("kO6wK%40k4o1n1L2zM").Width = 100
            Me.DataView.Columns("kO3tL6vL").Width = 100

            numberEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            ' Registering the editor in the grid's repository lets both columns use the same
            ' instance.
            Me.DataGrid.RepositoryItems.Add(numberEdit)
            Me.DataView.Columns("kO6wK%40k4o1n1L2zM").ColumnEdit = numberEdit
            Me.DataView.Columns("kO3tL6vL").ColumnEdit = numberEdit
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: feature check, bounds with an 800 x 620 default, schema, per-column layout
    ''' values, query, data, starting row count, layout, list sizing, toggles, column setup, then
    ''' focus. Translation in Finally runs even when loading fails.
    ''' </summary>
    Private Sub KodePos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' When the check fails, the splash closes, a message is shown and the form closes
            ' without the save prompt.
            If (MainMenuHelper.IsFeatureAllowed(237, "KodePos") = False) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Sambungan internet tidak tersedia (") & CStr(237) & "4pOrKd9OrAjuKd9iRiE9KtRp=3" & AppHelper.AppInfo, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 800, 620)

            columnLists = DataAccess2.GetTableSchema(tableName)
            If (columnLists.Fields Is Nothing) Then
                XtraMessageBox.Show(TranslationModule.Translate("Tampilan Form tidak terdaftar, harap hubungi administrator."), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' These values go into columnLists before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue("kO3wMtP5k093L2zM", "75Eh3Fm p%40F uN11oj6pS", columnLists)
            GridHelper.SetColumnLayoutValue("kO7xM9yM4yL2zM", "KnE2hY3Fm p%40F Lx10vCmS", columnLists)
            GridHelper.SetColumnLayoutValue("kO6wK%40k4o1n1L2zM", "KnE2hY2FoK %5C1DkAoK LyMz5F5MjS", columnLists)
            GridHelper.SetColumnLayoutValue("kO3tL6vL", "rDaFrDaG DaH%5CGs 73pyS", columnLists)

            baseQuery = "CnW1W8Q6uv6eF1n0q%3B4%3A" & tableName
            whereClause = String.Empty
            orderColumn = "2p5kMlOrPmMz5F5Mj"
            fullQuery = DataAccess.JoinNonEmpty(baseQuery, whereClause, orderColumn)

            getsGridData()

            ' Taken before any edit, as the baseline FormClosed compares against.
            initialRowCount = Me.DataView.DataRowCount

            GridHelper.ApplyColumnLayout(Me.DataView, columnLists, columnNames)

            ' Both lists take their length from columnNames, so they must follow
            ' ApplyColumnLayout.
            columnValues = DataAccess.CreateBlankStrings(columnNames.Count)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' The handlers ignore their arguments, so calling them with Nothing applies the
            ' toggles' current state to the grid once.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            InitializeEditing()
            SetupGridColumns(Me.DataView)

            Me.DataGrid.ForceInitialize()

            If (focusKeyValue <> "-1") Then
                GridHelper.FocusRowByValue(Me.DataView, focusKeyValue, keyFieldName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a fresh table from fullQuery behind a wait form that
    ''' Finally always closes; grid edits not yet saved are dropped together with the pending
    ''' deletions.
    ''' </summary>
    Private Sub getsGridData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(fullQuery, "CenirCLFyHxGxHxF")
        Catch bj As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads at once with no prompt, so unsaved changes are lost.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        getsGridData()
    End Sub

    ''' <summary>
    ''' Confirms and then deletes the selected rows; any answer other than Yes stops here.
    ''' </summary>
    Private Sub CloseItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Try

            Dim ab As Integer
            ab = XtraMessageBox.Show(TranslationModule.Translate("Data akan dihapus, Lanjut hapus sekarang untuk data yang dipilih?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (ab <> DialogResult.Yes) Then
                Return
            End If

            ' Deletions reach the database only on the next save, through deletedKeys.
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyFieldName)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both the preview and the print button open the print preview.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Turns the find panel on and keeps it shown while the toggle is checked, and removes it
    ''' otherwise.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If (Me.FindPanelItem.Checked) Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Posts the open editor and saves with a reload only when the current row passes validation.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        Me.DataView.CloseEditor()

        If (Me.DataView.UpdateCurrentRow) Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' The Save button is disabled for the duration and re-enabled in Finally even on failure;
    ''' reload is True from the Save button and False from the closing prompt.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            Me.SaveItem.Enabled = False

            ' Receives all form state needed to write inserts, updates and deletions; only a True
            ' result marks the data as saved.
            If (GridHelper.SaveModifiedGridRows(Me, DataView, tableName, baseQuery, keyFieldName, columnLists, columnNames, columnValues, deletedKeys, Nothing, Nothing, False) = True) Then
                dataSaved = True

                If (reload) Then
                    getsGridData()
                End If

            End If
        Catch ex As Exception
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's own error dialog for a rejected row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' All four visible data columns must be non-empty; the helper gets e so it can reject the row,
    ''' which makes UpdateCurrentRow fail in the save and close paths.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, "kO3wMtP5k093L2zM", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "kO7xM9yM4yL2zM", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "kO6wK%40k4o1n1L2zM", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "kO3tL6vL", e, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key follows the same confirm-then-delete path as the toolbar delete item.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            Dim ab As Integer
            ab = XtraMessageBox.Show(TranslationModule.Translate("Data akan dihapus, Lanjut hapus sekarang untuk data yang dipilih?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (ab <> DialogResult.Yes) Then
                Return
            End If

            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyFieldName)
        End If
    End Sub

    ''' <summary>
    ''' The context menu reuses the toolbar handlers, so the behaviour stays the same.
    ''' </summary>
    Private Sub ContextSaveMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextSaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextDeleteMenuItem.Click
        CloseItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextAddMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextSelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub ContextClearMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContextClearMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' When the focused column's Tag holds an Integer, its absolute value limits the text length,
    ''' e.g. a Tag of -30 allows 30 characters; any error is shown as a timed alert.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As System.Object, e As System.EventArgs) Handles DataView.ShownEditor
        Try
            If (TypeOf Me.DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit) Then
                DirectCast(Me.DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = Math.Abs(Me.DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("a60%5Dc62%5Ec1a%5Dn%5C%5E8ej4yk2il2jl2" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes the selected rows, through the toolbar handlers.
    ''' </summary>
    Private Sub KodePos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F5) Then
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If (e.KeyCode = Keys.F6) Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If (e.KeyCode = Keys.F7) Then
            CloseItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
