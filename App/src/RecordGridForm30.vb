' Shows one database table in an editable grid, lets the user add, edit and delete rows, and
' writes the changes back through GridHelper. Load reads the table schema into columnLists and
' builds dataQuery. It then calls LoadData and applies the column layout, the find-panel and
' auto-filter states and the column settings, in that order. The fieldNames, blankValues and
' deletedKeys it prepares are later handed to SaveChanges, and deleted keys gather until the next
' LoadData clears them. On closing, unsaved edits prompt the user, and after a successful save the
' parent lookup editor or repository item passed to the constructor is refreshed.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm30
    Dim parentLookUp As LookUpEdit
    ''' <summary>
    ''' Table that the form reads and saves; FormClosed also uses it to build the scalar query that
    ''' picks a new lookup value.
    ''' </summary>
    Dim tableName As String = CallerVerifier.GetString2(-1144341627)
    ''' <summary>
    ''' Schema of tableName, filled by DataAccess2.GetTableSchema in Load. A Nothing Fields member
    ''' makes Load close the form.
    ''' </summary>
    Dim columnLists As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its count sets the length of blankValues and
    ''' blankValues2.
    ''' </summary>
    Dim fieldNames As New List(Of String)
    Dim keyField As String
    Dim initialFilter As String
    ''' <summary>
    ''' Key value, as a string, of the row to focus after loading; Load compares it with a sentinel
    ''' string before trying to focus.
    ''' </summary>
    Dim focusValue As String
    Dim selectQuery As String
    Dim dataQuery As String
    Dim whereClause As String
    Dim orderClause As String
    Dim blankValues As New List(Of String)
    Dim blankValues2 As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed with the Delete key and still waiting for SaveChanges; LoadData empties
    ''' it, so a reload discards them.
    ''' </summary>
    Dim deletedKeys As New List(Of String)
    Dim parentRepository As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first load; FormClosed compares it with the current count to see
    ''' whether rows were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when GridHelper.SaveModifiedGridRows reports success; FormClosed refreshes the
    ''' parent controls only when it is True.
    ''' </summary>
    Dim dataSaved As Boolean = False
    ''' <summary>
    ''' Set when Load refuses access, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Dim closeWithoutPrompt As Boolean = False

    ''' <summary>
    ''' Only stores settings and sets bar item visibility; no data is read until the Load event.
    ''' </summary>
    Public Sub New(Optional idField As String = "Id", Optional formText As String = "", Optional filterText As String = "", Optional focusedValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showColumns As Boolean = True, Optional lookUpEditor As LookUpEdit = Nothing, Optional repositoryLookUp As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.keyField = idField
        If formText.Length > 0 Then Me.Text = formText

        Me.parentLookUp = lookUpEditor
        Me.parentRepository = repositoryLookUp

        Me.focusValue = focusedValue

        Me.initialFilter = filterText
        ' Visibility does not change the Checked state, which Load applies later by calling the
        ' CheckedChanged handlers directly.
        If showFindPanel Then Me.FindPanelCheckItem.Visibility = BarItemVisibility.Always Else Me.FindPanelCheckItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs after FormClosing has allowed the close, so any accepted save has already been
    ''' attempted.
    ''' </summary>
    Private Sub RecordGridForm30_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved Then
            If parentLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(parentLookUp)
                ' If the parent lookup's value no longer validates and rows were added since the
                ' first load, the lookup gets an integer scalar from a query built from keyField
                ' and tableName.
                If Not GridHelper.ValidateLookUpEdit(parentLookUp, String.Empty, False, False) And RecordView.DataRowCount > initialRowCount Then parentLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyField & CallerVerifier.GetString2(-1144201438) & tableName)
            End If
            ' A repository item is reinitialised so that other grids using it see the saved rows.
            If parentRepository IsNot Nothing Then GridHelper.InitLookUpRepository(parentRepository)
        End If
    End Sub

    ''' <summary>
    ''' Yes saves and closes, No closes and drops the edits, and Cancel keeps the form open.
    ''' </summary>
    Private Sub RecordGridForm30_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If closeWithoutPrompt Then Return
            If GridHelper.HasPendingChangesOrDeletions(RecordView, deletedKeys) Then
                ' Button2 is the default, so pressing Enter answers No.
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' CloseEditor pushes the value being edited into the row; UpdateCurrentRow
                    ' then commits it and returns False if ValidateRow rejects it, which keeps the
                    ' form open.
                    RecordView.CloseEditor()
                    If RecordView.UpdateCurrentRow() Then
                        ' No reload is requested because the form is about to close.
                        SaveChanges(False)
                        ' Changes that are still pending after the save mean it did not fully
                        ' succeed, so closing is cancelled.
                        If GridHelper.HasPendingChangesOrDeletions(RecordView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs after GridHelper.ApplyColumnLayout, so these widths, edit flags and tooltips override
    ''' the layout. The first missing column raises, and every later setting is skipped.
    ''' </summary>
    Private Sub ConfigureColumns(view As GridView)
        Try
            RecordView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144374720)).Width = 80
            RecordView.Columns(CallerVerifier.GetString2(-1144246894)).Width = 280
            RecordView.Columns(CallerVerifier.GetString2(-1144904570)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144904597)).Width = 80
            RecordView.Columns(CallerVerifier.GetString2(-1144904579)).Width = 80
            RecordView.Columns(CallerVerifier.GetString2(-1144374720)).OptionsColumn.AllowEdit = False
            RecordView.Columns(CallerVerifier.GetString2(-1144246894)).OptionsColumn.AllowEdit = False
            RecordView.Columns(CallerVerifier.GetString2(-1144904570)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904627))
            RecordView.Columns(CallerVerifier.GetString2(-1144904597)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904300))
            RecordView.Columns(CallerVerifier.GetString2(-1144904579)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904053))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: the schema comes before the layout values, the data before the
    ''' row count, and ApplyColumnLayout before the blank lists, because those lists are sized from
    ''' fieldNames.
    ''' </summary>
    Private Sub RecordGridForm30_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Access is checked against feature 155; on refusal the splash is closed, a message
            ' shows the number and AppHelper.AppInfo, and a close is requested without the save
            ' prompt.
            If Not MainMenuHelper.IsFeatureAllowed(155, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(155) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                closeWithoutPrompt = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 790, 700)
            columnLists = DataAccess2.GetTableSchema(tableName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If
            ' These five calls store per-column layout values in columnLists, which
            ' ApplyColumnLayout reads below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144374720), CallerVerifier.GetString2(-1144246835), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144246894), CallerVerifier.GetString2(-1144246832), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904570), CallerVerifier.GetString2(-1144903706), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904597), CallerVerifier.GetString2(-1144903725), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904579), CallerVerifier.GetString2(-1144903796), columnLists)
            ' whereClause and orderClause start empty; the dataQuery that JoinNonEmpty returns is
            ' what LoadData runs on every load and refresh.
            selectQuery = CallerVerifier.GetString2(-1144903348) & tableName
            whereClause = String.Empty
            orderClause = String.Empty
            dataQuery = DataAccess.JoinNonEmpty(selectQuery, whereClause, orderClause)
            LoadData()
            ' Captured after the first load only; later refreshes do not update it.
            initialRowCount = RecordView.DataRowCount
            GridHelper.ApplyColumnLayout(RecordView, columnLists, fieldNames)
            blankValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            blankValues2 = DataAccess.CreateBlankStrings(fieldNames.Count)
            RecordView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called with Nothing arguments to apply the current check states to
            ' the view.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)
            ConfigureColumns(RecordView)
            ' Forces the grid to create its rows before FocusRowByValue searches them.
            RecordGrid.ForceInitialize()
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(RecordView, focusValue, keyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs even after an error, so the form and bar captions are always translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form during the query and closes it in Finally, so a failed query does not
    ''' leave it open.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before rebinding because the new DataTable no longer holds the deleted rows.
            deletedKeys.Clear()
            RecordGrid.DataSource = DataAccess2.FillDataTable(dataQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the focused row by handle, which is a position, so if rows were added or removed
    ''' the focus can land on a different record.
    ''' </summary>
    Private Sub RefreshButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshButton.ItemClick
        Try
            Dim focusedHandle As Integer = RecordView.FocusedRowHandle
            LoadData()
            RecordView.FocusedRowHandle = focusedHandle
            RecordView.MakeRowVisible(RecordView.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Print and print preview share this handler and both open the preview.
    ''' </summary>
    Private Sub PrintPreviewButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewButton.ItemClick, PrintButton.ItemClick
        RecordView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked Then
            ' AllowFindPanel must be True for ShowFindPanel to take effect, and AlwaysVisible
            ' keeps the panel open; the else branch reverses all three.
            RecordView.OptionsFind.AllowFindPanel = True
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()
        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub

    Private Sub SaveButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveButton.ItemClick
        RecordView.CloseEditor()
        ' Saves only if the edited row passes ValidateRow, and reloads afterwards.
        If RecordView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    Private Sub SaveChanges(reload As Boolean)
        Try
            ' The button is disabled during the save and re-enabled in Finally, even if the save
            ' throws.
            SaveButton.Enabled = False
            ' GridHelper.SaveModifiedGridRows receives the changed grid rows, deletedKeys and the
            ' schema, and returns True when the save succeeds.
            If GridHelper.SaveModifiedGridRows(Me, RecordView, tableName, selectQuery, keyField, columnLists, fieldNames, blankValues, deletedKeys, Nothing, Nothing, False) Then
                dataSaved = True
                ' A reload clears deletedKeys and rebinds the grid to the stored data.
                If reload Then RefreshButton_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    Private Sub RecordView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles RecordView.CellValueChanged
    End Sub

    Private Sub RecordView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordView.InvalidRowException
        ' NoAction suppresses the grid's error dialog, and the invalid row stays focused until it
        ' is fixed.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub RecordView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Both columns made read-only in ConfigureColumns must hold values; otherwise e marks
            ' the row invalid.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144374720), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144246894), e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Only Yes continues, so No and Cancel both leave the rows alone.
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Return
            ' Removes the selected rows from the grid and records their keyField values in
            ' deletedKeys; the database changes only on the next save.
            GridHelper.CollectAndDeleteSelectedRows(RecordView, deletedKeys, keyField)
        End If
    End Sub

    Private Sub ContextSaveItem_Click(sender As Object, e As EventArgs) Handles ContextSaveItem.Click
        SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextSelectAllItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllItem.Click
        RecordView.SelectAll()
    End Sub

    Private Sub ContextClearItem_Click(sender As Object, e As EventArgs) Handles ContextClearItem.Click
        RecordView.ClearSelection()
    End Sub

    Private Sub AddRowButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowButton.ItemClick
        RecordView.AddNewRow()
    End Sub

    Private Sub RecordGridForm30_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row and F6 saves, the same as the toolbar buttons.
        If e.KeyCode = Keys.F5 Then AddRowButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RecordView_DoubleClick(sender As Object, e As EventArgs) Handles RecordView.DoubleClick
        ' A detail form opens only when the focused row has a value in the column hidden by
        ' ConfigureColumns; new rows without one are ignored.
        If RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
            Dim detailForm As New MainForm8(False, 0, CallerVerifier.GetString2(-1144101327), CInt(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144101327)))), RecordGrid, RecordView, String.Empty)
            ' Owned by this form, so it closes and minimises with it; the grid and view are passed
            ' so it can work with them.
            Me.AddOwnedForm(detailForm)
            detailForm.Show()
        End If
    End Sub

    Private Sub ContextEditItem_Click(sender As Object, e As EventArgs) Handles ContextEditItem.Click
        ' The context menu Edit item reuses the double-click path on the focused row.
        RecordView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The two Try blocks are independent, so a failure while setting up the lookup popup does not
    ''' stop the length limit being applied.
    ''' </summary>
    Private Sub RecordView_ShownEditor(sender As Object, e As EventArgs) Handles RecordView.ShownEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144101327) AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                ' Columns are populated first so that index 0 exists; the first popup column is
                ' hidden, then the popup is resized to fit the rest.
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
        Try
            ' For a column whose Tag holds an Integer, that value is passed to a public static
            ' Math method looked up by name, and the result becomes the editor's MaxLength. Other
            ' columns keep their default length.
            If TypeOf RecordView.FocusedColumn.Tag Is Integer AndAlso TypeOf RecordView.ActiveEditor Is TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(RecordView.ActiveEditor, TextEdit).Properties
                Dim lengthValue As Object = GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {RecordView.FocusedColumn.Tag})
                editorProperties.MaxLength = CInt(lengthValue)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
