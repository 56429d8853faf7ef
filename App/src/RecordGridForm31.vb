' A DevExpress grid form that edits the rows of one database table and saves them back in a batch.
' Load reads the table's schema, builds the select query, fills the grid and arranges its columns.
' Edits and deletions stay in the grid, with deleted keys kept in deletedKeys, until SaveChanges
' hands them all to GridHelper.SaveModifiedGridRows. On closing, pending changes can be saved
' first. After a successful save, an optional caller LookUpEdit is refreshed and may be pointed at
' a newly added record.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Class RecordGridForm31

    ''' <summary>
    ''' Optional LookUpEdit on the calling form. It is refreshed in FormClosed only after a
    ''' successful save.
    ''' </summary>
    Dim parentLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name resolved once when the form is created; every query, schema read and save uses
    ''' it.
    ''' </summary>
    Dim strTableName As String = CallerVerifier.GetString2(-1144244744)
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema. Load aborts when its Fields is Nothing.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing

    Dim columnNames As New List(Of String)

    Dim strTableTitle As String
    Dim strKeyColumn As String
    Dim insertedId As String
    Dim strFilter As String
    Dim strSelectSql As String
    Dim strQuery As String
    Dim strWhere As String
    Dim strOrderColumn As String
    ''' <summary>
    ''' Sized to columnNames.Count in Load and passed to each save.
    ''' </summary>
    Dim newValues As New List(Of String)
    Dim oldValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved. LoadData clears it, so a refresh drops
    ''' any unsaved deletions.
    ''' </summary>
    Dim deletedKeys As New List(Of String)
    Dim backupList1 As New List(Of String)
    Dim backupList2 As New List(Of String)
    ''' <summary>
    ''' Row count right after the first load. FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when a save succeeds; gates the lookup refresh in FormClosed.
    ''' </summary>
    Dim isSaved As Boolean = False
    ''' <summary>
    ''' Set when Load refuses access, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Dim isClosingForced As Boolean = False

    Public Sub New(Optional Kolon As String = "Id", Optional Baslik As String = "", Optional filter As String = "-1", Optional YeniKayitButon As Boolean = True, Optional yeniOlustur As Boolean = True, Optional ControlRefresh As Boolean = True, Optional lookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)

        InitializeComponent()
        ' Kolon names the key column used for deletes, saves, focusing by filter and the scalar
        ' query on close.
        strKeyColumn = Kolon
        If Baslik.Length > 0 Then Text = Baslik
        parentLookUp = lookUp
        ' filter defaults to "-1". Load focuses a row by this value only when it differs from a
        ' resolved sentinel string.
        strFilter = filter

        ' YeniKayitButon governs FindPanelItem's visibility and yeniOlustur governs
        ' AutoFilterItem's, exactly as written.
        If YeniKayitButon Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If yeniOlustur Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordGridForm31_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        FormLauncher.SaveFormBounds(Me)
        If isSaved Then
            If parentLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(parentLookUp)
                ' Runs when the lookup fails ValidateLookUpEdit and the grid now has more rows
                ' than at load. For example, 10 rows at load and 11 at close sets EditValue to a
                ' scalar integer query built from the key column and table name.
                If Not GridHelper.ValidateLookUpEdit(parentLookUp, String.Empty, False, False) And GridView.DataRowCount > initialRowCount Then parentLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & strKeyColumn & CallerVerifier.GetString2(-1144201438) & strTableName)
            End If
        End If

    End Sub

    Private Sub RecordGridForm31_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Set by Load's access check, so that close skips the prompt.
            If isClosingForced Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
                ' Yes saves first, No closes and discards the edits, and Cancel keeps the form
                ' open. The default button is the second one (No).
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' CloseEditor commits the open cell first. If UpdateCurrentRow returns False,
                    ' nothing is saved and the close is cancelled.
                    If GridView.UpdateCurrentRow() Then
                        ' Saves without reload because the form is closing. If anything is still
                        ' pending afterwards, the save failed and the close is cancelled.
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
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

    ''' <summary>
    ''' Hides one column and fixes the widths of two others. A missing column throws, which skips
    ''' the remaining lines.
    ''' </summary>
    Private Sub ConfigureColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144232469)).Width = 130
            GridView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
        Catch ex As Exception

        End Try

    End Sub

    Private Sub RecordGridForm31_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' Feature 52 must be allowed. Otherwise the splash is closed, an error naming the
            ' feature and AppHelper.AppInfo is shown, and the form closes without the save prompt.
            If Not MainMenuHelper.IsFeatureAllowed(52, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(52) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                isClosingForced = True
                Close()
            End If

            ' Restores saved bounds, passing 690 and 600 to RestoreFormBounds.
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            columnLists = DataAccess2.GetTableSchema(strTableName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Close()
                Exit Sub
            End If

            ' Sets layout values for two columns in columnLists before ApplyColumnLayout consumes
            ' them below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144232469), CallerVerifier.GetString2(-1144256242), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144146270), columnLists)

            strSelectSql = CallerVerifier.GetString2(-1144891293) & strTableName
            strWhere = String.Empty
            strOrderColumn = CallerVerifier.GetString2(-1144101327)
            ' The query is the select on the table, an empty where part and the order column,
            ' joined by DataAccess.JoinNonEmpty.
            strQuery = DataAccess.JoinNonEmpty(strSelectSql, strWhere, strOrderColumn)

            LoadData()
            ' Captured after the first fill and before any user edit, so FormClosed can detect
            ' added rows.
            initialRowCount = GridView.DataRowCount

            ' Fills columnNames, so it must run before the two value lists are sized from its
            ' count.
            GridHelper.ApplyColumnLayout(GridView, columnLists, columnNames)
            newValues = DataAccess.CreateBlankStrings(columnNames.Count)
            oldValues = DataAccess.CreateBlankStrings(columnNames.Count)

            GridView.OptionsView.ColumnAutoWidth = True
            ' Calling both handlers with Nothing makes the grid match the bar items' current
            ' checked states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ConfigureColumns(GridView)
            GridControl.ForceInitialize()

            If strFilter <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(GridView, strFilter, strKeyColumn)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs even when Load fails, so the form's text is translated in every case.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub

#Region "TOOL_BUTTONS"

    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ' Rows are removed from the grid and their keys added to deletedKeys. The database
            ' changes only on the next save.
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, strKeyColumn)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Print and print preview both open the preview, from which printing happens.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    'CODDOWN_Bul
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    'CODDOWN_FILTER
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    'CODDOWN_KAYDET
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() Then SaveChanges(True)

    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error message for a row that fails ValidateRow.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow

        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Requires a value in one resolved column before a row can be committed.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144232469), e, True)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same confirmation as DeleteItem; only Yes proceeds.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, strKeyColumn)
        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    'CODDOWN_YENI
    Private Sub AddItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub RecordGridForm31_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds, F6 saves and F7 deletes, through the toolbar handlers.
        If e.KeyCode = Keys.F5 Then AddItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub TrimValueItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles TrimValueItem.ItemClick

        Try
            Dim value As String = String.Empty
            ' DBNull becomes an empty string before the value goes to the file browser.
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then value = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))))
            ' Whatever BrowseForExistingFile returns replaces the focused row's cell.
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(value, False, String.Empty))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TrimValueMenuItem_Click(sender As Object, e As EventArgs) Handles TrimValueMenuItem.Click
        TrimValueItem_ItemClick(Nothing, Nothing)
    End Sub

#End Region

#Region "EDITOR"

    'CODDOWN_EDIT_SATIR_BOY
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try

            ' Only text editors in columns whose Tag holds an Integer get a length limit.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then

                Dim editorProperties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                Dim column As GridColumn = GridView.FocusedColumn
                Dim arguments As Object() = New Object() {column.Tag}
                Dim copyBack As Boolean() = New Boolean() {True}
                ' Late-bound call to a Math member named by the resolved string, with the column's
                ' Tag as its argument. The result becomes the editor's MaxLength.
                Dim maxLength As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), arguments, Nothing, Nothing, copyBack)
                ' If the late binder reports the argument as passed by reference, the possibly
                ' changed value is written back to the Tag.
                If copyBack(0) Then column.Tag = arguments(0)
                editorProperties.MaxLength = CInt(maxLength)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)

        End Try

    End Sub

    'CODDOWN_WEBLINK
    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
                ' Late-bound call to a Process member named by the resolved string, passing the
                ' focused row's cell value. A DBNull cell skips it.
                NewLateBinding.LateCall(Nothing, GetType(Process), CallerVerifier.GetString2(-1144194790), New Object() {GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703)))}, Nothing, Nothing, Nothing, True)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenItem.ItemClick
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub
#End Region

#Region "CUSTOM_METHODS"

    'CUSTOM
    Private Sub LoadData()

        Try
            ' The wait form shows during the query and is always closed in Finally.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            ' Replacing the DataSource drops all unsaved grid edits, which is why deletedKeys is
            ' cleared with it.
            GridControl.DataSource = DataAccess2.FillDataTable(strQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub SaveChanges(reload As Boolean)

        Try
            ' Disabled during the save so that it cannot start twice, and re-enabled in Finally
            ' even if the save throws.
            SaveItem.Enabled = False
            ' Sends the changed grid rows and deletedKeys to the table in one call. Only a True
            ' result marks the form as saved.
            If GridHelper.SaveModifiedGridRows(Me, GridView, strTableName, strSelectSql, strKeyColumn, columnLists, columnNames, newValues, deletedKeys, Nothing, Nothing, False) Then
                isSaved = True
                ' Toolbar saves reload to show the stored data, while the closing save passes
                ' False because the form is going away.
                If reload Then LoadData()
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

#End Region

End Class
