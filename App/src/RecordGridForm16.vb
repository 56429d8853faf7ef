' Shows the rows of one database table in an editable grid and saves the user's additions, edits
' and deletions back to it. Load checks feature access, reads the table schema, builds m_Query and
' fills the grid, then sizes the per-field value lists from m_FieldNames. Deleted rows' keys build
' up in m_DeletedKeys until SaveChanges hands them, with the grid, to
' GridHelper.SaveModifiedGridRows. Closing with pending changes asks whether to save. After a
' successful save, FormClosed refreshes the caller's lookup editor and may set its value.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm16

    ''' <summary>
    ''' Optional editor supplied by the caller; it is touched only in FormClosed, and only after a
    ''' save has succeeded.
    ''' </summary>
    Private m_ParentLookUp As DevExpress.XtraEditors.LookUpEdit

    Private m_TableName As String = "24b95434-df45-4822-b644-0026cd6cc19d"
    ''' <summary>
    ''' Replaced in Load by the schema read for m_TableName; if Fields comes back Nothing, loading
    ''' stops.
    ''' </summary>
    Private m_Columns As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its Count then sizes m_OldValues and m_NewValues.
    ''' </summary>
    Private m_FieldNames As New List(Of String)
    Private m_Reserved1 As String
    Private m_KeyField As String
    Private m_Reserved2 As String
    ''' <summary>
    ''' Defaults to "-1"; the literal "EmptyFilter" makes Load skip focusing a row.
    ''' </summary>
    Private m_FocusValue As String
    Private m_SelectSql As String
    Private m_Query As String
    Private m_Filter As String
    Private m_IdField As String
    Private m_OldValues As New List(Of String)
    Private m_NewValues As New List(Of String)
    ''' <summary>
    ''' Keys gathered by CollectAndDeleteSelectedRows; cleared on every LoadData, checked on
    ''' closing, and passed to the save routine.
    ''' </summary>
    Private m_DeletedKeys As New List(Of String)
    Private m_ExtraList1 As New List(Of String)
    Private m_ExtraList2 As New List(Of String)
    ''' <summary>
    ''' Row count right after the first load, before any edits; FormClosed compares against it to
    ''' see whether rows were added.
    ''' </summary>
    Private m_InitialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success; it gates the parent lookup update on
    ''' close.
    ''' </summary>
    Private m_Saved As Boolean = False
    ''' <summary>
    ''' Set when access is refused, so the Close call from Load skips the unsaved-changes prompt.
    ''' </summary>
    Private m_SkipCloseCheck As Boolean = False

    ''' <summary>
    ''' Caption replaces the form text only when non-empty; the two show flags set only item
    ''' visibility, and Load applies the items' checked states to the view.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = "Id", Optional ByVal caption As String = "",
                     Optional ByVal focusValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True,
                     Optional ByVal reserved As Boolean = True, Optional ByVal parentLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        m_KeyField = keyField
        If caption.Length > 0 Then Me.Text = caption
        m_ParentLookUp = parentLookUp
        m_FocusValue = focusValue

        If showFindPanel Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Form bounds are saved on every close. With a saved change and a parent lookup, the lookup is
    ''' refreshed. If its value then fails validation and the grid gained rows (e.g. 5 at load, 6
    ''' now), it receives the integer scalar from a query built around m_KeyField and m_TableName.
    ''' </summary>
    Private Sub RecordGridForm16_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If m_Saved Then
            If m_ParentLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(m_ParentLookUp)
                If Not GridHelper.ValidateLookUpEdit(m_ParentLookUp, String.Empty, False, False) And Me.DataView.DataRowCount > m_InitialRowCount Then
                    m_ParentLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & m_KeyField & CallerVerifier.GetString2(-1144201438) & m_TableName)
                End If
            End If
        End If
    End Sub

    Private Sub RecordGridForm16_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any exception is swallowed. A save that does not succeed keeps the form open.
        Try
            If m_SkipCloseCheck Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.m_DeletedKeys) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("6c31cb4e-7a6a-47bc-8c13-75ac93b6f4aa"), TranslationModule.Translate("1d234235-bad3-447f-a798-715124d52574"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' No falls through, and the form closes without saving.
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' Posts the value still in the cell editor, so UpdateCurrentRow validates and
                    ' commits the row the user is typing in.
                    Me.DataView.CloseEditor()
                    If Me.DataView.UpdateCurrentRow Then
                        Me.SaveChanges(False)
                        ' No reload is requested because the form is closing; rechecking for
                        ' pending changes shows whether the save cleared them, and leftovers keep
                        ' the form open.
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.m_DeletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides the key column (the same name Load assigns to m_IdField) and sets two widths; if a
    ''' column is missing, the exception stops the remaining settings.
    ''' </summary>
    Private Sub ConfigureColumns(view As GridView)
        Try
            Me.DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.DataView.Columns(CallerVerifier.GetString2(-1144675809)).Width = 130
            Me.DataView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
        Catch
        End Try
    End Sub

    Private Sub RecordGridForm16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 63 must be allowed; otherwise the wait form is closed, the number 63 and the
            ' application info are shown, and Close runs with the close check turned off.
            If Not MainMenuHelper.IsFeatureAllowed(63, "e0fb7ef6-ee0c-44d9-b294-4d9a92c09bcb") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("9d1b6968-bce7-4739-9185-8bd67ab93dcc") & 63 & "." & AppHelper.AppInfo, TranslationModule.Translate("0b1b78db-4c35-4aba-bd56-635118ba9ded"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.m_SkipCloseCheck = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            Me.m_Columns = DataAccess2.GetTableSchema(Me.m_TableName)
            If Me.m_Columns.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("edfb676d-42e6-4f1a-8be3-9b20d5ee6755"), TranslationModule.Translate("0b1b78db-4c35-4aba-bd56-635118ba9ded"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' These layout values go into m_Columns before ApplyColumnLayout reads it below, so
            ' they must come first.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144675809), CallerVerifier.GetString2(-1144675345), Me.m_Columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144146270), Me.m_Columns)

            Me.m_SelectSql = "Select * from " & Me.m_TableName
            Me.m_Filter = String.Empty
            Me.m_IdField = CallerVerifier.GetString2(-1144101327)

            ' LoadData reads m_Query, so it has to be composed before the call below.
            Me.m_Query = DataAccess.JoinNonEmpty(m_SelectSql, m_Filter, m_IdField)

            Me.LoadData()
            Me.m_InitialRowCount = Me.DataView.DataRowCount

            GridHelper.ApplyColumnLayout(Me.DataView, Me.m_Columns, Me.m_FieldNames)
            ' Sized from m_FieldNames, which ApplyColumnLayout has only just filled; created
            ' earlier, they would be empty.
            Me.m_OldValues = DataAccess.CreateBlankStrings(m_FieldNames.Count)
            Me.m_NewValues = DataAccess.CreateBlankStrings(m_FieldNames.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True
            ' Runs the check handlers directly so the items' checked states reach the view at
            ' startup; neither handler reads its arguments.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Me.ConfigureColumns(Me.DataView)

            ' Forces the grid to bind its data now, so FocusRowByValue can find the row.
            Me.DataGrid.ForceInitialize()

            If Me.m_FocusValue <> "EmptyFilter" Then
                GridHelper.FocusRowByValue(Me.DataView, Me.m_FocusValue, Me.m_KeyField)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally : TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by Load, Refresh and a save with reload. It shows a wait form, resets deletions,
    ''' rebinds the grid, and closes the wait form in Finally even when the fill throws.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False) 'Splash
            ' A reload shows the table as stored, so keys of rows removed but not yet saved are
            ' dropped with them.
            Me.m_DeletedKeys.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.m_Query, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Me.LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes deletes; No (the default button) and Cancel leave the rows alone.
            If XtraMessageBox.Show(TranslationModule.Translate("39d06ef4-bb62-4082-a626-370ea7b435d9"), TranslationModule.Translate("2c0f12a3-b17d-4acf-b658-a19c176005ad"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.m_DeletedKeys, Me.m_KeyField)
            End If
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' The row is committed before saving; if validation rejects it, UpdateCurrentRow returns False
    ''' and nothing is saved.
    ''' </summary>
    Private Sub UpdateItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UpdateItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow Then
            Me.SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' The update item is disabled during the save and re-enabled in Finally, even if the save
    ''' throws. A successful save sets m_Saved and, with reload, refetches the data and clears
    ''' m_DeletedKeys.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            Me.UpdateItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.m_TableName, Me.m_SelectSql, Me.m_KeyField, Me.m_Columns, Me.m_FieldNames, Me.m_OldValues, Me.m_DeletedKeys, Nothing, Nothing, False) Then
                Me.m_Saved = True

                If reload Then
                    Me.LoadData()
                End If
            End If

        Catch
        Finally : Me.UpdateItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's own message for rows that ValidateRow rejects.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = sender
            ' Rejects the row when this column is empty; it is the column widened to 130 in
            ' ConfigureColumns.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144675809), e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key follows the same confirmation and deletion path as the delete item.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("39d06ef4-bb62-4082-a626-370ea7b435d9"), TranslationModule.Translate("2c0f12a3-b17d-4acf-b658-a19c176005ad"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.m_DeletedKeys, Me.m_KeyField)
            End If
        End If
    End Sub

    Private Sub UpdateMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateMenuItem.Click
        UpdateItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub

    Private Sub RecordGridForm16_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the toolbar items.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then UpdateItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        Try
            Dim filePath As String = String.Empty
            ' A DBNull cell leaves the start path empty; whatever the browse dialog returns is
            ' then written back into the focused row's path column.
            If Not Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144010703))) Is DBNull.Value Then filePath = Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144010703)))
            Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(filePath, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        ' Routes to the file browse handler.
        OpenItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' A column whose Tag holds an Integer caps text input at that length; e.g. Tag 50
            ' gives MaxLength 50. Other columns keep the editor's default.
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.DataView.ActiveEditor Is TextEdit Then
                Dim editorProperties = CType(Me.DataView.ActiveEditor, TextEdit).Properties
                editorProperties.MaxLength = Math.Round(Me.DataView.FocusedColumn.Tag)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Произошла ошибка при очистке данных. " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            ' Hands the focused row's path to Process.Start, which opens it with its associated
            ' program; a DBNull cell is skipped and any failure is swallowed.
            If Not Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144010703))) Is DBNull.Value Then Process.Start(Me.DataView.GetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144010703))))
        Catch
        End Try
    End Sub

    Private Sub LaunchFileItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LaunchFileItem.ItemClick
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
