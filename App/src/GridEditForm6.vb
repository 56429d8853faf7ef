' Edits the "Scadenze" table in a DevExpress grid, where rows can be added, edited, deleted,
' printed and saved back through GridHelper. Load checks the feature permission, reads the table
' schema, builds the SELECT, fills the grid and applies the column layout and toolbar toggles.
' Every save, from the toolbar, the context menu, F6 or the close prompt, goes through
' BarSalva_Click, which sets _dataChanged on success. On close, if data changed and a LookUpEdit
' was passed in, that lookup is refreshed and may be set to the highest key. Closing asks about
' unsaved changes unless _closed was set by a failed permission check.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridEditForm6
#Region " Istruzioni Private "

    ''' <summary>
    ''' Table name used both for the schema read and in the SQL built at load and at close.
    ''' </summary>
    Private _tableName As String = "Scadenze"
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema; a Nothing Fields list on it is treated as missing
    ''' read permission.
    ''' </summary>
    Private _objD_DataSource As ProcessingState.ColumnLists = Nothing
    Private _objL_ColumnDefList As List(Of String) = New List(Of String)
    Private _codice_modulo As String
    Private _key As String
    Private _active_user As String
    Private _active_id_utente As String
    Private _alterTable As String
    Private _sqlSelect As String
    Private _sqlWhere As String
    Private _orderBy As String
    Private _lookUp As LookUpEdit

    Private _objL_ColumnEdit As List(Of String) = New List(Of String)
    Private _objL_ColumnType As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Passed to the pending-change check, delete and save helpers; cleared on every reload so it
    ''' only covers the data now shown.
    ''' </summary>
    Private _objL_ColumnReserved As List(Of String) = New List(Of String)
    Private _objL_ColumnRequired As List(Of String) = New List(Of String)
    Private _objL_ColumnToDo As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Holds the grid row count right after the first load, not a real row handle; FormClosed
    ''' compares it with the current count to detect added rows.
    ''' </summary>
    Private _focusedRowHandle As Int32 = 0
    ''' <summary>
    ''' Set only after a successful save; FormClosed uses it to decide whether the caller's lookup
    ''' must be refreshed.
    ''' </summary>
    Private _dataChanged As Boolean = False
    ''' <summary>
    ''' Set when the permission check fails so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private _closed As Boolean = False

#End Region

    ''' <summary>
    ''' _codice_modulo "-1" means no row is focused on load; any other value is matched against the
    ''' _key column. A non-Nothing lookup is refreshed on close when data was saved.
    ''' </summary>
    Public Sub New(Optional _key As String = "Id", Optional _title As String = "", Optional _codice_modulo As String = "-1", Optional enable_find_button As Boolean = True, Optional enable_filter_button As Boolean = True, Optional enable_save_button As Boolean = True, Optional lookup As LookUpEdit = Nothing)

        InitializeComponent()
        Me._key = _key
        ' An empty title keeps the designer caption.
        If _title.Length > 0 Then Me.Text = _title
        Me._lookUp = lookup
        Me._codice_modulo = _codice_modulo

        If enable_find_button Then
            BarShowFindPanel.Visibility = BarItemVisibility.Always
        Else
            BarShowFindPanel.Visibility = BarItemVisibility.Never
        End If

        If enable_filter_button Then
            barShowGridSimboli.Visibility = BarItemVisibility.Always
        Else
            barShowGridSimboli.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub OB_Generale_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)
        If _dataChanged Then
            If Me._lookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_lookUp)
                ' Both conditions are evaluated since And does not short-circuit. Example: 5 rows
                ' at load gives _focusedRowHandle 5; after adding and saving a sixth, 6 > 5, so an
                ' invalid lookup gets MAX(Id) of the table.
                If Not GridHelper.ValidateLookUpEdit(_lookUp, String.Empty, False, False) And obj_ScadenzeView.DataRowCount > _focusedRowHandle Then _lookUp.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" + Me._key + ") FROM " + _tableName)
            End If
        End If

    End Sub

    Private Sub OB_Generale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Skips the prompt when Load already rejected the user.
            If _closed Then Return
            If GridHelper.HasPendingChangesOrDeletions(obj_ScadenzeView, _objL_ColumnReserved) Then
                Dim answer As System.Windows.Forms.DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Ci sono modifiche non salvate. Vuoi salvarle?"), TranslationModule.Translate("Salva"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' No closes without saving; Cancel keeps the form open.
                If answer = Windows.Forms.DialogResult.Yes Then
                    obj_ScadenzeView.CloseEditor()
                    ' Saves without reloading because the form is closing. If the current row
                    ' fails validation or the save fails, the form stays open.
                    If obj_ScadenzeView.UpdateCurrentRow() Then BarSalva_Click(False) Else e.Cancel = True
                    ' A save that left rows pending also keeps the form open.
                    If GridHelper.HasPendingChangesOrDeletions(obj_ScadenzeView, _objL_ColumnReserved) Then e.Cancel = True
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch : End Try

    End Sub

    ''' <summary>
    ''' Hides the key column and widens Denominazione; a missing column throws, and the remaining
    ''' settings are skipped silently.
    ''' </summary>
    Private Sub ConfigureColumns(view As GridView)
        Try
            obj_ScadenzeView.Columns("Id").Visible = False
            obj_ScadenzeView.Columns("Denominazione").Width = 130
        Catch : End Try
    End Sub
#Region " GESTIONE DELLA STANDARD_TOOLBAR PER VISIBILITA' PACCHETTI_ABILITAZIONI "

    Private Sub OB_Generale_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' 96 is the feature code checked against the enabled packages; the splash is closed
            ' first so the error box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(96, "Scadenze") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Il pacchetto richiesto non risulta attivo: ") + CStr(96) + " - Contattare l'assistenza: " + AppHelper.AppInfo, TranslationModule.Translate("Gestione scadenze"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closed = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 690, 600)
            _objD_DataSource = DataAccess2.GetTableSchema(_tableName)

            ' No fields means the schema could not be read, reported as denied access.
            If _objD_DataSource.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Accesso negato. Non si dispone dei permessi per la visualizzazione dei dati"), TranslationModule.Translate("Gestione scadenze"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("Denominazione", "Descrizione", _objD_DataSource)
            _alterTable = "ALTER TABLE " + _tableName
            _sqlWhere = String.Empty
            _orderBy = "Id"
            ' _sqlSelect is the query every reload runs, built from the table, the empty filter
            ' and the Id ordering.
            _sqlSelect = DataAccess.JoinNonEmpty("SELECT * FROM " + _tableName, _sqlWhere, _orderBy)

            Menu_LoadColumns()
            ' Snapshot of the row count after the first fill, compared at close.
            _focusedRowHandle = obj_ScadenzeView.DataRowCount

            GridHelper.ApplyColumnLayout(obj_ScadenzeView, _objD_DataSource, _objL_ColumnDefList)

            ' Sized from _objL_ColumnDefList, so these must follow ApplyColumnLayout; both are
            ' passed on to the save helper.
            _objL_ColumnEdit = DataAccess.CreateBlankStrings(_objL_ColumnDefList.Count)
            _objL_ColumnType = DataAccess.CreateBlankStrings(_objL_ColumnDefList.Count)

            obj_ScadenzeView.OptionsView.ColumnAutoWidth = True

            ' The toggle handlers are called directly to apply the toggles' initial checked state;
            ' they ignore sender and e, so Nothing is fine.
            Me.BarShowFindPanel_CheckedChanged(Nothing, Nothing)

            Me.barShowGridSimboli_CheckedChanged(Nothing, Nothing)

            Me.ConfigureColumns(obj_ScadenzeView)

            ' Forces the grid to build its rows now so FocusRowByValue can find the row for
            ' _codice_modulo.
            obj_ScadenzeGrid.ForceInitialize()
            If _codice_modulo <> "-1" Then GridHelper.FocusRowByValue(obj_ScadenzeView, _codice_modulo, Me._key)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error so the form is still translated.
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try

    End Sub

#End Region

#Region " Sezione menu principale'- inizio "

    ''' <summary>
    ''' Reloads the whole table into the grid behind a wait form. If the fill throws, the error is
    ''' swallowed and the grid keeps its previous data source.
    ''' </summary>
    Private Sub Menu_LoadColumns()

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            _objL_ColumnReserved.Clear()
            obj_ScadenzeGrid.DataSource = DataAccess2.FillDataTable(_sqlSelect, "gridview")
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub MenuReloadData(sender As Object, e As ItemClickEventArgs) Handles bbtnReloadData.ItemClick
        Menu_LoadColumns()
    End Sub

    Private Sub MenuDeleteAll(sender As Object, e As ItemClickEventArgs) Handles BarButtonElimina.ItemClick
        Try
            ' Only Yes goes on; No, Cancel and closing the box all abort.
            If XtraMessageBox.Show(TranslationModule.Translate("Attenzione, stai cercando di eliminare manualmente tutti gli elementi, vuoi continuare?"), TranslationModule.Translate("Elimina"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(obj_ScadenzeView, _objL_ColumnReserved, Me._key)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Both print buttons show the same grid preview.
    ''' </summary>
    Private Sub MenuStampaGriglia_Click(sender As Object, e As ItemClickEventArgs) Handles btnStampaGriglia.ItemClick, btnStampaOrdine.ItemClick
        obj_ScadenzeView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Keeps the find panel permanently shown or fully disabled, following the toolbar toggle.
    ''' </summary>
    Private Sub BarShowFindPanel_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarShowFindPanel.CheckedChanged
        If BarShowFindPanel.Checked Then
            obj_ScadenzeView.OptionsFind.AllowFindPanel = True
            obj_ScadenzeView.OptionsFind.AlwaysVisible = True
            obj_ScadenzeView.ShowFindPanel()
        Else
            obj_ScadenzeView.OptionsFind.AllowFindPanel = False
            obj_ScadenzeView.OptionsFind.AlwaysVisible = False
            obj_ScadenzeView.HideFindPanel()
        End If
    End Sub

    Private Sub barShowGridSimboli_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles barShowGridSimboli.CheckedChanged
        obj_ScadenzeView.OptionsView.ShowAutoFilterRow = barShowGridSimboli.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell first; UpdateCurrentRow raises ValidateRow and returns
    ''' False on a failed row, in which case nothing is saved.
    ''' </summary>
    Private Sub BarButtonSalva_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonSalva.ItemClick
        obj_ScadenzeView.CloseEditor()
        If obj_ScadenzeView.UpdateCurrentRow Then
            BarSalva_Click(True)
        End If
    End Sub

    ''' <summary>
    ''' reloadData is False when called from FormClosing, since the grid is about to go away.
    ''' </summary>
    Private Sub BarSalva_Click(reloadData As Boolean)

        Try
            ' Disabled during the save so a second click cannot start another save; Finally turns
            ' it back on even after an error.
            BarButtonSalva.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, obj_ScadenzeView, _tableName, _alterTable, Me._key, _objD_DataSource, _objL_ColumnDefList, _objL_ColumnEdit, _objL_ColumnReserved, Nothing, Nothing, False) Then
                _dataChanged = True
                ' Carica Dati 
                If reloadData Then Menu_LoadColumns()

            End If
        Catch
        Finally
            BarButtonSalva.Enabled = True
        End Try

    End Sub

    Private Sub OnDataGridCellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles obj_ScadenzeView.CellValueChanged

    End Sub

    Private Sub OnDataGridInvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles obj_ScadenzeView.InvalidRowException
        ' Suppresses the grid's own error handling for rows rejected by ValidateRow; the failure
        ' shows through UpdateCurrentRow returning False.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub OnDataGridValidateRow(sender As Object, e As ValidateRowEventArgs) Handles obj_ScadenzeView.ValidateRow

        Try
            Dim view As GridView = CType(sender, GridView)
            ' Rows with an empty Denominazione are rejected.
            GridHelper.ValidateColumnNotEmpty(view, "Denominazione", e, True)
        Catch : End Try

    End Sub

    Private Sub obj_ScadenzeGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles obj_ScadenzeGrid.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            ' The Delete key uses the same confirmation and helper as MenuDeleteAll.
            If XtraMessageBox.Show(TranslationModule.Translate("Attenzione, stai cercando di eliminare manualmente tutti gli elementi, vuoi continuare?"), TranslationModule.Translate("Elimina"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(obj_ScadenzeView, _objL_ColumnReserved, Me._key)
        End If
    End Sub

#End Region

#Region " ContextMenu principale - inizio "

    Private Sub mnuSave_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        BarButtonSalva_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub mnuDelete_Click(sender As Object, e As EventArgs) Handles EliminaToolStripMenuItem.Click
        MenuDeleteAll(Nothing, Nothing)
    End Sub

    Private Sub mnuAddRow_Click(sender As Object, e As EventArgs) Handles AggiungiToolStripMenuItem.Click
        obj_ScadenzeView.AddNewRow()
    End Sub

    Private Sub mnuSelectall_Click(sender As Object, e As EventArgs) Handles mnuRiepilogoSelectAll.Click
        obj_ScadenzeView.SelectAll()
    End Sub

    Private Sub mnuCancella_Click(sender As Object, e As EventArgs) Handles ClearAllToolStripMenuItem.Click
        obj_ScadenzeView.ClearSelection()
    End Sub

    Private Sub BarAddNewRow_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barAddNewRow.ItemClick
        obj_ScadenzeView.AddNewRow()
    End Sub

    Private Sub OnDataGridInitNewRow(sender As Object, e As InitNewRowEventArgs) Handles obj_ScadenzeView.InitNewRow

    End Sub

    Private Sub OnDataGridShownEditor(sender As Object, e As EventArgs) Handles obj_ScadenzeView.ShownEditor

        Try

            ' An integer Tag on the focused column is used as its maximum text length.
            If TypeOf obj_ScadenzeView.FocusedColumn.Tag Is Integer Then
                If TypeOf obj_ScadenzeView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim properties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(obj_ScadenzeView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    ' Abs accepts negative tags too: a Tag of -50 gives MaxLength 50. Editors
                    ' other than TextEdit are left unchanged.
                    properties.MaxLength = Math.Abs(obj_ScadenzeView.FocusedColumn.Tag)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Dimensione massima caratteri: " + ex.Message.ToString(), 10000)
        End Try

    End Sub

    Private Sub OB_Generale_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes after confirmation, the same paths as the toolbar
        ' buttons.
        If (e.KeyCode = Keys.F5) Then Me.BarAddNewRow_ItemClick(Nothing, Nothing)
        If (e.KeyCode = Keys.F6) Then Me.BarButtonSalva_ItemClick(Nothing, Nothing)
        If (e.KeyCode = Keys.F7) Then Me.MenuDeleteAll(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a file browser starting from the focused row's Denominazione, with DBNull treated as
    ''' empty, and writes the chosen value back into that cell.
    ''' </summary>
    Private Sub RestoreGrid(sender As Object, e As ItemClickEventArgs)

        Try
            Dim _currFirstLayout As String = String.Empty
            If obj_ScadenzeView.GetRowCellValue(obj_ScadenzeView.FocusedRowHandle, obj_ScadenzeView.Columns("Denominazione")) IsNot DBNull.Value Then _currFirstLayout = CStr(obj_ScadenzeView.GetRowCellValue(obj_ScadenzeView.FocusedRowHandle, obj_ScadenzeView.Columns("Denominazione")))
            obj_ScadenzeView.SetRowCellValue(obj_ScadenzeView.FocusedRowHandle, obj_ScadenzeView.Columns("Denominazione"), AppHelper.BrowseForExistingFile(_currFirstLayout, False, String.Empty))

        Catch : End Try

    End Sub

#End Region

End Class
