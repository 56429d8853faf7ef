' Shows the rows of one database table in an editable DevExpress grid, optionally limited to a
' single position value passed in by the caller, and writes edits back through GridHelper. The
' constructor only stores settings and toolbar visibility; Load then checks the user's permission,
' reads the table schema, builds the select text, loads the data through full_refresh and only
' afterwards configures the columns, because those columns come from the loaded DataTable. The
' list indici_modificati is shared by the delete actions, procedura_riepilogo and the closing
' check, and every reload clears it. When the form closes, the lookup editors handed in by the
' caller are refreshed so they pick up any rows changed here.
Imports DevExpress.XtraBars

Public NotInheritable Class RecordsForm3
    ''' <summary>
    ''' Lookup editor of the calling form, refreshed in FormClosed; stays Nothing when the form is
    ''' opened without one.
    ''' </summary>
    Dim riga_edit As DevExpress.XtraEditors.LookUpEdit

    ' Connection sets
    Dim tabella As String = CallerVerifier.GetString2(-1144608785)

    ' MySQL
    Dim Tabella_mysql_clients As ProcessingState.ColumnLists = Nothing

    ' colonnne
    Dim colonne_default_db As New List(Of String)
    Dim Titolo_modulo As String
    Dim col_filtro As String
    Dim nome_colonna_chiave As String
    Dim val_filtro As String
    Dim tabella_mysql_precisa As String
    ''' <summary>
    ''' Despite its name this holds the full SQL select text built in Load, which full_refresh
    ''' passes to FillDataTable.
    ''' </summary>
    Dim clientsDB_connection_string As String
    ''' <summary>
    ''' Where fragment, filled only when posizione_column is greater than zero; otherwise it stays
    ''' empty and JoinNonEmpty leaves it out.
    ''' </summary>
    Dim rif_colonna_filtro_where As String
    ''' <summary>
    ''' Always empty here, so it never adds anything to the query text.
    ''' </summary>
    Dim clausola_aggiuntiva As String

    ' colonne da tradurre
    Dim colonne_default_db_traduzione_in_italiano As New List(Of String)
    Dim colonne_default_db_traduzione_in_failo_master As New List(Of String)
    ''' <summary>
    ''' Keys of rows changed or deleted since the last load; delete, save and the closing check all
    ''' read or write this same list.
    ''' </summary>
    Dim indici_modificati As New List(Of String)
    Dim colonne_default_db_traduzione_in_etichette As New List(Of String)
    Dim colonne_default_db_allineamento_etichette As New List(Of String)

    ''' <summary>
    ''' Repository lookup editor of the calling grid, reinitialised in FormClosed so its list
    ''' reflects edits made here.
    ''' </summary>
    Dim repositoryItemLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Vertical scrolling plus AcceptsReturn lets Enter insert a new line instead of leaving the
    ''' cell; colonne_da_mostrare attaches it to the widest text column.
    ''' </summary>
    Dim repositoryItemMemoEdit As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit With {
    .ScrollBars = System.Windows.Forms.ScrollBars.Vertical,
    .AcceptsReturn = True
    }
    ''' <summary>
    ''' Filled from a file source and attached as the column editor in imposta_colonna_lookup.
    ''' </summary>
    Dim RepositoryItemLookUpEdit_after_lock As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim repositoryItem_text As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ' forza chiusura
    Dim forza_chiusura As Boolean = False

    ''' <summary>
    ''' Zero means no position filter; a positive value filters the query, hides its column and is
    ''' prefilled into new rows.
    ''' </summary>
    Dim posizione_column As Integer
    Public Sub New(Optional ByVal column_filtro_complesso As String = "Id",
                   Optional tabella_titolo_maschera As String = "",
                   Optional ByVal vfiltro As String = "-1",
                   Optional ByVal possibilita_new_record As Boolean = True,
                   Optional enable_richieste_by_row_id As Boolean = True,
                   Optional ByVal finestra_filtrabile As Boolean = True,
                   Optional ByVal editor_lookin As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional ByVal repositoryItemLookUpEdit_lookin As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing,
                   Optional ByVal posizione_column_lookin As Integer = 0)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        col_filtro = column_filtro_complesso
        ' Kept for Load, InitNewRow and colonne_da_mostrare, which all branch on whether it is
        ' zero.
        posizione_column = posizione_column_lookin
        ' An empty title leaves the caption set by the designer.
        If tabella_titolo_maschera.Length > 0 Then
            Me.Text = tabella_titolo_maschera
        End If
        riga_edit = editor_lookin
        repositoryItemLookupEdit = repositoryItemLookUpEdit_lookin
        val_filtro = vfiltro

        ' This flag only shows or hides FindCheckItem; adding rows through the menu or F5 still
        ' works either way.
        If possibilita_new_record = True Then
            FindCheckItem.Visibility = BarItemVisibility.Always
        Else
            FindCheckItem.Visibility = BarItemVisibility.Never
        End If

        ' Shows or hides the toolbar item that switches the grid's auto filter row.
        If enable_richieste_by_row_id = True Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub
    ''' <summary>
    ''' Saves the window bounds first so they are stored even if refreshing the caller's editors
    ''' then fails; any error is swallowed.
    ''' </summary>
    Private Sub RecordsForm3_FormClosed(ByVal sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            FormLauncher.SaveFormBounds(Me)

            If Not riga_edit Is Nothing Then
                GridHelper.RefreshLookUpValue(riga_edit)
            End If

            If Not repositoryItemLookupEdit Is Nothing Then
                GridHelper.InitLookUpRepository(repositoryItemLookupEdit)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Asks about unsaved work before closing; forza_chiusura skips the prompt so a refused
    ''' permission in Load can close the form without a question.
    ''' </summary>
    Private Sub RecordsForm3_FormClosing(ByVal sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            If forza_chiusura = True Then Exit Sub

            ' Yes commits the open editor and saves without reloading, then cancels the close only
            ' if changes are still pending; No closes and drops the changes; Cancel keeps the form
            ' open. The default button is No.
            If GridHelper.HasPendingChangesOrDeletions(Me.MainView, indici_modificati) = True Then
                Select Case DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case vbYes
                        Me.MainView.CloseEditor()
                        ' UpdateCurrentRow returns False when MainView_ValidateRow rejects the
                        ' row, and in that case the form stays open so the user can fix it.
                        If Me.MainView.UpdateCurrentRow Then
                            Me.procedura_riepilogo(False)
                            e.Cancel = GridHelper.HasPendingChangesOrDeletions(Me.MainView, indici_modificati)
                        Else
                            e.Cancel = True
                        End If
                    Case vbCancel
                        e.Cancel = True
                End Select
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The Tag holds the source name passed to BindRepositoryLookUpFromFile; the editor must be in
    ''' DataGrid.RepositoryItems before it is used as a ColumnEdit.
    ''' </summary>
    Private Sub imposta_colonna_lookup()
        Try
            RepositoryItemLookUpEdit_after_lock.Tag = CallerVerifier.GetString2(-1144884266)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEdit_after_lock, CStr(RepositoryItemLookUpEdit_after_lock.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144884032), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(RepositoryItemLookUpEdit_after_lock)
            MainView.Columns(CallerVerifier.GetString2(-1144608893)).ColumnEdit = RepositoryItemLookUpEdit_after_lock
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets widths, hidden columns, bold headers and cell editors on MainView; it needs the columns
    ''' that exist only after data is loaded and the layout applied.
    ''' </summary>
    Private Sub colonne_da_mostrare(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' colonne da nascondere di default
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' With a position filter every row holds the same value, so that column is hidden
            ' instead of given a width.
            If posizione_column = 0 Then
                MainView.Columns(CallerVerifier.GetString2(-1144597757)).Width = 180
            Else
                MainView.Columns(CallerVerifier.GetString2(-1144597757)).Visible = False
            End If
            MainView.Columns(CallerVerifier.GetString2(-1144608893)).Width = 190
            MainView.Columns(CallerVerifier.GetString2(-1144884011)).Width = 70
            MainView.Columns(CallerVerifier.GetString2(-1144884064)).Width = 70
            MainView.Columns(CallerVerifier.GetString2(-1144884045)).Width = 90
            MainView.Columns(CallerVerifier.GetString2(-1144884094)).Width = 90
            MainView.Columns(CallerVerifier.GetString2(-1144884077)).Width = 80
            MainView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 330
            GridHelper.MakeColumnHeaderBold(Me.MainView, CallerVerifier.GetString2(-1144597757))
            GridHelper.MakeColumnHeaderBold(Me.MainView, CallerVerifier.GetString2(-1144608893))

            ' Precision text editor with 2 and 2 as its arguments, paired with a display format of
            ' two decimals, so a value such as 3.5 appears as 3.50.
            repositoryItem_text = GridHelper.CreatePrecisionTextEdit(2, 2)
            DataGrid.RepositoryItems.Add(Me.repositoryItem_text)
            MainView.Columns(CallerVerifier.GetString2(-1144884077)).ColumnEdit = Me.repositoryItem_text

            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144884077), 2)


            ' The memo editor is added to the grid's repository before being assigned, like the
            ' other editors in this form.
            DataGrid.RepositoryItems.Add(repositoryItemMemoEdit)
            MainView.Columns(CallerVerifier.GetString2(-1144123118)).ColumnEdit = repositoryItemMemoEdit

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore aggiungi riga maschera precedente: " & ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Order matters: permission, bounds, schema, query text, data load, column layout, toolbar
    ''' state, column editors, then focusing the requested row. TranslateForm in Finally runs even
    ''' when a step fails.
    ''' </summary>
    Private Sub RecordsForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' controllo se l'utente ha i permessi per lavorare su questa activity
            Const required_user_permission_level As Integer = 238

            ' Permission level 238 must be allowed for this feature; otherwise any open wait form
            ' is closed before the error box so the box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(required_user_permission_level, CallerVerifier.GetString2(-1144247508)) Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & required_user_permission_level & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo,
                                                           TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Set before Close so FormClosing does not ask about unsaved changes.
                forza_chiusura = True
                Me.Close()

            End If

            ' larghezze maschera
            FormLauncher.RestoreFormBounds(Me, 880, 500)

            ' When the schema has no Fields the table is treated as invalid and the form closes
            ' before any query is built.
            Tabella_mysql_clients = DataAccess2.GetTableSchema(tabella)
            ' controllo di consistenza
            ' se la tabella richiamata non é valida chiudo la gestione
            If Tabella_mysql_clients.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Each call pairs a grid column with a layout value inside the schema object;
            ' ApplyColumnLayout reads these further down.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144887115), Tabella_mysql_clients)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144608893), CallerVerifier.GetString2(-1144884114), Tabella_mysql_clients)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144884011), CallerVerifier.GetString2(-1144884145), Tabella_mysql_clients)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144884064), CallerVerifier.GetString2(-1144884142), Tabella_mysql_clients)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144884045), CallerVerifier.GetString2(-1144884187), Tabella_mysql_clients)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144884094), CallerVerifier.GetString2(-1144884198), Tabella_mysql_clients)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144884077), CallerVerifier.GetString2(-1144026164), Tabella_mysql_clients)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144230783), Tabella_mysql_clients)

            tabella_mysql_precisa = "select * from " & tabella
            rif_colonna_filtro_where = String.Empty
            clausola_aggiuntiva = String.Empty
            ' Only a positive position adds a where fragment with its value, so for example
            ' posizione_column 12 puts 12 into the fragment and 0 loads every row.
            If posizione_column > 0 Then
                rif_colonna_filtro_where = CallerVerifier.GetString2(-1144883812) & posizione_column.ToString() & CallerVerifier.GetString2(-1144100262)
            End If
            ' JoinNonEmpty skips the empty parts, so with no filter the query is just the plain
            ' select.
            clientsDB_connection_string = DataAccess.JoinNonEmpty(tabella_mysql_precisa, rif_colonna_filtro_where, clausola_aggiuntiva)

            ' Data is loaded before ApplyColumnLayout and colonne_da_mostrare because the grid
            ' columns are created from the returned DataTable.
            full_refresh()

            GridHelper.ApplyColumnLayout(Me.MainView, Tabella_mysql_clients, colonne_default_db)
            ' Both lists are sized to the column count from the applied layout; the first one is
            ' later passed to SaveModifiedGridRows.
            colonne_default_db_traduzione_in_italiano = DataAccess.CreateBlankStrings(colonne_default_db.Count)
            colonne_default_db_traduzione_in_failo_master = DataAccess.CreateBlankStrings(colonne_default_db.Count)
            MainView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly so the find panel and auto filter row match the
            ' initial checked state of their toolbar items.
            FindCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' COLONNE
            imposta_colonna_lookup()
            colonne_da_mostrare(Me.MainView)

            ' Forces the grid to finish creating its view before FocusRowByValue searches it for a
            ' row.
            DataGrid.ForceInitialize()

            ' The caller's filter value is compared with a fixed string; any other value focuses
            ' the first row whose col_filtro column matches it.
            If val_filtro <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.MainView, val_filtro, col_filtro)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Shows a wait form, discards the tracked change list and rebinds the grid to a fresh
    ''' DataTable; the wait form is closed in Finally even when loading fails.
    ''' </summary>
    Private Sub full_refresh()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me,
                                                                     GetType(WaitForm),
                                                                     True, True, False)

            ' elimino gli indici modificati
            indici_modificati.Clear()
            ' Replacing DataSource discards any unsaved grid edits, which is why the change list
            ' is cleared just before.
            DataGrid.DataSource = DataAccess2.FillDataTable(clientsDB_connection_string, CallerVerifier.GetString2(-1144099859))

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore caricamento dati: " & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads from the database, dropping unsaved edits without asking.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        full_refresh()
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as default; only Yes passes the selected rows, the shared
    ''' change list and the key column col_filtro to CollectAndDeleteSelectedRows. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            Dim ret As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ret = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainView, indici_modificati, col_filtro)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toolbar and button both open the grid's print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintButtonItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments, so it reads only the checked state and not its
    ''' parameters.
    ''' </summary>
    Private Sub FindCheckItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindCheckItem.CheckedChanged
        If FindCheckItem.Checked = True Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            Me.MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Also called from Load, it mirrors the toolbar check into the grid's auto filter row.
    ''' </summary>
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the value still being typed into the row, and UpdateCurrentRow runs
    ''' validation; only a valid row is saved, followed by a reload.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' update
        MainView.CloseEditor()
        If MainView.UpdateCurrentRow Then
            procedura_riepilogo(True)
        End If
    End Sub

    ''' <summary>
    ''' Disables SaveItem while saving so a second click cannot start a parallel save, and
    ''' re-enables it in Finally. The grid reloads only when saving succeeds and ricarica is True;
    ''' the closing check passes False so the rows stay for its pending-changes test.
    ''' </summary>
    Private Sub procedura_riepilogo(ByVal ricarica As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.MainView,
                       tabella, tabella_mysql_precisa, col_filtro,
                       Tabella_mysql_clients, colonne_default_db, colonne_default_db_traduzione_in_italiano,
                       indici_modificati, Nothing, Nothing, False) Then
                If ricarica Then
                    full_refresh()
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore salvataggio dati: " & ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub MainView_CellValueChanged(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction stops the grid from showing its own message box when MainView_ValidateRow marks a
    ''' row invalid.
    ''' </summary>
    Private Sub MainView_InvalidRowException(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Four columns must not be empty before a row can be committed; each call receives the event
    ''' args so it can mark the row invalid.
    ''' </summary>
    Private Sub MainView_ValidateRow(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim grid As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144597757), e, True)
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144608893), e, True)
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144884011), e, True)
            GridHelper.ValidateColumnNotEmpty(grid, CallerVerifier.GetString2(-1144884064), e, True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Delete key gives the same confirmation and deletion as the toolbar delete item.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            Dim ret As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ret = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainView, indici_modificati, col_filtro)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Menu entry that runs the same save path as the toolbar.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Menu entry that runs the same confirmed delete as the toolbar.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Me.DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Adding a row raises InitNewRow, which fills the default values.
    ''' </summary>
    Private Sub AddRowMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainView.AddNewRow()
    End Sub

    ''' <summary>
    ''' A column whose Tag is an Integer limits the length of text typed into its TextEdit; Math.Abs
    ''' makes a negative Tag work too, so Tag -50 gives MaxLength 50. Other columns or editors are
    ''' left unchanged.
    ''' </summary>
    Private Sub MainView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainView.ShownEditor
        Try
            If Not TypeOf (Me.MainView.FocusedColumn.Tag) Is Integer Then Exit Sub
            If Not TypeOf (Me.MainView.ActiveEditor) Is DevExpress.XtraEditors.TextEdit Then Exit Sub
            Dim actr As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(Me.MainView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
            actr.MaxLength = Math.Abs(Me.MainView.FocusedColumn.Tag)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore nell'impostazione della copertura di carattere" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a detail form for the focused row, or brings forward one already owned by this form,
    ''' and closes the wait form in Finally whatever happens.
    ''' </summary>
    Private Sub OpenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click
        Try
            Dim DataRowRif As DataRow = Me.MainView.GetDataRow(Me.MainView.FocusedRowHandle)
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me,
                                                                     GetType(WaitForm),
                                                                     True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144883869)) Then
                ' The last argument is the focused row's value converted with CInt, so a null cell
                ' raises an error that the empty Catch swallows.
                Dim FinestraGestioneCodiciDerivati As New LookupGridForm3(CallerVerifier.GetString2(-1144101327), String.Empty,
                                                              CallerVerifier.GetString2(-1144004860),
                                                              True, True, True, Nothing, Nothing,
                                                              CInt(DataRowRif.Item(CallerVerifier.GetString2(-1144101327))))
                ' Owning the new form lets ActivateOwnedForm find it on the next click instead of
                ' opening a second copy.
                Me.AddOwnedForm(FinestraGestioneCodiciDerivati)
                FinestraGestioneCodiciDerivati.Show()
            End If
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Defaults for a new row: the current position when filtering, today's date, two flags set to
    ''' False and 0.0 in the two-decimal column, so the required fields checked in ValidateRow start
    ''' filled.
    ''' </summary>
    Private Sub MainView_InitNewRow(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainView.InitNewRow
        Try
            If posizione_column > 0 Then
                MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144597757)), posizione_column)
            End If
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144884045)),
                                          Today.Date)
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144884011)),
                                          False)
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144884064)),
                                          False)
            MainView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144884077),
                                          0.0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, reusing the same handlers as the toolbar.
    ''' </summary>
    Private Sub RecordsForm3_KeyDown(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub


End Class
