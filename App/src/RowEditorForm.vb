' Shows the rows of the MainTable table in a DevExpress grid where the user can add, edit, delete
' and save them, and can refresh a calling LookUpEdit afterwards. The constructor stores options
' and sets which toolbar items are visible. Load checks the feature permission, reads the schema,
' builds the select query and fills the grid through ReloadGrid. Edits stay in the grid until the
' save button or the closing prompt calls MsgUpdateDGSaveOrExit. That method passes the pending
' deletions collected by the delete handlers to GridHelper.SaveModifiedGridRows, and ReloadGrid
' clears that list. A successful save sets m_bIsUpdated, which FormClosed reads to decide whether
' to refresh the LookUpEdit.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public Class RowEditorForm
    ''' <summary>
    ''' Defaults open the form keyed on the "Id" column with no initial focus ("-1"). The visibility
    ''' settings must come after InitializeComponent, because the bar items are created there.
    ''' </summary>
    Sub New(Optional ByVal SelectedCellColumn As String = "Id", Optional ByVal TabName As String = "", Optional ByVal FocusedId As String = "-1",
            Optional ByVal ShowEditButton As Boolean = True, Optional ByVal ShowCopyButton As Boolean = True, Optional ByVal ShowNewButton As Boolean = True,
            Optional ByVal EditControl As LookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        m_SelectedCellColumnName = SelectedCellColumn
        ' An empty TabName keeps the caption set in the designer.
        If TabName.Length > 0 Then Me.Text = TabName
        m_EditControl = EditControl
        ' This value is kept until Load, which looks for the row whose m_SelectedCellColumnName
        ' value equals it; "-1" skips that search.
        CurrencySifreTable = FocusedId
        ' ShowEditButton toggles the search panel item, ShowCopyButton the filter row item and
        ' ShowNewButton the add-row items.
        If ShowEditButton Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If ShowCopyButton Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
        If ShowNewButton Then AddRowItem.Visibility = BarItemVisibility.Always Else AddRowItem.Visibility = BarItemVisibility.Never
        ' The context-menu add item follows the same flag as the toolbar add item.
        AddRowMenuItem.Visible = ShowNewButton

    End Sub
    Dim m_EditControl As LookUpEdit
    ''' <summary>
    ''' Table name used for the schema lookup, the select query, the save and the post-close scalar
    ''' query.
    ''' </summary>
    Dim MainTable As String = "DovizKurlari"
    ''' <summary>
    ''' Filled in Load. If its Fields is Nothing, the form shows an error and closes.
    ''' </summary>
    Dim MaViewInfo As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its Count sets the size of the read and write lists.
    ''' </summary>
    Dim m_ColumnsList As List(Of String) = New List(Of String)
    Dim m_SelectedCellColumnName As String
    Dim CurrencySifreTable As String
    Dim CurrencySifreReadTable As String
    Dim m_SelectQuery As String
    Dim CurrencySifreWriteTable As String
    Dim CurrencySifreReadColumn As String
    Dim CurrencySifreReadDataList As List(Of String) = New List(Of String)
    Dim CurrencySifreWriteDataList As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key values of rows deleted in the grid but not yet saved. Delete handlers add to it, the
    ''' save consumes it and ReloadGrid clears it.
    ''' </summary>
    Dim CurrencySifreDeletedDataList As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Row count taken right after the first load. FormClosed compares the final row count with it.
    ''' </summary>
    Dim CurrencySifreFocusedId As Int32 = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success, so the lookup refresh in FormClosed
    ''' happens only if something was saved.
    ''' </summary>
    Dim m_bIsUpdated As Boolean = False
    ''' <summary>
    ''' Set when Load refuses access, so FormClosing closes the form without the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim m_Form_Kapat As Boolean = False
    ''' <summary>
    ''' Window bounds are stored on every close. The lookup work runs only after a successful save
    ''' and only when a LookUpEdit was passed in.
    ''' </summary>
    Private Sub RowEditorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If m_bIsUpdated = True Then
            If m_EditControl IsNot Nothing Then
                GridHelper.RefreshLookUpValue(m_EditControl)
                ' Example: 5 rows at load and 6 at close. If the lookup's current value no longer
                ' validates, the edit value is replaced by a scalar read built from the key column
                ' and MainTable.
                If Not GridHelper.ValidateLookUpEdit(m_EditControl, String.Empty, False, False) And GridView.DataRowCount > CurrencySifreFocusedId Then
                    m_EditControl.EditValue = DataAccess2.ExecuteScalarInt("" & m_SelectedCellColumnName & "" & MainTable)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The prompt offers Yes, No and Cancel, with No as the default button. No closes and discards
    ''' the edits, and Cancel keeps the form open.
    ''' </summary>
    Private Sub RowEditorForm_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If m_Form_Kapat = True Then
                Exit Sub
            End If
            If GridHelper.HasPendingChangesOrDeletions(GridView, CurrencySifreDeletedDataList) = True Then
                Dim dnans As Integer = CInt(DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("DegisiklikleriKaydetmekIster") _
                                                                                  , TranslationModule.Translate("Uyari"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                If dnans = System.Windows.Forms.DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' CloseEditor commits the cell being typed in. If the row then fails
                    ' validation or the save fails, closing is cancelled with the edits intact.
                    If GridView.UpdateCurrentRow() Then
                        ' False skips the reload, since the form is about to close.
                        MsgUpdateDGSaveOrExit(False)
                        ' If changes or deletions are still pending after the save attempt,
                        ' closing is stopped so they are not lost.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, CurrencySifreDeletedDataList) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf dnans = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hides the key column and sets fixed widths. If a named column is missing, it throws and the
    ''' remaining settings are skipped without a message.
    ''' </summary>
    Private Sub GridView1_CellFocusFastSet(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Id").Visible = False
            GridView.Columns("Aktif").Width = 130
            GridView.Columns("AktifKullanım").Width = 300
        Catch ex As Exception
        End Try
    End Sub
    Private Sub mat_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Try
            ' When feature 77 is not allowed, the wait form is closed before the error message is
            ' shown. The flag then lets Close bypass the save prompt.
            If Not MainMenuHelper.IsFeatureAllowed(77, "AktifMatbuKullanıcılar") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("") & CStr(77) & "" & AppHelper.AppInfo, TranslationModule.Translate("Uyari"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                m_Form_Kapat = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            MaViewInfo = DataAccess2.GetTableSchema(MainTable)

            ' Without schema fields, neither the layout nor the save can work, so the form is
            ' closed.
            If MaViewInfo.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("KullaniciYetkileriHazirlanmamis"), TranslationModule.Translate("Uyari"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()

            End If
            ' These layout values are written into MaViewInfo before ApplyColumnLayout reads it
            ' below.
            GridHelper.SetColumnLayoutValue("Aktif", "", MaViewInfo)
            GridHelper.SetColumnLayoutValue("AktifKullanım", "", MaViewInfo)

            CurrencySifreReadTable = "GridControl" & "+" & MainTable
            CurrencySifreWriteTable = String.Empty
            CurrencySifreReadColumn = "Id"
            ' The query is built once here and reused by every later ReloadGrid call.
            m_SelectQuery = DataAccess.JoinNonEmpty(CurrencySifreReadTable, CurrencySifreWriteTable, CurrencySifreReadColumn)
            ReloadGrid()
            ' Taken after the first fill, so it counts only rows that came from the database.
            CurrencySifreFocusedId = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, MaViewInfo, m_ColumnsList)
            ' One blank entry per laid-out column. For example, 3 columns give 3 empty strings.
            CurrencySifreReadDataList = DataAccess.CreateBlankStrings(m_ColumnsList.Count)
            CurrencySifreWriteDataList = DataAccess.CreateBlankStrings(m_ColumnsList.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers directly makes the grid match the initial checked state
            ' of the bar items.
            ShowFindPanel_CheckedChanged(Nothing, Nothing)
            ShowAutoFilterRow_CheckedChanged(Nothing, Nothing)
            ' Runs after ApplyColumnLayout, so its visibility and width settings are the ones
            ' kept.
            GridView1_CellFocusFastSet(GridView)
            ' The grid is initialized before FocusRowByValue searches its rows.
            DataGrid.ForceInitialize()
            If Not CurrencySifreTable = "-1" Then
                GridHelper.FocusRowByValue(GridView, CurrencySifreTable, m_SelectedCellColumnName)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading fails or the form is closing.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    Private Sub ReloadGrid()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A reload repopulates the grid from the database, so deletions not yet saved are
            ' dropped. A failed query keeps the previous rows and their pending deletions.
            Dim table As DataTable = DataAccess2.FillDataTable(m_SelectQuery, "")
            If table Is Nothing Then Exit Sub
            CurrencySifreDeletedDataList.Clear()
            DataGrid.DataSource = table
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The wait form is closed even if the query fails.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ReloadItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        ReloadGrid()
    End Sub
    ''' <summary>
    ''' Only Yes goes ahead; No and Cancel both leave the rows untouched. The keys of the removed
    ''' rows are recorded for the next save.
    ''' </summary>
    Private Sub btnDeleteSelectedRow_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("VeriTabanindanSilinecekSonrakienGeri"),
                                                          TranslationModule.Translate("Uyari"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(GridView, CurrencySifreDeletedDataList, m_SelectedCellColumnName)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together, so the find panel is either fixed
    ''' open or unavailable.
    ''' </summary>
    Private Sub ShowFindPanel_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub
    Private Sub ShowAutoFilterRow_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor commits the cell being edited. UpdateCurrentRow returns False when ValidateRow
    ''' rejects the row, and then nothing is saved.
    ''' </summary>
    Private Sub SaveRowItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveRowItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() Then
            MsgUpdateDGSaveOrExit(True)
        End If
    End Sub
    ''' <summary>
    ''' The save button is disabled while saving so it cannot be triggered again, and the Finally
    ''' block re-enables it. EventState is True for an explicit save, which reloads the grid, and
    ''' False during closing.
    ''' </summary>
    Private Sub MsgUpdateDGSaveOrExit(ByVal EventState As Boolean)
        Try
            SaveRowItem.Enabled = False
            ' The grid, schema, column list, read list and pending deletions all go to one helper.
            ' Only a True result marks the form as updated.
            If GridHelper.SaveModifiedGridRows(Me, GridView, MainTable, CurrencySifreReadTable, m_SelectedCellColumnName, MaViewInfo, m_ColumnsList, CurrencySifreReadDataList, CurrencySifreDeletedDataList, Nothing, Nothing, False) = True Then
                m_bIsUpdated = True
                If EventState Then
                    ReloadGrid()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveRowItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' NoAction suppresses the default error dialog for a rejected row, so the row stays focused
    ''' without a message.
    ''' </summary>
    Private Sub GridView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The row is rejected when Aktif is empty.
            GridHelper.ValidateColumnNotEmpty(view, "Aktif", e, True)
        Catch ex As System.Exception
        End Try

    End Sub
    ''' <summary>
    ''' The Delete key asks the same question as the toolbar delete button and uses the same removal
    ''' path.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("VeriTabanindanSilinecekSonrakienGeri") _
                                   , TranslationModule.Translate("Uyari"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, CurrencySifreDeletedDataList, m_SelectedCellColumnName)
            End If
        End If
    End Sub
    Private Sub SaveRowMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveRowMenuItem.Click
        SaveRowItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub MenuDelete_Click(sender As System.Object, e As System.EventArgs) Handles DeleteMenuItem.Click
        btnDeleteSelectedRow_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub NewRow_Click(sender As System.Object, e As System.EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub
    Private Sub SelectAll_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub
    Private Sub ClearSelection_Click(sender As System.Object, e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub
    Private Sub btnMsAddNewRow_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, reusing the toolbar handlers.
    ''' </summary>
    Private Sub RowEditorForm_KeyDown(sender As System.Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            btnMsAddNewRow_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            btnDeleteSelectedRow_ItemClick(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' The current AktifKullanım value is the starting point for the file browser, or an empty
    ''' string when the cell holds DBNull. The chosen result is written back into the cell.
    ''' </summary>
    Private Sub SetActive_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MaxLengthItem.ItemClick
        Try
            Dim tmpAktif As String = String.Empty
            If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("AktifKullanım")) Is System.DBNull.Value Then tmpAktif = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("AktifKullanım")))
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("AktifKullanım"), AppHelper.BrowseForExistingFile(tmpAktif, False, String.Empty))
        Catch ex As System.Exception
        End Try
    End Sub
    Private Sub SetActive_Click(sender As System.Object, e As System.EventArgs) Handles FillCellMenuItem.Click
        SetActive_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' A column whose Tag holds an Integer limits its text editor to that many characters. For
    ''' example, a Tag of 50 stops typing at 50 characters, while other columns keep the editor's
    ''' default limit.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As System.Object, e As System.EventArgs) Handles GridView.ShownEditor
        Try
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf (GridView.ActiveEditor) Is TextEdit Then
                Dim ActiveEditorPro As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                ActiveEditorPro.MaxLength = Math.Min(CInt(GridView.FocusedColumn.Tag), Integer.MaxValue)
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("Editör özellikleri atarken hata oluştu ." + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenForm(sender As System.Object, e As System.EventArgs) Handles OpenMenuItem.Click
        Try
            ' The AktifKullanım cell value is passed to Process.Start. A DBNull cell is skipped,
            ' and any failure is ignored without a message.
            If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("AktifKullanım")) Is System.DBNull.Value Then Process.Start(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("AktifKullanım")))
        Catch ex As System.Exception
        End Try
    End Sub
    Private Sub Tools_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        OpenForm(Nothing, Nothing)
    End Sub
End Class
