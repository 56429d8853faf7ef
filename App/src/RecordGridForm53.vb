' Shows the rows of table "tabriga" in an editable grid and writes the user's edits back to it.
' Form_Load reads the table schema, builds SelectCmd in CaricaGriglia, fills the grid through
' LoadGrid and then attaches the lookup editors. Saving always goes through CloseEditor,
' UpdateCurrentRow (which fires ValidateRow) and then SalvaRowData. The shared oldRowList is
' passed to the delete, pending-change and save helpers, and LoadGrid clears it on every reload. A
' positive _viewMode limits the grid to one idriga value and fills that value into new rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm53
    ''' <summary>
    ''' Lookup editor supplied by the caller. If one was given, it is refreshed when this form
    ''' closes so the caller's list reflects the edits.
    ''' </summary>
    Dim xcli As DevExpress.XtraEditors.LookUpEdit
    Private nomeTabella As String = "tabriga"
    ''' <summary>
    ''' Replaced by the schema read in Form_Load. Captions are set on it before ApplyColumnLayout
    ''' consumes it, and every save receives it.
    ''' </summary>
    Private mycn As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Handed to ApplyColumnLayout. Its Count, read immediately afterwards, sets the size of the
    ''' two blank-string lists.
    ''' </summary>
    Private itemList As New List(Of String)
    ''' <summary>
    ''' Name of the key column. Row focusing, deletion and saving all identify rows through it.
    ''' </summary>
    Private cercaCodice As String
    ''' <summary>
    ''' Key value of the row to focus once loading is done. The value "-1" means no row is focused.
    ''' </summary>
    Private TabellaCodUni As String
    ''' <summary>
    ''' Parts of the SELECT built by CaricaGriglia. The save call also receives tabelle.
    ''' </summary>
    Dim tabelle, SelectCmd, filterString, ordinamento As String
    Private MasterColumnVisibleList As New List(Of String)
    Private RegularColumnVisibleList As New List(Of String)
    ''' <summary>
    ''' Shared state between loading, deleting, saving and the closing check. LoadGrid empties it
    ''' whenever the data is reloaded.
    ''' </summary>
    Private oldRowList As New List(Of String)
    ''' <summary>
    ''' Each editor is created once with the form and registered on the grid in GridInitializators.
    ''' </summary>
    Private combo As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private searchLookup As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit()
    ''' <summary>
    ''' Reference row: when greater than zero the grid shows only its rows
    ''' and new rows are bound to it
    ''' </summary>
    ''' <remarks></remarks>
    Public _viewMode As Integer

    ''' <summary>
    ''' Carica dati Form
    ''' </summary>
    ''' <param name="primaryKey">Key column of the grid</param>
    ''' <param name="caption">Name of tab</param>
    ''' <param name="pRowFilter">Key value of the row to focus after loading</param>
    ''' <param name="barstatus">Tool bar option</param>
    ''' <param name="CmbBrand"></param>
    ''' <param name="idclient">Reference row</param>
    ''' <remarks></remarks>
    Sub New(Optional ByVal primaryKey As String = "Id", Optional ByVal caption As String = "", Optional pRowFilter As String = "-1", Optional ByVal barstatus As Boolean = True, Optional ByVal barLock As Boolean = True, Optional ByVal barUpd As Boolean = True, Optional ByVal CmbBrand As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional idclient As Integer = 0)
        ' This call is required by the Windows Form Designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cercaCodice = primaryKey

        ' With the default of zero the grid shows every row and new rows are left unbound.
        _viewMode = idclient

        ' An empty caption leaves the designer's title unchanged.
        If caption.Length > 0 Then
            Text = TranslationModule.Translate("Aggiungi") & " @dtname" & caption
        End If

        xcli = CmbBrand
        Me.TabellaCodUni = pRowFilter


        ' barstatus controls whether the find-panel toggle is visible, and barLock controls the
        ' filter-row toggle.
        If barstatus Then
            Me.CaricaGrigliaCheck.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.CaricaGrigliaCheck.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If barLock Then
            Me.LockButtonCheck.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.LockButtonCheck.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

#Region "FORM EVENTS"
    ''' <summary>
    ''' Release any component
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Bounds are saved first so the next opening can restore them through RestoreFormBounds.
        FormLauncher.SaveFormBounds(Me)

        If Not xcli Is Nothing Then
            GridHelper.RefreshLookUpValue(xcli)
        End If
    End Sub

    ''' <summary>
    ''' The user is asked only when the grid has pending edits or deletions. Choosing Yes commits
    ''' the open editor and validates the row; if validation fails, the close is cancelled so the
    ''' row can be corrected. Cancel keeps the form open, and No closes it without saving. Any
    ''' exception here is swallowed and the close continues.
    ''' </summary>
    Private Sub StScheda_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Controlla se ci sono modifiche non salvate
            If GridHelper.HasPendingChangesOrDeletions(GrigliaGridView, oldRowList) Then


                Dim result As Integer = XtraMessageBox.Show _
                        (TranslationModule.Translate("Save changes?"),
                        TranslationModule.Translate("Waiting..."),
                        MessageBoxButtons.YesNoCancel,
                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If result = Windows.Forms.DialogResult.Yes Then
                    GrigliaGridView.CloseEditor()  'chiude l'editor
                    If GrigliaGridView.UpdateCurrentRow() Then 'Metodo di convalida
                        ' Passes False because the form is closing, so reloading the grid would be
                        ' wasted work.
                        SalvaRowData(False)
                    Else
                        e.Cancel = True
                    End If

                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True


                End If
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Prepares the grid editors
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitGridEditors()
        ' Any failure while attaching the editors is swallowed, so Form_Load still goes on to
        ' GridLayout.
        Try
            GridInitializators()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gestione caliatori griglia
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GridInitializators()
        ' The query is kept in the Tag and read back as the source of the search lookup. It lists
        ' the active rows of tabriga in the database named by EditionName, ordered by codice, with
        ' idriga as the first column.
        Try
            'Quick find                        
            searchLookup.Tag = "SELECT idriga, codice, descrizione FROM " & MainMenuHelper.EditionName & ".dbo.tabriga WHERE " & DataAccess.FormatLabelText("attivo", "1", False) & " ORDER BY codice"

            ' Carica default su tutte le colonne
            GridHelper.BindSearchLookUpFromQuery(searchLookup, searchLookup.View, CStr(searchLookup.Tag), "codice", "descrizione", String.Empty, True)

            ' The editor is registered in the grid's repository before it is assigned to a column.
            ErrorsGrid.RepositoryItems.Add(searchLookup)

            Me.GrigliaGridView.Columns("idriga").ColumnEdit = searchLookup
            searchLookup.View.OptionsView.ShowAutoFilterRow = True
            searchLookup.View.OptionsFind.AlwaysVisible = True

            ' init ita ang eng
            GridHelper.BindRepositoryLookUpTable(combo, RemoteSync.LoadSortedTree("lingue", String.Empty), "Lingua", "lingue", "nome", False, 12)
            ErrorsGrid.RepositoryItems.Add(combo)

            GrigliaGridView.Columns("Lingua").ColumnEdit = combo
        Catch
        End Try

    End Sub
#End Region
    Private Sub GridLayout(TablesControllerView As GridView)

        Try
            GrigliaGridView.Columns("codice").Visible = False

            ' With no reference row, idriga stays visible and is widened to 200. Otherwise it is
            ' hidden, because every row shown carries the same idriga.
            If _viewMode = 0 Then
                GrigliaGridView.Columns("idriga").Width = 200
            Else
                GrigliaGridView.Columns("idriga").Visible = False
            End If

            GrigliaGridView.Columns("Lingua").Width = 200


        Catch ex As Exception
        End Try
    End Sub

#Region "BARITEM EVENTS"

    ''' <summary>
    ''' Carica con pieno filtro la griglia
    ''' </summary>
    Public Sub CaricaGriglia()

        ' Builds SelectCmd from three parts joined by DataAccess.JoinNonEmpty. For example,
        ' _viewMode 12 gives the filter "WHERE idriga = 12 ". A zero or negative _viewMode gives
        ' an empty filter, so all rows are loaded. LoadGrid and the refresh button reuse the
        ' stored SelectCmd.
        Try
            tabelle = "SELECT * FROM " & nomeTabella


            If _viewMode > 0 Then
                filterString = "WHERE idriga = " & CStr(_viewMode) & " "
            Else
                filterString = String.Empty
            End If


            ordinamento = "codice"

            SelectCmd = DataAccess.JoinNonEmpty(tabelle, filterString, ordinamento)


            ' Recupera dati da db
            LoadGrid()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The order of these steps matters. Captions are set on the schema before the layout is
    ''' applied. The grid is filled before ApplyColumnLayout and GridLayout work on its columns. The
    ''' editors are attached only after the columns exist. Focusing a row comes last.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 490S, 450S)

            ' Struttura della tabella
            mycn = DataAccess2.GetTableSchema(nomeTabella)
            ' If the schema cannot be read, the form closes before any query runs.
            If mycn.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Impossibile leggere la struttura della tabella"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("idriga", "Riga", mycn)
            GridHelper.SetColumnLayoutValue("Lingua", "Lingua del testo", mycn)

            ' Also sets tabelle, which SalvaRowData later passes to the save helper.
            CaricaGriglia()

            GridHelper.ApplyColumnLayout(GrigliaGridView, mycn, itemList)
            MasterColumnVisibleList = DataAccess.CreateBlankStrings(itemList.Count)
            RegularColumnVisibleList = DataAccess.CreateBlankStrings(itemList.Count)
            GrigliaGridView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing so the find panel and filter row match the toggles' initial
            ' checked state.
            CaricaGrigliaCheck_CheckedChanged(Nothing, Nothing)
            LockButtonCheck_CheckedChanged(Nothing, Nothing)

            InitGridEditors()
            GridLayout(GrigliaGridView)
            ErrorsGrid.ForceInitialize()

            ' Posiziona la riga richiesta
            If TabellaCodUni <> "-1" Then
                ' Focuses the row whose cercaCodice column holds TabellaCodUni.
                GridHelper.FocusRowByValue(GrigliaGridView, TabellaCodUni, cercaCodice)
            End If

        Catch ex As Exception
            ' Any error is shown for 10000 ms. The Finally block translates the form even when
            ' loading failed.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)

        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Loads data into grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadGrid()
        Try

            ' A wait form stays up while the query runs. The Finally block closes it whether or
            ' not the load failed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            'Carica la griglia
            oldRowList.Clear()
            ' Replacing the data source discards any unsaved edits in the grid without asking.
            ErrorsGrid.DataSource = DataAccess2.FillDataTable(SelectCmd, "Dati")


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally

            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub RefreshBtn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshBtn.ItemClick
        ' Reloads using the last SelectCmd built by CaricaGriglia.
        LoadGrid()
    End Sub

    Private Sub DeleteErrors_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteBtn.ItemClick

        Try
            ' Action by confirm
            If XtraMessageBox.Show(TranslationModule.Translate("Are you sure?"), TranslationModule.Translate("Confirm"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            ' Rimuove elementi selezionati
            GridHelper.CollectAndDeleteSelectedRows(GrigliaGridView, oldRowList, cercaCodice)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Display print preview
    ''' </summary>
    Private Sub PrintPreviewBtn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewBtn.ItemClick, StampaBtn.ItemClick
        ' Both the preview button and the print button open the same preview.
        GrigliaGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Show/Hide find panel
    ''' </summary>
    Private Sub CaricaGrigliaCheck_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CaricaGrigliaCheck.CheckedChanged
        ' Form_Load also calls this with Nothing, so it reads only the check state and never its
        ' arguments.
        If CaricaGrigliaCheck.Checked Then
            GrigliaGridView.OptionsFind.AllowFindPanel = True
            GrigliaGridView.OptionsFind.AlwaysVisible = True
            GrigliaGridView.ShowFindPanel()
        Else
            GrigliaGridView.OptionsFind.AllowFindPanel = False
            GrigliaGridView.OptionsFind.AlwaysVisible = False
            GrigliaGridView.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Show/Hide filter row
    ''' </summary>
    Private Sub LockButtonCheck_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles LockButtonCheck.CheckedChanged
        ' Form_Load calls this with Nothing as well, so the filter row follows the initial check
        ' state.
        GrigliaGridView.OptionsView.ShowAutoFilterRow = LockButtonCheck.Checked
    End Sub

    ''' <summary>
    ''' Conferma modifiche
    ''' </summary>
    Private Sub ConfirmBtn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ConfirmBtn.ItemClick

        ' Chiude l'editor, obliga alla conferma riga
        GrigliaGridView.CloseEditor()

        ' Metodo di convalida
        If GrigliaGridView.UpdateCurrentRow() Then
            SalvaRowData(True)
        End If

    End Sub
    ''' <summary>
    ''' Saves the the grid changes
    ''' </summary>
    ''' <param name="refreshGrid">When false the grid will not be refreshed after saving</param>
    Private Sub SalvaRowData(ByVal refreshGrid As Boolean)

        Try

            ' Disable grid update button to prevent duplicated command execution
            Me.ConfirmBtn.Enabled = False

            ' Salvataggio righe
            If GridHelper.SaveModifiedGridRows(Me, GrigliaGridView, nomeTabella, tabelle, cercaCodice, mycn, itemList, MasterColumnVisibleList, oldRowList, Nothing, Nothing, False) Then

                ' The price and shop steps run only after a successful save and only when
                ' GetDataEntryForm5 returns an instance.
                If Not ServiceRegistry.GetDataEntryForm5() Is Nothing Then

                    ' When the "divaprezzi" setting equals 1, the package for the reference row is
                    ' published. Otherwise, if PublishCheck on the data-entry form is unchecked,
                    ' only a warning is shown. In every other case, WooCommerce visibility is
                    ' updated using that form's reference text.
                    If DataAccess.SettingsKey.GetValue("divaprezzi", False) = 1 Then
                        RemoteSync.PublishPackage(_viewMode, String.Empty)

                    ElseIf Not ServiceRegistry.GetDataEntryForm5().PublishCheck.Checked Then
                        GridHelper.ShowTimedAlert("Prezzi Iva non aggiornati", 10000)

                    Else

                        WooCommerceSync.UpdateVisibilityAsync(_viewMode, ServiceRegistry.GetDataEntryForm5().ReferenceBox.Text, True, True)
                    End If
                End If

                ' Refresh grid only if requested
                If refreshGrid Then
                    LoadGrid()
                End If
            End If


        Catch ex As Exception
            ' Errors from the save or from the publishing steps are shown in a message box, and
            ' the Finally block still re-enables ConfirmBtn.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally

            ' Reenable grid update button
            Me.ConfirmBtn.Enabled = True

        End Try

    End Sub


#End Region

#Region "GRIDVIEW EVENTS"


    ''' <summary>
    ''' Gestione salvataggio del record in modifica
    ''' </summary>
    Private Sub gridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GrigliaGridView.InvalidRowException
        ' Suppresses the grid's own message when validation fails, so the outcome is signalled
        ' only by UpdateCurrentRow returning False.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub gridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrigliaGridView.ValidateRow

        Try
            Dim view As GridView = CType(sender, GridView)

            ' A row is valid only when both idriga and Lingua are filled. The event args are
            ' passed in so the helper can mark the row invalid.
            GridHelper.ValidateColumnNotEmpty(view,
                        "idriga", e, True)
            GridHelper.ValidateColumnNotEmpty(view,
                        "Lingua", e, True)


        Catch
        End Try

    End Sub


    Private Sub DeleteKeyDown(sender As Object, e As KeyEventArgs) Handles ErrorsGrid.KeyDown

        ' Deletes the selected rows the same way as DeleteErrors_ItemClick, after the same
        ' confirmation.
        If e.KeyCode = Keys.Delete Then


            ' Action by confirm
            If XtraMessageBox.Show(TranslationModule.Translate("Are you sure?"), TranslationModule.Translate("Confirm"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            ' Rimuove elementi selezionati
            GridHelper.CollectAndDeleteSelectedRows(GrigliaGridView, oldRowList, cercaCodice)
        End If
    End Sub

    Private Sub SaveRowBtn_Click(sender As Object, e As EventArgs) Handles SaveRowBtn.Click
        ' Handlers called this way ignore their arguments, so passing Nothing is harmless.
        ConfirmBtn_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub DeleteRowBtn_Click(sender As Object, e As EventArgs) Handles DeleteRowBtn.Click
        DeleteErrors_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub AddRowBtn_Click(sender As Object, e As EventArgs) Handles AddRowBtn.Click
        ' AddNewRow raises InitNewRow, which fills in the fixed values.
        GrigliaGridView.AddNewRow()
    End Sub


    Private Sub SelectAllBtn_Click(sender As Object, e As EventArgs) Handles SelectAllBtn.Click
        GrigliaGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionBtn_Click(sender As Object, e As EventArgs) Handles ClearSelectionBtn.Click
        GrigliaGridView.ClearSelection()
    End Sub

    Private Sub AddNewBtn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddNewBtn.ItemClick
        GrigliaGridView.AddNewRow()
    End Sub

    Private Sub GrigliaGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrigliaGridView.InitNewRow
        Try
            ' Binds the new row to the reference row by writing _viewMode into idriga.
            If _viewMode > 0 Then
                ' Set fixed fields
                GrigliaGridView.SetRowCellValue(GrigliaGridView.FocusedRowHandle, GrigliaGridView.Columns("idriga"), _viewMode)
            End If

            ' Runs only when ServiceRegistry.GetGridForm4 returns a form. If the new row's cMaster
            ' value equals 1, DescrizioneMaster is copied from the focused row of that form's grid
            ' into both Descrizione and DescrizioneEstesa. Errors such as a missing column are
            ' ignored.
            If Not ServiceRegistry.GetGridForm4() Is Nothing Then
                ' Copies the master values into the new row when the master flag is set
                If (GrigliaGridView.GetRowCellValue(GrigliaGridView.FocusedRowHandle, GrigliaGridView.Columns("cMaster"))) = 1 Then
                    GrigliaGridView.SetRowCellValue(GrigliaGridView.FocusedRowHandle, GrigliaGridView.Columns("Descrizione"), ServiceRegistry.GetGridForm4()._gridView.GetRowCellValue(ServiceRegistry.GetGridForm4()._gridView.FocusedRowHandle, ServiceRegistry.GetGridForm4()._gridView.Columns("DescrizioneMaster")))
                    GrigliaGridView.SetRowCellValue(GrigliaGridView.FocusedRowHandle, GrigliaGridView.Columns("DescrizioneEstesa"), ServiceRegistry.GetGridForm4()._gridView.GetRowCellValue(ServiceRegistry.GetGridForm4()._gridView.FocusedRowHandle, ServiceRegistry.GetGridForm4()._gridView.Columns("DescrizioneMaster")))
                End If
            End If

        Catch
            ' Prevent error if any
        End Try
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 confirms the edits and F7 deletes the selection, each by reusing the
        ' toolbar handler.
        If e.KeyCode = Keys.F5 Then

            AddNewBtn_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then

            ConfirmBtn_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteErrors_ItemClick(Nothing, Nothing)
        End If
    End Sub


    Private Sub GrigliaGridView_ShownEditor(sender As Object, e As EventArgs) Handles GrigliaGridView.ShownEditor

        Try
            Dim view As GridView = CType(sender, GridView)

            ' Applies only to the idriga search lookup. PopulateViewColumns builds the popup
            ' columns from the query, so Columns(0) is idriga, which gets hidden and leaves codice
            ' and descrizione visible. The popup is then resized to fit the remaining columns.
            If view.FocusedColumn.FieldName = "idriga" AndAlso TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                ' Populates the view columns before the dropdown is opened
                Dim editor2 As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)
                editor2.Properties.PopulateViewColumns()
                editor2.Properties.View.Columns(0).Visible = False
                editor2.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor2.Properties.View.BestFitColumns()

            End If
        Catch
            ' Prevent error if any
        End Try
    End Sub

#End Region
End Class
