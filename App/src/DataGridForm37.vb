' Edits the RefJenisPenerimaan reference table in a grid. It can be opened from a lookup editor or
' a repository lookup, which it refreshes after a save. Load checks access to feature 85, reads
' the table schema, builds the query (optionally filtered by MadrasahId), fills the grid, then
' applies captions, lookups and column settings. Row deletions are only gathered in deletedKeys
' and are written together with edits when sSimpan runs, while every refresh empties that list.
' Closing asks to save pending work, and after any successful save the closed handler refreshes
' the caller's lookup.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm37

#Region "Deklarasi"
    ''' <summary>
    ''' Lookup editor that opened this form; after a save it is refreshed and may be given the
    ''' highest key if rows were added.
    ''' </summary>
    Private sourceLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Used for the schema read, the row query, the save and the MAX key query on close.
    ''' </summary>
    Private tableName As String = "RefJenisPenerimaan"
    ''' <summary>
    ''' Schema from GetTableSchema; a Nothing Fields member aborts loading.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout during load; its count sizes valueList and textList, and it is
    ''' handed to the save routine.
    ''' </summary>
    Private columnNames As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Key column name, "Id" by default; used for deleting, saving, focusing and the MAX query on
    ''' close.
    ''' </summary>
    Private keyField As String
    Private displayField As String
    ''' <summary>
    ''' Key of the row to focus after load; "-1" means no row is focused.
    ''' </summary>
    Private focusValue As String
    Private selectClause As String
    Private selectSql As String
    Private whereClause As String
    Private orderField As String

    Private valueList As List(Of String) = New List(Of String)
    Private textList As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet removed from the table; sRefresh clears it,
    ''' so a reload forgets unsaved deletions.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)

    Private sourceRepositoryLookUp As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count taken once, right after the first fill; a larger count on close means rows were
    ''' added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Becomes True only when SaveModifiedGridRows reports success and is never reset, so one good
    ''' save makes the close handler refresh the caller's lookups.
    ''' </summary>
    Private dataSaved As Boolean = False

    Private typeLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private depositLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private numberEdit As RepositoryItemTextEdit

    ''' <summary>
    ''' Lets FormClosing skip the save prompt when the form closes because access was refused.
    ''' </summary>
    Private accessDenied As Boolean = False
    ''' <summary>
    ''' A value above 0 adds a MadrasahId condition to the query; 0 or less loads every row.
    ''' </summary>
    Private filterId As Integer
#End Region

#Region "New"
    ''' <summary>
    ''' Only stores the caller's options and sets toolbar visibility; the query and grid are built
    ''' later in the Load handler. An empty caption keeps the designer title.
    ''' </summary>
    Public Sub New(Optional keyFieldName As String = "Id", Optional formCaption As String = "", Optional displayFieldName As String = "", Optional focusRowValue As String = "-1",
                   Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showExtra As Boolean = True, Optional sourceEdit As LookUpEdit = Nothing, Optional sourceRepository As RepositoryItemLookUpEdit = Nothing, Optional filterValue As Integer = 0)
        InitializeComponent()
        keyField = keyFieldName

        filterId = filterValue

        If formCaption.Length > 0 Then Me.Text = formCaption

        sourceLookUpEdit = sourceEdit
        sourceRepositoryLookUp = sourceRepository
        focusValue = focusRowValue
        displayField = displayFieldName

        ' This only hides the toolbar toggle; whether the find panel shows depends on the toggle's
        ' Checked state, applied by CheckFind during load.
        If showFindPanel Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub
#End Region

#Region "Form Closed"
    ''' <summary>
    ''' Saves the window bounds for RestoreFormBounds, then updates the caller only when something
    ''' was saved.
    ''' </summary>
    Private Sub DataGridForm37_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved Then
            If sourceLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(sourceLookUpEdit)
                ' Both conditions must hold: e.g. if the grid had 10 rows at load and 12 now and
                ' the caller's current value fails ValidateLookUpEdit, the caller is set to
                ' MAX(keyField) of the table.
                If Not GridHelper.ValidateLookUpEdit(sourceLookUpEdit, String.Empty, False, False) And GridView.DataRowCount > initialRowCount Then
                    sourceLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & keyField & ") FROM " & tableName)
                End If
            End If
            ' Reinitialised so grid columns using this repository see the new or changed rows.
            If sourceRepositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(sourceRepositoryLookUp)
        End If
    End Sub

    Private Sub DataGridForm37_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If accessDenied Then Return
            ' Yes commits the open editor and saves without reloading, No closes and drops the
            ' changes, Cancel keeps the form open; No is the default button.
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Data belum disimpan. Simpan perubahan?"), TranslationModule.Translate("Simpan Data"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' If the current row fails validation or the save fails, the form stays
                    ' open.
                    If GridView.UpdateCurrentRow() Then sSimpan(False) Else e.Cancel = True
                    ' sSimpan returns nothing, so the pending state is checked again after it and
                    ' the form stays open if anything is still unsaved.
                    If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "Kolom"
    ''' <summary>
    ''' Works on GridView directly. A missing column throws, and the empty Catch then skips every
    ''' setting after that point.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("SPKBID").Visible = False
            GridView.Columns("Id").Width = 50
            GridView.Columns("Nama").Width = 200
            GridView.Columns("JumlahPenerimaan").Width = 100
            GridView.Columns("JumlahTitipan").Width = 100
            GridView.Columns("LinkXLS").Width = 90
            GridView.Columns("LinkXLS").OptionsColumn.AllowEdit = False

            ' The two-decimal editor is added to the grid's repository before it is assigned to
            ' LinkXLS.
            numberEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, 2)
            DataGrid.RepositoryItems.Add(numberEdit)

            GridView.Columns("LinkXLS").ColumnEdit = numberEdit
            GridHelper.FormatNumericColumnDecimals(GridView, "LinkXLS", 2)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup keeps its query in Tag and binds SPKBID as value and Nama or Uraian as display
    ''' text, so the two amount columns store an SPKBID and show the matching name.
    ''' </summary>
    Private Sub BindLookUps()
        Try
            ' The column aliases are translated so the popup headers follow the interface
            ' language.
            typeLookUp.Tag = "SELECT SPKBID, Nama, Kode AS [" & TranslationModule.Translate("Kode") & "], Keterangan AS [" & TranslationModule.Translate("Keterangan") & "], Status AS [" & TranslationModule.Translate("Status") & "] FROM RefJenisPenerimaan"
            GridHelper.BindRepositoryLookUpFromFile(typeLookUp, CStr(typeLookUp.Tag), "SPKBID", "Nama", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(typeLookUp)
            GridView.Columns("JumlahPenerimaan").ColumnEdit = typeLookUp

            depositLookUp.Tag = "SELECT SPKBID, " & DataAccess.FormatLabelText("Uraian", String.Empty, False) & " FROM RefTitipan"
            GridHelper.BindRepositoryLookUpFromFile(depositLookUp, CStr(depositLookUp.Tag), "SPKBID", "Uraian", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(depositLookUp)
            GridView.Columns("JumlahTitipan").ColumnEdit = depositLookUp
        Catch
        End Try
    End Sub
#End Region

#Region "Form Load"
    Private Sub fxLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' When access is refused, accessDenied lets FormClosing skip the unsaved-data prompt
            ' for this close.
            If Not MainMenuHelper.IsFeatureAllowed(85, "Referensi") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Akses terlarang ID ") & CStr(85) & " - " & AppHelper.AppInfo, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                accessDenied = True
                Me.Close()
            End If

            ' Restores the bounds that the FormClosed handler stores with SaveFormBounds.
            FormLauncher.RestoreFormBounds(Me, 960, 700)

            columnLists = DataAccess2.GetTableSchema(tableName)

            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Eksekusi tabel gagal"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' Captions are written into columnLists here, before ApplyColumnLayout reads them.
            GridHelper.SetColumnLayoutValue("Id", "Kode", columnLists)
            GridHelper.SetColumnLayoutValue("Nama", "Nama Penerimaan", columnLists)
            GridHelper.SetColumnLayoutValue("JumlahPenerimaan", "Jumlah Penerimaan", columnLists)
            GridHelper.SetColumnLayoutValue("JumlahTitipan", "Jumlah Titipan", columnLists)
            GridHelper.SetColumnLayoutValue("LinkXLS", "Link XLS", columnLists)

            selectClause = "SELECT * FROM " & tableName
            ' The always-true condition lets the MadrasahId filter be appended with AND without
            ' checking for an existing WHERE; with filterId 3 the pieces are "SELECT * FROM
            ' RefJenisPenerimaan", " WHERE 1 = 1 AND MadrasahId = 3" and "SPKBID".
            whereClause = " WHERE 1 = 1"
            If filterId > 0 Then
                whereClause &= " AND MadrasahId = " & CStr(filterId)
            End If
            orderField = "SPKBID"
            selectSql = DataAccess.JoinNonEmpty(selectClause, whereClause, orderField)

            sRefresh()

            ' Taken right after the first fill and before any edit, for the comparison in the
            ' FormClosed handler.
            initialRowCount = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, columnLists, columnNames)

            ' Must follow ApplyColumnLayout, which fills columnNames; sizing earlier would give
            ' empty lists.
            valueList = DataAccess.CreateBlankStrings(columnNames.Count)
            textList = DataAccess.CreateBlankStrings(columnNames.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' Called directly because CheckedChanged fires only on a change, so the designer's
            ' initial states would otherwise not be applied.
            CheckFind(Nothing, Nothing)
            CheckFilter(Nothing, Nothing)

            BindLookUps()
            ConfigureColumns(GridView)

            ' Forces the grid to build its rows so FocusRowByValue can find the requested key.
            DataGrid.ForceInitialize()

            If focusValue <> "-1" Then GridHelper.FocusRowByValue(GridView, focusValue, keyField)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
#End Region

#Region "Refresh"

    ''' <summary>
    ''' Replaces the whole DataSource, which also drops unsaved edits along with the deletion list;
    ''' on error the old source stays and the failure is not reported.
    ''' </summary>
    Private Sub sRefresh()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(selectSql, "OrderBy DESC")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' Focus is restored by row handle, not by key, so a different record can be focused if
            ' the reload changed row order or count.
            Dim idx As Integer = GridView.FocusedRowHandle
            sRefresh()
            GridView.FocusedRowHandle = idx
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch
        End Try
    End Sub

#End Region

#Region "Delete"
    ''' <summary>
    ''' Only Yes deletes; rows leave the grid and their keys go into deletedKeys, and the table
    ''' changes only when sSimpan runs.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Yakin menghapus data?"), TranslationModule.Translate("Hapus Data"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key on the grid uses the same confirmation and collection as the toolbar button.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Yakin menghapus data?"), TranslationModule.Translate("Hapus Data"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
            End If
        End If
    End Sub
#End Region

#Region "Print"
    Private Sub PrintPreview(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub
#End Region

#Region "Find"
    ''' <summary>
    ''' The find panel is allowed, pinned and shown together, or disallowed, unpinned and hidden
    ''' together, so its state always matches the toggle.
    ''' </summary>
    Private Sub CheckFind(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
#End Region

#Region "Filter"
    Private Sub CheckFilter(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
#End Region

#Region "Simpan"
    ''' <summary>
    ''' CloseEditor pushes the cell edit into the row, and UpdateCurrentRow runs
    ''' GridView_ValidateRow; a False result means the row is invalid and nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then
            sSimpan(True)
        End If
    End Sub

    ''' <summary>
    ''' reload is True from the toolbar, to refill the grid after saving, and False from
    ''' FormClosing, where the form is about to close; the button is disabled during the save and
    ''' re-enabled in Finally even on error.
    ''' </summary>
    Private Sub sSimpan(ByVal reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, selectClause, keyField, columnLists, columnNames, valueList, deletedKeys, Nothing, Nothing, False) Then
                dataSaved = True
                If reload Then
                    ReloadItem_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
#End Region

#Region "Validation"
    ''' <summary>
    ''' Suppresses the grid's default error dialog; the invalid row keeps focus until the user
    ''' corrects it or cancels the edit.
    ''' </summary>
    Private Sub InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' All five columns are required; each check can mark e as invalid, which makes
    ''' UpdateCurrentRow return False.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, "Id", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Nama", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "JumlahPenerimaan", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "JumlahTitipan", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "LinkXLS", e, True)
        Catch
        End Try
    End Sub
#End Region

#Region "Popup Menu Grid Button"
    ''' <summary>
    ''' The popup menu items call the toolbar handlers so both paths behave the same.
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub ShowDetailMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowDetailMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub
#End Region

#Region "Tambah"
    Private Sub AddRowItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub
#End Region

#Region "Keyboard Shortcut"
    ''' <summary>
    ''' Form-level shortcuts: F5 adds a row, F6 saves and F7 deletes, each through the toolbar
    ''' handlers.
    ''' </summary>
    Private Sub DataGridForm37_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
#End Region

#Region "Detail"
    ''' <summary>
    ''' A row whose SPKBID is DBNull is skipped; otherwise the lookup grid opens for that SPKBID.
    ''' </summary>
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("SPKBID")) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("SPKBID"))), DataGrid, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
    End Sub
#End Region

End Class
