' Provides an editable grid over one database table with the columns id, Concepto, Codigo and
' Palabra. On load it checks a feature permission, reads the table schema, builds the select
' query, fills the grid and applies column layout and editors. Edits stay in the grid until a save
' passes the rows, the schema, the field list and the keys gathered by deletions to
' GridHelper.SaveModifiedGridRows. Deleted keys accumulate in deletedKeys until a reload clears
' them, and a successful save sets dataSaved. When the form closes, that flag tells it to refresh
' the caller's lookup editors, and closing with unsaved work first asks the user whether to save.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridEditorForm2
    ''' <summary>
    ''' Caller's lookup editor. When the form closes after a save, this editor is refreshed, and it
    ''' may be pointed at a newly added row.
    ''' </summary>
    Private lookUpEditor As LookUpEdit
    ''' <summary>
    ''' Name of the single table that is queried, saved to and used in the scalar lookup after
    ''' closing.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144880271)
    ''' <summary>
    ''' Schema read in Load. A Nothing Fields collection aborts loading, and the layout is passed on
    ''' to every save.
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout during Load. Its count sizes originalValues and blankValues, so
    ''' the layout must be applied before those lists are created.
    ''' </summary>
    Private fieldNames As List(Of String) = New List(Of String)
    Private reservedText As String
    Private idColumn As String
    Private tagText As String
    Private extraText As String
    Private defaultValue As String
    Private selectSql As String
    Private querySql As String
    Private whereClause As String
    Private orderColumn As String
    Private originalValues As List(Of String) = New List(Of String)
    Private blankValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed through the delete commands. These are sent with the next save, and
    ''' ReloadData clears them, which discards deletions that were never saved.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private extraKeys As List(Of String) = New List(Of String)
    Private extraValues As List(Of String) = New List(Of String)
    Private repositoryLookUp As RepositoryItemLookUpEdit
    Private wordComboBox As RepositoryItemComboBox = New RepositoryItemComboBox
    ''' <summary>
    ''' Row count straight after the first load. FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success. FormClosed uses it to decide whether the
    ''' caller's lookups need refreshing.
    ''' </summary>
    Private dataSaved As Boolean = False
    ''' <summary>
    ''' Lets Load close the form after a failed permission check without triggering the
    ''' unsaved-changes prompt in FormClosing.
    ''' </summary>
    Private closingWithoutPrompt As Boolean = False
    Private cachedValue As Object

    ''' <summary>
    ''' defaultRowValue names a row to focus after loading, matched in the idField column. The two
    ''' Boolean flags only set toolbar item visibility, while the grid state follows each item's
    ''' Checked value when Load calls the CheckedChanged handlers.
    ''' </summary>
    Public Sub New(Optional ByVal idField As String = "Id",
                   Optional ByVal title As String = "",
                   Optional ByVal tagValue As String = "",
                   Optional ByVal defaultRowValue As String = "-1",
                   Optional ByVal showFindPanel As Boolean = True,
                   Optional ByVal showAutoFilter As Boolean = True,
                   Optional ByVal allowDelete As Boolean = True,
                   Optional ByVal lookUp As LookUpEdit = Nothing,
                   Optional ByVal repositoryItem As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.idColumn = idField
        If title.Length > 0 Then
            Me.Text = title
        End If
        Me.lookUpEditor = lookUp
        Me.repositoryLookUp = repositoryItem
        Me.defaultValue = defaultRowValue
        Me.tagText = tagValue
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
    Private Function GetStoredValue(ByVal section As String, ByVal key As String) As Object
        Return cachedValue
    End Function
    Private Sub SetStoredValue(ByVal section As String, ByVal key As String, ByVal value As Object)
        cachedValue = value
    End Sub
    ''' <summary>
    ''' Form bounds are saved every time the form closes. Caller editors are refreshed only when at
    ''' least one save succeeded.
    ''' </summary>
    Private Sub GridEditorForm2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If dataSaved Then
            If Me.lookUpEditor IsNot Nothing Then
                Call GridHelper.RefreshLookUpValue(Me.lookUpEditor)
                ' Both conditions are evaluated. The caller's editor gets a new value only when
                ' its current value fails validation and the grid holds more rows than it did
                ' after the first load. For example, with 4 rows at load and 5 now, a lookup value
                ' that fails validation is replaced.
                If Not GridHelper.ValidateLookUpEdit(Me.lookUpEditor, String.Empty, False, False) And DataView.DataRowCount > initialRowCount Then
                    ' The replacement value comes from a scalar query assembled from the id column
                    ' name and the table name.
                    Me.lookUpEditor.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & Me.idColumn & CallerVerifier.GetString2(-1144201438) & Me.tableName)
                End If
            End If
            If Me.repositoryLookUp IsNot Nothing Then
                Call GridHelper.InitLookUpRepository(Me.repositoryLookUp)
            End If
        End If

    End Sub
    Private Sub GridEditorForm2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If closingWithoutPrompt Then Return
            ' The prompt appears only when the grid has uncommitted edits or pending deletions.
            ' Answering No lets the form close and drops those changes.
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedKeys) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                MessageBoxButtons.YesNoCancel,
                                MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button2
                                )
                If answer = Windows.Forms.DialogResult.Yes Then
                    Me.DataView.CloseEditor()
                    ' The editor is closed and the row committed first, so an invalid row cancels
                    ' the close rather than being lost. The save runs without a reload because the
                    ' form is closing.
                    If Me.DataView.UpdateCurrentRow() Then Call SaveChanges(False) Else e.Cancel = True
                    ' If anything is still pending after the save attempt, for example because the
                    ' save failed, the close is cancelled.
                    If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.deletedKeys) Then e.Cancel = True
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub LoadWordEditor()
        Try
            ' Loads the items of the Palabra drop-down from a source string, passing 12 to the
            ' helper, before the editor is registered with the grid.
            Call GridHelper.FillComboBoxItems(Me.wordComboBox, CallerVerifier.GetString2(-1144880322), 12)
            Me.DataGrid.RepositoryItems.Add(Me.wordComboBox)
            Me.DataView.Columns("Palabra").ColumnEdit = Me.wordComboBox
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Column names are hard-coded. If any is missing, the exception is swallowed and the remaining
    ''' settings are skipped.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal userView As GridView)
        Try
            Me.DataView.Columns("id").Visible = False
            Me.DataView.Columns("Concepto").Width = 300
            Me.DataView.Columns("Codigo").Width = 90
            Me.DataView.Columns("Palabra").Width = 90
            Me.DataView.Columns("Palabra").ToolTip = "Selecciona palabra que quieres que el pueda presionar en el git"
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The outer Finally runs even after the early Returns, so the form is translated in every
    ''' case.
    ''' </summary>
    Private Sub GridEditorForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Try
                ' Feature 237 gates the whole form. On refusal, the splash is closed before the
                ' error box so the two do not overlap, and the form closes without the save
                ' prompt.
                If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(237) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.closingWithoutPrompt = True
                    Me.Close()
                    Return
                End If
                Call FormLauncher.RestoreFormBounds(Me, 500, 520)
                Me.columnLayout = DataAccess2.GetTableSchema(Me.tableName)
                If Me.columnLayout.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Return
                End If
                ' Column settings are stored into the schema layout before ApplyColumnLayout reads
                ' it further down.
                GridHelper.SetColumnLayoutValue("Concepto", CallerVerifier.GetString2(-1144246832), Me.columnLayout)
                GridHelper.SetColumnLayoutValue("Codigo", CallerVerifier.GetString2(-1144246835), Me.columnLayout)
                GridHelper.SetColumnLayoutValue("Palabra", CallerVerifier.GetString2(-1144895552), Me.columnLayout)
                Me.selectSql = CallerVerifier.GetString2(-1144880378) & Me.tableName
                Me.whereClause = String.Empty
                Me.orderColumn = "id"
                ' The query is built from the select part, an empty where clause and ordering by
                ' id.
                Me.querySql = DataAccess.JoinNonEmpty(Me.selectSql, Me.whereClause, Me.orderColumn)
                Call ReloadData()
                ' Captured after the first load only. Later reloads leave it unchanged.
                Me.initialRowCount = Me.DataView.DataRowCount
                GridHelper.ApplyColumnLayout(Me.DataView, Me.columnLayout, Me.fieldNames)
                Me.originalValues = DataAccess.CreateBlankStrings(Me.fieldNames.Count)
                Me.blankValues = DataAccess.CreateBlankStrings(Me.fieldNames.Count)
                Me.DataView.OptionsView.ColumnAutoWidth = True
                ' Called with Nothing arguments so the grid matches the Checked state of each
                ' toolbar item.
                Call FindPanel_CheckedChanged(Nothing, Nothing)
                Call AutoFilter_CheckedChanged(Nothing, Nothing)
                Call LoadWordEditor()
                Call ConfigureColumns(Me.DataView)
                Me.DataGrid.ForceInitialize()
                ' Focuses the row whose id column equals defaultValue, unless defaultValue equals
                ' the fixed sentinel string.
                If Me.defaultValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.DataView, Me.defaultValue, Me.idColumn)
            Catch ex As Exception
                Call GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        Finally
            Call TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Pending deletions are cleared before the data is fetched again. If the fetch fails, the
    ''' error is swallowed, the old data source stays in place, and the splash is still closed.
    ''' </summary>
    Private Sub ReloadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.deletedKeys.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.querySql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub Reload_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Call ReloadData()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then moves the selected rows' id values into deletedKeys through the
    ''' helper. Nothing is written to the database until a save.
    ''' </summary>
    Private Sub DeleteRows_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Call GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.deletedKeys, Me.idColumn)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both the print item and the export item open the print preview.
    ''' </summary>
    Private Sub PrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, ExportItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub
    Private Sub FindPanel_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
    Private Sub AutoFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' Closes the editor and commits the focused row before saving. If validation rejects the row,
    ''' no save happens.
    ''' </summary>
    Private Sub SaveRow_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow() Then Call SaveChanges(True)
    End Sub
    ''' <summary>
    ''' The toolbar item that triggers a save stays disabled while the save runs and is re-enabled
    ''' in Finally, so a failed save cannot leave it disabled.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            Me.DeleteItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.tableName, Me.selectSql, Me.idColumn, Me.columnLayout, Me.fieldNames, Me.originalValues, Me.deletedKeys, Nothing, Nothing, False) Then
                dataSaved = True
                If reload Then
                    Call ReloadData()
                End If
            End If
        Catch
        Finally
            Me.DeleteItem.Enabled = True
        End Try
    End Sub
    Private Sub DataView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub
    Private Sub DataView_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction stops the grid from showing its own error dialog when ValidateRow rejects a
        ' row. The row stays in edit until it is fixed.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub DataView_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Concepto and Codigo must both be non-empty for a row to be accepted.
            Call GridHelper.ValidateColumnNotEmpty(gv, "Concepto", e, True)
            Call GridHelper.ValidateColumnNotEmpty(gv, "Codigo", e, True)
        Catch
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key goes through the same confirmation and key collection as the delete
        ' command.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Call GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.deletedKeys, Me.idColumn)
            End If
        End If
    End Sub
    Private Sub SaveRowMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextRefreshMenu.Click
        Call SaveRow_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteRowsMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextExportMenu.Click
        Call DeleteRows_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextAddRowMenu.Click
        Me.DataView.AddNewRow()
    End Sub
    Private Sub SelectAllMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSelectAllMenu.Click
        Me.DataView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextClearMenu.Click
        Me.DataView.ClearSelection()
    End Sub
    Private Sub AddRow_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub
    Private Sub DataView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try
            ' Only columns whose Tag holds an Integer get a length limit. Other columns and
            ' non-text editors keep their defaults.
            If Not TypeOf Me.DataView.FocusedColumn.Tag Is Integer Then Return
            If Not TypeOf Me.DataView.ActiveEditor Is TextEdit Then Return
            Dim box As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(Me.DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
            ' The Tag value is passed to a Math method looked up by name at run time, and the
            ' integer result becomes the active editor's maximum length.
            box.MaxLength = CInt(Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {Me.DataView.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
            Return
        End Try
    End Sub
    Private Sub OpenLink_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles HelpItem.ItemClick
        Process.Start(CallerVerifier.GetString2(-1144895648))
    End Sub
    Private Sub ApplyWords_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Try
            ' Converts each row's Concepto to Decimal and writes the matching word into Palabra. A
            ' non-numeric Concepto throws and stops the loop, and rows already processed keep
            ' their new value.
            For rw As Integer = 0 To DataView.DataRowCount - 1
                DataView.SetRowCellValue(rw, "Palabra", GetWordForValue(CDec(DataView.GetRowCellValue(rw, "Concepto"))))
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString(), 10000)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' The threshold is exclusive. 5 or 3.5 returns the first string, while 3 or 0 returns the
    ''' second.
    ''' </summary>
    Private Function GetWordForValue(ByVal value As Decimal) As String
        Try
            If value > 3 Then
                Return CallerVerifier.GetString2(-1144186508)
            Else
                Return CallerVerifier.GetString2(-1144122051)
            End If
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Sub ApplyWordsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextHelpMenu.Click
        Call ApplyWords_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts: F5 adds a row, F6 commits and saves with a reload, and F7 asks to delete
    ''' the selected rows.
    ''' </summary>
    Private Sub GridEditorForm2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call AddRow_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Call SaveRow_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Call DeleteRows_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
