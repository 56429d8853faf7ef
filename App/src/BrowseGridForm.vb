Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Editable grid over the single table named in tabella. Deletions are held in RigheEliminate and
''' written only when SaveGridChanges runs. On close, the caller's lookup list is refreshed.
''' </summary>
Public NotInheritable Class BrowseGridForm

#Region "Dichiarazione variabili globali di classe"
    Private lookUpDaAggiornare As LookUpEdit                                    ' LookUpEdit del form chiamante da aggiornare alla chiusura
    Private tabella As String = CallerVerifier.GetString2(-1144447410)          ' Nome della tabella visualizzata nella griglia
    Private colonne As ProcessingState.ColumnLists = Nothing                    ' Struttura delle colonne della tabella
    Private nomiColonne As List(Of String) = New List(Of String)
    Private chiaveId As String                                                  ' Nome colonna chiave id
    Private filtroSql As String                                                 ' Valore da cercare nella colonna chiave all'apertura
    Private Cmd As String                                                       ' Comando sql di selezione
    Private queryCompleta As String
    Private filtro As String
    Private ordine As String
    Private ValoriPredefiniti As List(Of String) = New List(Of String)
    Private ValoriAggiuntivi As List(Of String) = New List(Of String)
    Private RigheEliminate As List(Of String) = New List(Of String)             ' Righe eliminate da riportare sul database
    Private repositoryDaAggiornare As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private ReposUnioni As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Set only when Load closes the form itself, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private ExitWithoutSave As Boolean = False
#End Region


    ''' <summary>
    ''' presetFiltroSql "-1" means no row is focused after load. nuovoVisible governs FindPanelItem
    ''' and duplicaVisible governs AutoFilterItem. param and paramUnion are refreshed on FormClosed.
    ''' </summary>
    Public Sub New(Optional chiaveId As String = "Id", Optional titleform As String = "", Optional presetFiltroSql As String = "-1",
                   Optional nuovoVisible As Boolean = True, Optional duplicaVisible As Boolean = True, Optional salvaChiudiVisible As Boolean = True,
                   Optional param As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional paramUnion As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        ' Inizializza il componente
        InitializeComponent()

        ' Bisogna inizializzare la chiave dell'id, normalmente è settata automaticamente, ma in alcune tebelle può essre diversa
        Me.chiaveId = chiaveId

        ' Titolo del form
        If titleform.Length > 0 Then
            Me.Text = titleform
        End If

        ' Inizializzo le variabili delle lookuplist
        Me.lookUpDaAggiornare = param
        Me.repositoryDaAggiornare = paramUnion

        Me.filtroSql = presetFiltroSql

        ' Inizializzo la visibilità dei bottoni a seconda di quale form viene chiamato
        If nuovoVisible Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If duplicaVisible Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

#Region "Code"

    ''' <summary>
    ''' All three calls share one Try, so an exception in SaveFormBounds also skips both lookup
    ''' refreshes. Errors are swallowed, so closing never fails here.
    ''' </summary>
    Private Sub ImportExcel_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Salvo le informaziona eventualmente modificate
        Try
            FormLauncher.SaveFormBounds(Me)
            If lookUpDaAggiornare IsNot Nothing Then
                ' Aggiorna automaticamente enlla form chiama dove è appoggiata la LookUpEdit qualiasi cambiamneto avvenuto nella tabella
                ' che funge da lookuplist
                GridHelper.RefreshLookUpValue(lookUpDaAggiornare)
            End If
            If repositoryDaAggiornare IsNot Nothing Then
                ' Aggiorna automaticamente enlla form chiama dove è appoggiata la LookUpEdit qualiasi cambiamneto avvenuto nella tabella
                ' che funge da lookuplist
                GridHelper.InitLookUpRepository(repositoryDaAggiornare)
            End If
        Catch
            ' DO NOTHING
        End Try

    End Sub

    ''' <summary>
    ''' Yes saves without reloading, since the form is going away. No closes and discards. Only
    ''' Cancel keeps the form open. If the row fails validation, the form stays open; if the save
    ''' returns False, the form still closes.
    ''' </summary>
    Private Sub ImportExcel_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Vuol dire che vuole forzare l'uscita senza salvataggio 
            If ExitWithoutSave Then Exit Sub

            ' Bisogna accertarsi che non ci siano modifiche che debbano essere confermate
            If GridHelper.HasPendingChangesOrDeletions(MainView, RigheEliminate) Then
                ' Unica cosa da pensare quando vuole chiudere, puoi salvare, annullare, o deciderti
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' Gestisce il salvataggio del dato modificato
                    MainView.CloseEditor()
                    ' CloseEditor must run first so the value still in the cell editor is part of
                    ' the row that UpdateCurrentRow validates through ValidateRow.
                    If MainView.UpdateCurrentRow Then
                        ' Modifica avvenuta
                        bottoneNuovoModificaSulDB(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    'Il Cancel impone la scelta sulla chiusura, per cui non esce
                    e.Cancel = True
                End If

            End If
        Catch
            ' DO NOTHING
        End Try

    End Sub

    ''' <summary>
    ''' Runs after the grid has columns, because it attaches ReposUnioni to an existing column by
    ''' name. A missing column shows a 10-second alert instead of failing Load.
    ''' </summary>
    Private Sub RipulisciForm()
        Try
            ReposUnioni.Tag = CallerVerifier.GetString2(-1144894057) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144409514), String.Empty, False) & CallerVerifier.GetString2(-1144256213)

            GridHelper.BindRepositoryLookUpFromFile(ReposUnioni, CStr(ReposUnioni.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256242), String.Empty, False, 14)

            ' Collego la lista alla grid tramite la designazione del relativo campo
            DataGrid.RepositoryItems.Add(ReposUnioni)
            MainView.Columns(CallerVerifier.GetString2(-1144409115)).ColumnEdit = ReposUnioni
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' An exception on any column aborts the remaining settings silently.
    ''' </summary>
    Private Sub InitViewAggiuntive(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Grid View Properties    
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144204538)).Width = 250
            MainView.Columns(CallerVerifier.GetString2(-1144409115)).Width = 140

            GridHelper.MakeColumnHeaderBold(MainView, CallerVerifier.GetString2(-1144893728))
        Catch
        End Try

    End Sub

    ' Cancellazione delle righe selezionate con il tasto DEL sulla grid
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Only Yes proceeds; No and Cancel both abort. Keys of the removed rows go into
        ' RigheEliminate, which SaveGridChanges later receives.
        If e.KeyCode = Keys.Delete Then
            'Aggiornamento del datasource ed eliminazione dal database delle righe selezionate
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainView, RigheEliminate, chiaveId)
        End If
    End Sub

    ''' <summary>
    ''' Order matters. The schema must be read before the select is built. The grid must be loaded
    ''' before the column layout, repository and widths are applied. ForceInitialize must run before
    ''' a row can be focused.
    ''' </summary>
    Private Sub ImportExcel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            If Not MainMenuHelper.IsFeatureAllowed(70, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 70 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Set before Close so FormClosing does not prompt about changes.
                ExitWithoutSave = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 540, 600)

            ' ----------------- elementi di query ---------------------
            colonne = DataAccess2.GetTableSchema(tabella)
            If colonne.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144204538), CallerVerifier.GetString2(-1144246832), colonne)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144409115), CallerVerifier.GetString2(-1144256242), colonne)

            ' Query che identifica quali dati debbano essere visualizzati nella grid
            Cmd = CallerVerifier.GetString2(-1144893709) & tabella
            filtro = String.Empty
            ordine = String.Empty
            ' With filtro and ordine both empty, queryCompleta is just Cmd.
            queryCompleta = DataAccess.JoinNonEmpty(Cmd, filtro, ordine)

            RicaricaGriglia()

            GridHelper.ApplyColumnLayout(MainView, colonne, nomiColonne)
            ' One blank entry per column in nomiColonne. Both lists must be rebuilt if the column
            ' list changes.
            ValoriPredefiniti = DataAccess.CreateBlankStrings(nomiColonne.Count)
            ValoriAggiuntivi = DataAccess.CreateBlankStrings(nomiColonne.Count)

            MainView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly so the grid matches the initial Checked state of
            ' the bar items. CheckedChanged does not fire for the designer default.
            BarCheckItem1Method(Nothing, Nothing)       ' preimposta il pannello di ricerca
            BarCheckItem2Method(Nothing, Nothing)       ' preimposta la riga dei filtri

            RipulisciForm()
            InitViewAggiuntive(MainView)

            DataGrid.ForceInitialize()
            ' "-1" is the constructor default meaning no preset row.
            If filtroSql <> "-1" Then GridHelper.FocusRowByValue(MainView, filtroSql, chiaveId)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' RigheEliminate is cleared before the fetch, so a failed fetch still drops pending deletions
    ''' while the old DataSource stays bound.
    ''' </summary>
    Private Sub RicaricaGriglia()

        Try
            ' Prima facciamo vedere la maschera di caricamento
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Resetto la lista delle righe eliminate
            RigheEliminate.Clear()
            ' Refresh the grid                                        
            DataGrid.DataSource = DataAccess2.FillDataTable(queryCompleta, CallerVerifier.GetString2(-1144099859))

        Catch
            ' Do nothing
        Finally
            ' In Finally so the wait form never stays open after an exception.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads without asking. Unsaved edits and pending deletions are lost.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        RicaricaGriglia()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then Exit Sub
            ' Cancellazione delle righe selezionate
            GridHelper.CollectAndDeleteSelectedRows(MainView, RigheEliminate, chiaveId)

        Catch
            ' Do nothing
        End Try
    End Sub

    ''' <summary>
    ''' PreviewItem and PrintItem both open the print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PreviewItem.ItemClick, PrintItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together, so the panel cannot be closed while
    ''' the item is checked, nor opened while it is unchecked.
    ''' </summary>
    Private Sub BarCheckItem1Method(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If

    End Sub

    Private Sub BarCheckItem2Method(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Saves and then reloads so the grid shows the table as stored.
    ''' </summary>
    Private Sub BarButtonAggiornaEchiudiMethod(sender As Object, e As ItemClickEventArgs) Handles SaveRowsItem.ItemClick
        ' Gestisce il salvataggio del dato modificato
        MainView.CloseEditor()
        If MainView.UpdateCurrentRow Then
            ' Modifica avvenuta
            bottoneNuovoModificaSulDB(True)
        End If

    End Sub

    ''' <summary>
    ''' SaveRowsItem is disabled to block a second save while this one runs. Finally re-enables it
    ''' even on exception. The reload happens only when SaveGridChanges returns True.
    ''' </summary>
    Private Sub bottoneNuovoModificaSulDB(ricaricaDopo As Boolean)
        Try
            Me.SaveRowsItem.Enabled = False
            If GridHelper.SaveGridChanges(Me, MainView, tabella, Cmd, chiaveId, colonne, nomiColonne, ValoriPredefiniti, ValoriAggiuntivi, RigheEliminate, Nothing, Nothing, False) Then
                ' Una volta fatta la modifica ricarichiamo la tabella
                If ricaricaDopo Then RicaricaGriglia()
            End If
        Catch
            ' Do nothing
        Finally
            Me.SaveRowsItem.Enabled = True
        End Try
    End Sub

    Private Sub MainView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default error dialog when ValidateRow rejects a row.
    ''' </summary>
    Private Sub MainView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub MainView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim vista As GridView = CType(sender, GridView)

            ' Questo controllo lo faccio necessariamente quando esco dalla riga della Grid
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144204538), e, True)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The menu items reuse the bar handlers with Nothing arguments, so those handlers must not
    ''' read sender or e.
    ''' </summary>
    Private Sub Salva(sender As Object, e As EventArgs) Handles ContextSaveItem.Click
        BarButtonAggiornaEchiudiMethod(Nothing, Nothing)
    End Sub

    Private Sub Elimina(sender As Object, e As EventArgs) Handles ContextPreviewItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' ContextFindItem is the "Inserisci nuovo" menu entry, so it adds a row.
    ''' </summary>
    Private Sub Aggiungi(sender As Object, e As EventArgs) Handles ContextFindItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub SelezionaTutto(sender As Object, e As EventArgs) Handles ContextSelectAllItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub DeselezionaTutto(sender As Object, e As EventArgs) Handles ContextClearItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainView.AddNewRow()
    End Sub

    Private Sub MainView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainView.InitNewRow
        ' Do nothing
    End Sub

    ''' <summary>
    ''' The handlers are called with Nothing arguments, so they must keep ignoring sender and e.
    ''' </summary>
    Private Sub ImportExcel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5: aggiunge una nuova riga
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)

        ' F6: salva
        If e.KeyCode = Keys.F6 Then BarButtonAggiornaEchiudiMethod(Nothing, Nothing)

        ' F7: elimina le righe selezionate
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

#End Region

End Class
