' Shows the rows of the Sedi table in an editable grid, where the user can add, edit, delete and
' save rows. Load first checks a permission and reads the table schema, then builds the query,
' fills the grid and applies the column layout. Grid edits and the keys in deletedKeys stay
' pending until SaveChanges hands them to GridHelper.SaveModifiedGridRows. Closing offers to save
' pending work and then refreshes any lookup that opened the form. While open, the form registers
' itself in ServiceRegistry and keeps an owned RecordListForm7 that follows the focused row.
Imports System.Data.OleDb
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports MySql.Data.MySqlClient

Public NotInheritable Class PageListForm
    Private ownerLookUp As LookUpEdit
    ''' <summary>
    ''' Schema identifier passed both to DataAccess2.GetTableSchema and to the save call, so reading
    ''' and writing use the same column description.
    ''' </summary>
    Private schemaName As String = "63468820"
    ''' <summary>
    ''' Stays Nothing until Load runs; a result whose Fields is Nothing means the schema was not
    ''' found and the form closes.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled through GridHelper.ApplyColumnLayout during Load; its Count then sizes columnValues
    ''' and columnDefaults.
    ''' </summary>
    Private columnNames As List(Of String) = New List(Of String)
    Private auxText1 As String
    Private keyField As String
    Private auxText2 As String
    Private searchValue As String
    Private tableName As String
    Private sourceQuery As String
    Private whereClause As String
    Private orderField As String
    Private columnValues As List(Of String) = New List(Of String)
    Private columnDefaults As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid and not yet saved; every LoadData clears it, so reloading
    ''' before a save discards pending deletions.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private spareList1 As List(Of String) = New List(Of String)
    Private spareList2 As List(Of String) = New List(Of String)
    Private ownerRepositoryLookUp As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set to True only when permission is denied, so FormClosing closes without asking to save.
    ''' </summary>
    Private status As Boolean = False

    ''' <summary>
    ''' The default initialValue "-1" is not empty, so Load still calls FocusRowByValue with "-1" on
    ''' keyField; only an explicit empty string skips the search. The title replaces Text only when
    ''' it is non-empty.
    ''' </summary>
    Public Sub New(Optional keyFieldName As String = "Id", Optional title As String = "", Optional initialValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional allowEdit As Boolean = True, Optional lookUp As LookUpEdit = Nothing, Optional repositoryLookUp As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        keyField = keyFieldName
        If title.Length > 0 Then
            Me.Text = title
        End If
        ownerLookUp = lookUp
        ownerRepositoryLookUp = repositoryLookUp
        searchValue = initialValue
        ' These settings only show or hide the toolbar items; Load applies their checked state to
        ' the grid.
        If showFindPanel = True Then
            Me.GetFindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.GetFindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If showAutoFilter = True Then
            Me.GetAutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.GetAutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Clears the registry slot set in Load and stores the window bounds. It then refreshes the
    ''' lookups passed to the constructor, so rows added or changed here appear in them.
    ''' </summary>
    Private Sub PageListForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetPageListForm(Nothing)
        FormLauncher.SaveFormBounds(Me)
        If Not ownerLookUp Is Nothing Then
            GridHelper.RefreshLookUpValue(ownerLookUp)
        End If
        If Not ownerRepositoryLookUp Is Nothing Then
            GridHelper.InitLookUpRepository(ownerRepositoryLookUp)
        End If
    End Sub

    Private Sub PageListForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If status Then
                Exit Sub
            End If
            ' Counts both unsaved grid edits and the keys collected in deletedKeys.
            If GridHelper.HasPendingChangesOrDeletions(GetPagesView, deletedKeys) Then
                Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non hai salvato le modifiche ? Le vuoi salvare ora ?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = vbYes Then
                    GetPagesView.CloseEditor()
                    ' If the current row fails validation (for example an empty Descrizione),
                    ' nothing is saved and the form stays open; so does a failed save, which leaves
                    ' the changes pending. Cancel also keeps it open, and No closes it and drops the
                    ' changes.
                    If GetPagesView.UpdateCurrentRow() Then
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(GetPagesView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = vbCancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Wrapped in Try so that a result set without SedeId or Descrizione does not stop Load; the
    ''' column settings are then simply skipped.
    ''' </summary>
    Private Sub SetupColumns(view As GridView)
        Try
            GetPagesView.Columns("SedeId").Visible = False
            GetPagesView.Columns("Descrizione").Width = 200
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: data must be loaded before the layout is applied, and columnNames must be
    ''' filled before the blank value lists are sized from its Count.
    ''' </summary>
    Private Sub PageListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetPageListForm(Me)
            If MainMenuHelper.IsFeatureAllowed(62, "PageListForm") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non hai il permesso ") & 62 & " per accedere all'applicativo " & AppHelper.AppInfo, TranslationModule.Translate("Accesso negato"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Set before Close so that FormClosing skips the unsaved-changes prompt.
                status = True
                Me.Close()
                Exit Sub
            End If

            FormLauncher.RestoreFormBounds(Me, 425, 530)

            columnLists = DataAccess2.GetTableSchema(schemaName)
            If columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Impossibile trovare il database degli assistiti"), TranslationModule.Translate("Accesso negato"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue("Descrizione", "Aziende", columnLists)
            tableName = "Sedi"      'tabella
            whereClause = String.Empty
            orderField = "SedeId"       'campo
            ' Built once here and reused by every LoadData, including refreshes and post-save
            ' reloads.
            sourceQuery = DataAccess.JoinNonEmpty(tableName, whereClause, orderField)
            LoadData()
            ' Runs after LoadData so the view already has the columns produced by the data source.
            GridHelper.ApplyColumnLayout(GetPagesView, columnLists, columnNames)
            columnValues = DataAccess.CreateBlankStrings(columnNames.Count)
            columnDefaults = DataAccess.CreateBlankStrings(columnNames.Count)
            GetPagesView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers directly applies the current Checked state of both toolbar
            ' items, whether or not it differs from the designer default.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetupColumns(GetPagesView)
            ' velocizza anche il primo caricamento del Menu Contestuale
            Me.GetPagesGrid.ForceInitialize()

            'ricerca corrispondenze
            If searchValue <> "" Then
                GridHelper.FocusRowByValue(GetPagesView, searchValue, keyField)
            End If

            'Mostra pannello ricerca
            GetLogWindowItem.Checked = True
            ' Called directly as well because setting Checked raises CheckedChanged only if the
            ' value changed. If both run, the ActivateOwnedForm check keeps the second call from
            ' opening a duplicate window.
            ToggleLogWindow(Nothing, Nothing)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even when Load fails or closes early.
            TranslationModule.TranslateForm(Me, GetBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The wait form is closed in Finally even when the query fails. In that case the error is
    ''' dropped, and deletedKeys has already been cleared.
    ''' </summary>
    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()

            GetPagesGrid.DataSource = DataAccess2.FillDataTable(sourceQuery, "Sedi")

        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    'Gestione tasti e toolbar
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetRefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes continues; No and Cancel both leave the rows untouched. Deleted rows leave the grid
    ''' at once, and their keys wait in deletedKeys for the next save.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetDeleteItem.ItemClick
        Try
            If Not DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei Sicuro di Voler cancellare le righe selezionate?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GetPagesView, deletedKeys, keyField)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the preview and the print buttons open the print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetPreviewItem.ItemClick, GetPrintItem.ItemClick
        GetPagesView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GetFindPanelItem.CheckedChanged
        If GetFindPanelItem.Checked Then
            GetPagesView.OptionsFind.AllowFindPanel = True
            GetPagesView.OptionsFind.AlwaysVisible = True
            GetPagesView.ShowFindPanel()
        Else
            GetPagesView.OptionsFind.AllowFindPanel = False
            GetPagesView.OptionsFind.AlwaysVisible = False
            GetPagesView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GetAutoFilterItem.CheckedChanged
        GetPagesView.OptionsView.ShowAutoFilterRow = GetAutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the cell being typed in, and UpdateCurrentRow runs ValidateRow on it. If
    ''' validation fails, nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetSaveItem.ItemClick
        GetPagesView.CloseEditor()
        If GetPagesView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' The Save button is disabled during the call to block repeated clicks. The grid reloads only
    ''' when reload is True and SaveModifiedGridRows returns True, so a failed save keeps the user's
    ''' edits on screen.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            GetSaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GetPagesView, schemaName, tableName, keyField, columnLists, columnNames, columnValues, deletedKeys, Nothing, Nothing, False) Then
                If reload Then
                    LoadData()
                End If
            End If
        Catch
        Finally
            GetSaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GetPagesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GetPagesView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction stops the grid from showing its own error dialog, and the invalid row keeps focus
    ''' until the user corrects it.
    ''' </summary>
    Private Sub GetPagesView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GetPagesView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GetPagesView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GetPagesView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Rejects the row when Descrizione is empty, which is why UpdateCurrentRow can return
            ' False in the save paths.
            GridHelper.ValidateColumnNotEmpty(view, "Descrizione", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as DeleteItem_ItemClick, but without its Try block.
    ''' </summary>
    Private Sub GetPagesGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles GetPagesGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei Sicuro di Voler cancellare le righe selezionate?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GetPagesView, deletedKeys, keyField)
        End If
    End Sub

    ''' <summary>
    ''' The context-menu items reuse the toolbar handlers, so both paths behave the same.
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles GetSaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles GetDeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    'Inserimento nuova riga
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles GetAddRowMenuItem.Click
        GetPagesView.AddNewRow()
    End Sub

    'Seleziona tutto
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles GetSelectAllMenuItem.Click
        GetPagesView.SelectAll()
    End Sub

    'Deseleziona tutto
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles GetClearSelectionMenuItem.Click
        GetPagesView.ClearSelection()
    End Sub

    'inserimento nuova riga
    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetAddRowItem.ItemClick
        GetPagesView.AddNewRow()
    End Sub

    'funzioni direct keys
    Private Sub PageListForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            'inserisci riga
            AddRowItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If

    End Sub

    'Reset Max Length per modifica datasheet
    Private Sub GetPagesView_ShownEditor(sender As Object, e As EventArgs) Handles GetPagesView.ShownEditor
        Try
            ' A column Tag holding an Integer sets the maximum text length, and Math.Abs lets
            ' negative tags work too; for example, a Tag of -50 gives MaxLength 50. Other tags and
            ' non-text editors are left unchanged.
            If TypeOf GetPagesView.FocusedColumn.Tag Is Integer AndAlso TypeOf GetPagesView.ActiveEditor Is TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(GetPagesView.ActiveEditor, TextEdit).Properties
                editorProperties.MaxLength = Math.Abs(GetPagesView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GetPagesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GetPagesView.FocusedRowChanged
        Try
            ' Asks the registered RecordListForm7 to reload for the newly focused row; any error
            ' here is ignored.
            ServiceRegistry.GetRecordListForm7().LoadFocusedRowId()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' When checked, this brings the owned "Ricerca rapida" window to the front, or opens a new
    ''' RecordListForm7 keyed on SedeId. AddOwnedForm keeps that window above this form and closes
    ''' it together with this form.
    ''' </summary>
    Public Sub ToggleLogWindow(sender As Object, e As ItemClickEventArgs) Handles GetLogWindowItem.CheckedChanged
        Try
            If GetLogWindowItem.Checked Then
                If Not FormLauncher.ActivateOwnedForm(Me, "Ricerca rapida") Then
                    Dim frm As New RecordListForm7("SedeId", String.Empty, "", True, True, True, Nothing)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                ' Unchecking closes the window registered in the RecordListForm7 slot, not necessarily the one
                ' opened above.
                ServiceRegistry.GetRecordListForm7().Close()
            End If

        Catch

        End Try
    End Sub

End Class
