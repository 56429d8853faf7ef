' Loads the rows of one database table into an editable grid and saves the user's edits back to
' it. Load first checks feature permission 91. It then restores the window bounds, reads the table
' schema into columnLists, builds the query from the select, where and order clauses, loads the
' data and configures the columns. Deleted rows are collected in deletedKeys until SaveChanges
' hands them, together with the modified rows, to GridHelper.SaveModifiedGridRows, and every
' LoadData call clears that list. Closing asks about unsaved work unless skipClosePrompt is set,
' and on close an optional caller's lookup is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class GridEditorForm14
    Private sourceLookUp As LookUpEdit
    Private tableName As String
    ''' <summary>
    ''' Stays Nothing until Load fills it from DataAccess2.GetTableSchema; the layout, query
    ''' building and save calls all read it, so none of them can run before Load.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnLayout in Load; its count afterwards sizes columnValues, and
    ''' SaveModifiedGridRows receives it alongside columnLists.
    ''' </summary>
    Private columnNames As List(Of String) = New List(Of String)()
    Private spareText As String
    Private keyColumn As String
    ''' <summary>
    ''' Key under which GridHelper.ApplyColumnWidths looks up this form's column widths.
    ''' </summary>
    Private layoutName As String = CallerVerifier.GetString2(-1144680393)
    ''' <summary>
    ''' Key value of the row to focus after loading; Load skips focusing when it equals one fixed
    ''' string.
    ''' </summary>
    Private selectedValue As String
    Private selectClause As String
    Private query As String
    Private whereClause As String
    Private orderClause As String
    Private columnValues As List(Of String) = New List(Of String)()
    Private columnValues2 As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' Key values of rows removed from the grid but not yet deleted in the database; a non-empty
    ''' list counts as pending work in FormClosing.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)()
    Private spareList1 As List(Of String) = New List(Of String)()
    Private spareList2 As List(Of String) = New List(Of String)()
    Private passwordEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Set only when the permission check fails, so the Close call made from Load does not reach
    ''' the unsaved-changes prompt.
    ''' </summary>
    Private skipClosePrompt As Boolean = False
    ''' <summary>
    ''' One lookup editor created with the form; SetupLookUpColumn binds it and attaches it to a
    ''' column.
    ''' </summary>
    Private lookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()

    ''' <summary>
    ''' An empty caption keeps the designer's title. The two flags only show or hide the find-panel
    ''' and auto-filter buttons; their checked state is applied later in Load. sourceLookUp, when
    ''' given, is refreshed after this form closes.
    ''' </summary>
    Public Sub New(tableName As String, Optional keyColumn As String = "Id", Optional caption As String = "", Optional selectedValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional unusedFlag As Boolean = True, Optional sourceLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()
        Me.tableName = tableName
        Me.keyColumn = keyColumn
        If caption.Length > 0 Then
            Me.Text = caption
        End If

        Me.sourceLookUp = sourceLookUp
        Me.selectedValue = selectedValue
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
    ''' Saves the window bounds that RestoreFormBounds reads next time. It then refreshes the
    ''' caller's lookup so the caller sees rows added or renamed here.
    ''' </summary>
    Private Sub GridEditorForm14_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If Me.sourceLookUp IsNot Nothing Then
            GridHelper.RefreshLookUpValue(Me.sourceLookUp)
        End If
    End Sub

    ''' <summary>
    ''' Prompts only when edits or deletions are pending. Any exception is swallowed, so the close
    ''' then goes ahead.
    ''' </summary>
    Private Sub GridEditorForm14_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If skipClosePrompt Then Return
            If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, Me.deletedKeys) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' Commits the value in an open cell editor first; otherwise the last typed
                    ' value would not be part of the row being saved.
                    Me.MainGridView.CloseEditor()
                    ' Returns False when ValidateRow rejects the row; then nothing is saved and
                    ' the form stays open.
                    If Me.MainGridView.UpdateCurrentRow() Then
                        ' No reload is needed because the form is about to close.
                        SaveChanges(False)
                        ' A failed save leaves the changes pending, so the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, Me.deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    ' Cancel keeps the form open; No closes it and drops the pending edits and
                    ' deletions.
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The editor's Tag doubles as the name handed to the binding helper. A failure only shows a
    ''' 10-second alert and Load continues, leaving the column with its default editor.
    ''' </summary>
    Private Sub SetupLookUpColumn()
        Try
            lookUpRepository.Tag = CallerVerifier.GetString2(-1144680167)
            GridHelper.BindRepositoryLookUpFromFile(lookUpRepository, CStr(lookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            Me.MainGrid.RepositoryItems.Add(lookUpRepository)
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144142899)).ColumnEdit = lookUpRepository
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after LoadData and ApplyColumnLayout, because it indexes columns by name and those
    ''' lookups fail when a column is missing. That failure is reported as an alert.
    ''' </summary>
    Private Sub ConfigureGrid(view As GridView)
        Try
            GridHelper.ApplyColumnWidths(Me.MainGrid, Me.MainGridView, Me, Me.layoutName, False, False)
            passwordEditor = GridHelper.CreatePasswordTextEdit(True, 0)
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144134847)).ColumnEdit = passwordEditor
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144134872)).ToolTip = CallerVerifier.GetString2(-1144679924)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridEditorForm14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' On refusal the splash form is closed first so the message box is not hidden behind
            ' it, and the form then closes itself without prompting.
            If Not MainMenuHelper.IsFeatureAllowed(91, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 91 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.skipClosePrompt = True
                Me.Close()
                Return
            End If
            ' 900 by 450 is the size used when no saved bounds apply.
            FormLauncher.RestoreFormBounds(Me, 900, 450)
            Me.columnLists = DataAccess2.GetTableSchema(tableName)
            ' These layout values go into columnLists before ApplyColumnLayout reads them further
            ' down.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144679531), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144134767), CallerVerifier.GetString2(-1144679612), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144679645), CallerVerifier.GetString2(-1144679631), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144134809), CallerVerifier.GetString2(-1144134809), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144134800), CallerVerifier.GetString2(-1144679186), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144134847), CallerVerifier.GetString2(-1144503046), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144142899), CallerVerifier.GetString2(-1144679217), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144134872), CallerVerifier.GetString2(-1144134872), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144679252), CallerVerifier.GetString2(-1144679241), Me.columnLists)
            ' No filter is used here; the select clause is a fixed string, and only when that
            ' string is empty is it built from the table name and schema fields.
            Me.whereClause = String.Empty
            Me.orderClause = CallerVerifier.GetString2(-1144101327)
            Me.selectClause = CallerVerifier.GetString2(-1144679276)
            If Me.selectClause.Length = 0 Then Me.selectClause = SqlClauseBuilder.BuildArrayValueList(Me.tableName, Me.columnLists.Fields, True)
            Me.query = DataAccess.JoinNonEmpty(Me.selectClause, Me.whereClause, Me.orderClause)
            ' Must run before the column steps below, since they index MainGridView.Columns by
            ' name.
            LoadData()
            GridHelper.ApplyColumnLayout(Me.MainGridView, Me.columnLists, Me.columnNames)
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' Both lists get one entry per column from columnNames, so for nine columns each holds
            ' nine entries.
            Me.columnValues = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.columnValues2 = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.MainGridView.OptionsView.ColumnAutoWidth = True
            ' Calls the toggle handlers directly to apply the buttons' current checked state; they
            ' ignore sender and e, so passing Nothing is fine.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetupLookUpColumn()
            ConfigureGrid(MainGridView)
            If Me.selectedValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.MainGridView, Me.selectedValue, Me.keyColumn)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Each load replaces the DataSource with a fresh table, so unsaved cell edits are lost.
    ''' deletedKeys is cleared because the reloaded rows no longer match the recorded deletions.
    ''' Errors are swallowed and the grid keeps its previous data, and the splash form is closed in
    ''' Finally either way.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.deletedKeys.Clear()
            Me.MainGrid.DataSource = DataAccess2.FillDataTable(Me.query, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads without asking, discarding unsaved edits and pending deletions.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only an explicit Yes deletes. The selected rows leave the grid and their keys go to
    ''' deletedKeys; the database changes only when SaveChanges runs.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me.deletedKeys, Me.keyColumn)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and print-preview buttons open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also runs from Load with Nothing arguments. Setting AlwaysVisible together with
    ''' AllowFindPanel keeps the panel from being closed independently of the button.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' UpdateCurrentRow returns False when ValidateRow rejects the row, and then nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.MainGridView.CloseEditor()
        If Me.MainGridView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' The grid is reloaded only when the helper reports success and reload is True. Exceptions are
    ''' swallowed, which leaves the changes pending; FormClosing relies on that to keep the form
    ''' open after a failed save.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, Me.MainGridView, Me.tableName, Me.selectClause, Me.keyColumn, Me.columnLists, Me.columnNames, Me.columnValues, Me.deletedKeys, Nothing, Nothing, False) Then
                If reload Then LoadData()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gives each new row its defaults: 25, 1 and False in three columns, two of which ValidateRow
    ''' also requires to be non-empty.
    ''' </summary>
    Private Sub MainGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        Try
            Me.MainGridView.SetRowCellValue(e.RowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144134872)), 25)
            Me.MainGridView.SetRowCellValue(e.RowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144142899)), 1)
            Me.MainGridView.SetRowCellValue(e.RowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144679252)), False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the grid's built-in error dialog. The invalid row stays focused and
    ''' UpdateCurrentRow keeps returning False until it is corrected.
    ''' </summary>
    Private Sub MainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Requires nine columns to be non-empty; each helper call can mark e as invalid, and any
    ''' single failure rejects the row.
    ''' </summary>
    Private Sub MainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144134767), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144679645), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144134809), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144134800), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144134847), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144679252), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144142899), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144134872), e, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as DeleteItem, but an exception from the helper is not caught
    ''' here.
    ''' </summary>
    Private Sub MainGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me.deletedKeys, Me.keyColumn)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.MainGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.MainGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' A column whose Tag holds an integer limits the text editor's length to its absolute value,
    ''' so a Tag of -50 allows 50 characters. Columns without an integer Tag are left unlimited.
    ''' </summary>
    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            If TypeOf Me.MainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.MainGridView.ActiveEditor Is TextEdit Then
                CType(Me.MainGridView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(Me.MainGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Alt+Shift+F10 removes the password editor from the masked column for the rest of the
    ''' session, so its values show as plain text.
    ''' </summary>
    Private Sub GridEditorForm14_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144134847)).ColumnEdit = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Works only on a row whose key column has a value, so a new unsaved row is refused. The
    ''' entered text is mailed with the row's key as an argument and one column's value appended to
    ''' the subject. An empty entry, which InputBox also returns on Cancel, stops with a message and
    ''' nothing is sent.
    ''' </summary>
    Private Sub EditCellMenuItem_Click(sender As Object, e As EventArgs) Handles EditCellMenuItem.Click
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, CallerVerifier.GetString2(-1144101327))) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144678926), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            Dim rowId As Integer = CInt(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, CallerVerifier.GetString2(-1144101327)))
            Dim comment As String = InputBox(CallerVerifier.GetString2(-1144679015), CallerVerifier.GetString2(-1144679080) & Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, CallerVerifier.GetString2(-1144134767)), CallerVerifier.GetString2(-1144679153), 300, 300)
            If comment.Length = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144679140), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            MailSender.SendMail(String.Empty, String.Empty, comment, String.Empty, String.Empty, CallerVerifier.GetString2(-1144678689) & Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, CallerVerifier.GetString2(-1144134767)), CallerVerifier.GetString2(-1144678798), CallerVerifier.GetString2(-1144678798), CallerVerifier.GetString2(-1144678798), True, String.Empty, rowId, True, False, False, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same routine as the context-menu item, so the toolbar and the menu behave
    ''' identically.
    ''' </summary>
    Private Sub EditCellItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles EditCellItem.ItemClick
        EditCellMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
