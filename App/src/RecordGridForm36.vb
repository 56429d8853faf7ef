' Shows one database table in an editable DevExpress grid. Load checks a feature permission, reads
' the table schema and builds a select query, and LoadGridData then fills the grid behind a wait
' form. Rows can be added from the toolbar, the context menu or F5. They can be deleted after a
' confirmation through the Delete key, the toolbar, the menu or F7, and their keys are gathered in
' deletedKeys. Save or F6 writes changes back through SaveGridData, and closing asks about unsaved
' edits or deletions. After any successful save, FormClosed refreshes the lookup editors the
' caller passed in.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm36
    Inherits DevExpress.XtraEditors.XtraForm

    Private productLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for the schema read, the select source, the save call and the scalar query
    ''' run on close.
    ''' </summary>
    Dim gridFileName As String = CallerVerifier.GetString2(-1144399845)
    ''' <summary>
    ''' Filled by GetTableSchema in Load and Nothing until then, so the layout calls and
    ''' SaveGridData rely on Load having got past the schema check.
    ''' </summary>
    Dim gridStruct As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout in Load before its Count sizes the two print lists, and handed
    ''' on to the save routine.
    ''' </summary>
    Dim layoutColumns As New List(Of String)
    Private spareText1 As String
    Dim filterColumnName As String
    Private defaultFilter As String
    Private spareText2 As String
    Dim filterParamId As String
    Dim sourceName As String
    Dim selectQuery As String
    Dim emptyFilter As String
    Dim keyColumnName As String
    Dim printReportColumns As New List(Of String)
    Dim printReportCaptions As New List(Of String)
    ''' <summary>
    ''' Receives the keys gathered by CollectAndDeleteSelectedRows and is cleared only when a new
    ''' table is bound; both the save routine and the pending-changes check are given it.
    ''' </summary>
    Dim deletedKeys As New List(Of String)
    Dim reportColumns As New List(Of String)
    Dim reportCaptions As New List(Of String)
    Dim productCodeLookUpEdit As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count taken right after the first fill; on close, a higher DataRowCount is one condition
    ''' for reassigning the caller's lookup.
    ''' </summary>
    Dim previousRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True and never reset, so one successful save in
    ''' the session is enough to trigger the refresh in FormClosed.
    ''' </summary>
    Dim isSaved As Boolean = False
    ''' <summary>
    ''' Set when Load refuses the feature check, so FormClosing returns before asking about changes.
    ''' </summary>
    Dim isExceptionClose As Boolean = False


    ''' <summary>
    ''' Only stores options; nothing is loaded here. columnName becomes the column used for
    ''' focusing, deleting, saving and the close-time query. The find and auto-filter buttons are
    ''' hidden rather than unchecked, so Load still applies whatever Checked state they hold.
    ''' </summary>
    Public Sub New(
         Optional columnName As String = "Id",
         Optional title As String = "",
         Optional filter As String = "",
         Optional paramId As String = "-1",
         Optional showFindPanel As Boolean = True,
         Optional showAutoFilter As Boolean = True,
         Optional showRowNumber As Boolean = True,
         Optional targetLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing,
         Optional targetCodeLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.filterColumnName = columnName
        ' An empty title keeps the form's existing Text.
        If title.Length > 0 Then
            Me.Text = title
        End If
        Me.productLookUp = targetLookUp
        Me.productCodeLookUpEdit = targetCodeLookUp
        Me.filterParamId = paramId
        Me.defaultFilter = filter
        If showFindPanel Then
            Me.findPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.findPanelItem.Visibility = BarItemVisibility.Never
        End If
        If showAutoFilter Then
            Me.autoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.autoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Bounds are stored on every close. The lookup work runs only after a successful save. The
    ''' caller's editor is refreshed first, and it is then set to the integer from the scalar query
    ''' only if its value fails validation and the grid holds more rows than when it opened.
    ''' </summary>
    Private Sub RecordGridForm36_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If isSaved Then
            If productLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(productLookUp)
                If Not GridHelper.ValidateLookUpEdit(productLookUp, String.Empty, False, False) And dataView.DataRowCount > previousRowCount Then
                    productLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & filterColumnName & CallerVerifier.GetString2(-1144201438) & gridFileName)
                End If
            End If
            If productCodeLookUpEdit IsNot Nothing Then
                GridHelper.InitLookUpRepository(productCodeLookUpEdit)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Yes commits the active editor and saves without reloading, No closes without saving, and
    ''' Cancel keeps the form open.
    ''' </summary>
    Private Sub RecordGridForm36_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If isExceptionClose Then
                Return
            End If
            If GridHelper.HasPendingChangesOrDeletions(dataView, deletedKeys) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    dataView.CloseEditor()
                    ' UpdateCurrentRow returns False when the focused row cannot be committed, for
                    ' example when ValidateRow rejects it, so the form stays open for correction.
                    If dataView.UpdateCurrentRow Then
                        SaveGridData(False)
                        ' Checked again because SaveGridData catches its own errors; if anything
                        ' is still pending after the attempt, the close is cancelled rather than
                        ' losing it.
                        If GridHelper.HasPendingChangesOrDeletions(dataView, deletedKeys) Then e.Cancel = True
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

    Private Sub set_GridColumnFileTextEdit()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the same column that Load uses as keyColumnName and sets widths on the two columns
    ''' that ValidateRow requires; with ColumnAutoWidth on, these widths act as proportions.
    ''' </summary>
    Private Sub set_GridColumnStyle(gridView As GridView)
        Try
            dataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            dataView.Columns(CallerVerifier.GetString2(-1144030224)).Width = 340
            dataView.Columns(CallerVerifier.GetString2(-1144115265)).Width = 90
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Order matters here. The schema must be read before the layout values are set and the query
    ''' is built. The grid must be filled before ApplyColumnLayout runs and before previousRowCount
    ''' is taken.
    ''' </summary>
    Private Sub RecordGridForm36_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' On refusal the splash is closed in case one is showing, the feature number is shown
            ' in the message, and isExceptionClose is set before Close so FormClosing skips its
            ' prompt.
            If MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                isExceptionClose = True
                Me.Close()
                Return
            End If
            FormLauncher.RestoreFormBounds(Me, 400, 520)
            gridStruct = DataAccess2.GetTableSchema(gridFileName)
            ' Without schema fields nothing can be laid out or saved, so the form closes before
            ' any query is built.
            If gridStruct.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Return
            End If

            ' These two calls name the same two columns that set_GridColumnStyle sizes and
            ' ValidateRow requires.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144030224), CallerVerifier.GetString2(-1144246832), gridStruct)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144246835), gridStruct)
            sourceName = CallerVerifier.GetString2(-1144878043) & gridFileName
            emptyFilter = String.Empty
            keyColumnName = CallerVerifier.GetString2(-1144101327)
            ' Built once here and reused by every LoadGridData call, so Refresh always reruns the
            ' same query.
            selectQuery = DataAccess.JoinNonEmpty(sourceName, emptyFilter, keyColumnName)

            LoadGridData()
            ' Taken after the first fill only, so FormClosed compares against the row count at
            ' opening, not at the last refresh.
            previousRowCount = dataView.DataRowCount
            GridHelper.ApplyColumnLayout(dataView, gridStruct, layoutColumns)
            ' One blank entry per layout column; printReportColumns is later passed to the save
            ' routine.
            printReportColumns = DataAccess.CreateBlankStrings(layoutColumns.Count)
            printReportCaptions = DataAccess.CreateBlankStrings(layoutColumns.Count)

            dataView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing arguments just to apply the buttons' current Checked states;
            ' neither handler reads its arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            set_GridColumnFileTextEdit()
            set_GridColumnStyle(dataView)
            dataGrid.ForceInitialize()
            ' ForceInitialize runs first so the rows exist before a row is focused by
            ' filterParamId in filterColumnName, which happens only when the id differs from the
            ' fixed string compared here.
            If filterParamId <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(dataView, filterParamId, filterColumnName)
            End If

        Catch ex As Exception
            ' A load failure is shown for 10000 ms instead of closing the form, and Finally still
            ' translates the form, including after the early Return paths.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, barManager, Nothing)
        End Try

    End Sub

    Private Sub LoadGridData()
        Try
            ' The wait form opens over this form and is closed in Finally, including after the
            ' early Exit Sub.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            dataGrid.DataSource = table
            ' Cleared only after fresh data is bound, since the recorded deletions belonged to
            ' rows the new table replaces.
            deletedKeys.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles refreshItem.ItemClick
        LoadGridData()
    End Sub

    ''' <summary>
    ''' Both No and Cancel abort; only Yes passes the selected rows, deletedKeys and
    ''' filterColumnName to CollectAndDeleteSelectedRows.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles deleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(dataView, deletedKeys, filterColumnName)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles printPreviewItem.ItemClick, printItem.ItemClick
        ' Both the preview and the print buttons open the preview, and printing is done from
        ' there.
        dataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles findPanelItem.CheckedChanged
        If findPanelItem.Checked Then
            ' AllowFindPanel and AlwaysVisible are switched together, so the panel stays shown for
            ' as long as the button is checked.
            dataView.OptionsFind.AllowFindPanel = True
            dataView.OptionsFind.AlwaysVisible = True
            dataView.ShowFindPanel()
        Else
            dataView.OptionsFind.AllowFindPanel = False
            dataView.OptionsFind.AlwaysVisible = False
            dataView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles autoFilterItem.CheckedChanged
        dataView.OptionsView.ShowAutoFilterRow = autoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Committing the editor and the current row first means an invalid row blocks the save.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles saveItem.ItemClick
        dataView.CloseEditor()
        If dataView.UpdateCurrentRow Then
            SaveGridData(True)
        End If
    End Sub

    ''' <summary>
    ''' FormClosing passes False because the form is about to close; the Save button passes True, so
    ''' the reload also clears deletedKeys. saveItem is disabled during the call and re-enabled in
    ''' Finally even when saving throws.
    ''' </summary>
    Private Sub SaveGridData(reloadAfterSave As Boolean)
        Try
            saveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, dataView, gridFileName, sourceName, filterColumnName, gridStruct, layoutColumns,
                                    printReportColumns, deletedKeys, Nothing, Nothing, False) Then
                isSaved = True
                If reloadAfterSave Then
                    LoadGridData()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            saveItem.Enabled = True
        End Try


    End Sub

    Private Sub DataView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles dataView.CellValueChanged
    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles dataView.InvalidRowException
        ' NoAction suppresses the grid's default error dialog for a row rejected in ValidateRow.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles dataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Both required-column checks pass True as the last argument.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144115265), e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dataGrid.KeyDown
        ' Uses the same confirmation and delete call as DeleteItem_ItemClick.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(dataView, deletedKeys, filterColumnName)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles saveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles deleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles addMenuItem.Click
        dataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles selectAllMenuItem.Click
        dataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles clearSelectionMenuItem.Click
        dataView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles addItem.ItemClick
        dataView.AddNewRow()
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles dataView.ShownEditor
        Try
            ' A column whose Tag holds an Integer limits text entry to the absolute value of that
            ' Tag; for example, a Tag of -30 gives a MaxLength of 30.
            If TypeOf dataView.FocusedColumn.Tag Is Integer AndAlso TypeOf dataView.ActiveEditor Is TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(dataView.ActiveEditor, TextEdit).Properties
                editorProperties.MaxLength = Math.Abs(dataView.FocusedColumn.Tag)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles dataView.InitNewRow
    End Sub

    Private Sub RecordGridForm36_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F5, F6 and F7 go through the same add, save and delete routines as the toolbar, so the
        ' same confirmations and row checks apply.
        If e.KeyCode = Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
