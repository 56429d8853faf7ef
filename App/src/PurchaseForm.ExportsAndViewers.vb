' Event handlers for a DevExpress form: they number grid rows, open owned viewer and editor
' windows, and run confirmed batch jobs against the database. Each batch job follows the same
' path. It resets the log grid with BindNoteColumn, clears _exportItems, and builds a query from
' DataAccess names. It then fills _resultTable, turns the rows into statement strings in
' _exportItems, and passes that list with BuyProgressBar to DatabaseHelper.RunBatchInTransaction.
' _exportItems, _query, _resultTable and _exportFileName are shared by all handlers and
' overwritten on every run, so only the latest job's data is kept.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data

Partial Public NotInheritable Class PurchaseForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Batch of statement strings handed to RunBatchInTransaction or stepped through by
    ''' RunBatchProcessing. Handlers call Clear and Add on it without a Nothing check, so it must be
    ''' created before any of them runs.
    ''' </summary>
    Private _exportItems As List(Of String)
    ''' <summary>
    ''' Name value that the build handlers give to the statement builders. It is rebuilt from
    ''' DatabaseHelper.LineSeparator and a per-handler string on every export.
    ''' </summary>
    Private _exportFileName As String
    ''' <summary>
    ''' Table from the last FillDataTable call. Each batch job replaces it, so it never holds rows
    ''' from an earlier job.
    ''' </summary>
    Private _resultTable As DataTable


    ''' <summary>
    ''' Shows a 1-based row number in the grid's indicator column, so row handle 0 displays "1" and
    ''' handle 4 displays "5".
    ''' </summary>
    Private Sub DrawRowNumber(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs)
        Try
            Dim view As GridView = sender
            ' Negative row handles, which DevExpress uses for rows such as group rows, are left
            ' with their default text.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Resets the log grid with the same BindNoteColumn call that each batch job makes before it
    ''' starts.
    ''' </summary>
    Private Sub ApplyDefaultView(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
    End Sub

    Private Sub InitializeProgress(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the log view, progress bar and total label to ExportGridToFile, with an empty
        ' string and both flags False.
        GridHelper.ExportGridToFile(ItemsGridView, BuyProgressBar, TotalLabel, False, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Walks the current _exportItems list one entry at a time. It advances the progress bar and
    ''' writes each entry as a timestamped row into ItemsGridView, without running anything in a
    ''' transaction.
    ''' </summary>
    Private Sub RunBatchProcessing(ByVal sender As Object, ByVal e As EventArgs)
        Try

            ' An empty list shows a warning and returns before the progress bar is touched.
            If _exportItems.Count = 0 Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non ci sono dati da elaborare!"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation) : Exit Sub

            TotalLabel.Text = TranslationModule.Translate("Aggiornamento dati in corso...")
            ' The bar's range is 0 to the entry count, so three entries give a maximum of 3 and
            ' one PerformStep per entry.
            BuyProgressBar.Properties.Maximum = _exportItems.Count
            BuyProgressBar.Properties.Minimum = 0
            BuyProgressBar.EditValue = 0

            For index As Int32 = 0 To _exportItems.Count - 1
                BuyProgressBar.PerformStep()
                BuyProgressBar.Update()
                ' Update repaints the bar and DoEvents lets the form process messages between
                ' entries, so the window stays responsive during long lists.
                Application.DoEvents()

                GridHelper.AddTimestampedLogRow(_exportItems(index), ItemsGridView, Nothing, String.Empty, False)

            Next

        Catch ex As Exception
            ' Any exception stops the loop, and its message is shown through ShowTimedAlert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Opens a MainForm4 viewer filled with the string that ConcatenateColumn returns for a query
    ''' built from the config file name and the app data folder name.
    ''' </summary>
    Private Sub OpenViewerWindow(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' _query is a form-level field, so this overwrites whatever query a previous handler
            ' left there.
            _query = CallerVerifier.GetString2(-1143095870) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            Dim result As String = DataAccess2.ConcatenateColumn(_query, CallerVerifier.GetString2(-1144066343), False)
            ' An empty result means there is nothing to show, and the user gets a warning instead
            ' of a window.
            If result.Length > 0 Then
                ' ActivateOwnedForm is asked first with a key string. A new viewer is created only
                ' when it returns False. OpenTaggedViewer and OpenSecondaryViewer use the same
                ' key, so at most one of these three viewer paths creates a window at a time.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143139387)) Then
                    Dim viewer As New MainForm4(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, result)
                    ' Adding the viewer as an owned form ties it to this form, which is what
                    ' ActivateOwnedForm checks on later calls.
                    Me.AddOwnedForm(viewer) : viewer.Show()
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non ci sono dati da visualizzare!"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenViewerWindow, but the folder and config names are joined in the other
    ''' order. The concatenated result only decides whether a RecordsForm10 window opens, and it is
    ''' not passed to that form.
    ''' </summary>
    Private Sub OpenDetailWindow(ByVal sender As Object, ByVal e As EventArgs)
        Try

            _query = CallerVerifier.GetString2(-1143095572) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143080161) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143095753)
            Dim result As String = DataAccess2.ConcatenateColumn(_query, CallerVerifier.GetString2(-1144066343), False)
            If result.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143159392)) Then
                    Dim viewer As New RecordsForm10(CallerVerifier.GetString2(-1144428399), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                    Me.AddOwnedForm(viewer) : viewer.Show()
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non ci sono dati da visualizzare!"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared MainForm4 viewer directly from ReportPrintButton.Tag, with no query. CStr
    ''' turns a Nothing tag into an empty string.
    ''' </summary>
    Private Sub OpenTaggedViewer(ByVal sender As Object, ByVal e As EventArgs)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143139387)) Then
            Dim viewer As New MainForm4(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, CStr(ReportPrintButton.Tag))
            Me.AddOwnedForm(viewer) : viewer.Show()
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected project path, then asks for confirmation before building one statement per
    ''' row of the queried table and running them in a single batch.
    ''' </summary>
    Private Sub LoadRecordsFromDatabase(ByVal sender As Object, ByVal e As EventArgs)
        ' An empty _selectedPath stops the handler before the confirmation prompt appears.
        If _selectedPath = String.Empty Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Indicare un progetto!"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation) : Exit Sub
        Dim answer As DialogResult
        ' The default button is Button2, so pressing Enter answers No. Only Yes does any work, and
        ' No or Cancel leave everything unchanged.
        answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler procedere alla formattazione della data di scadenza con l'ultimo giorno del mese della data ""OC data pagamento""?"), TranslationModule.Translate("Richiesta operazione..."), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
        If answer = Windows.Forms.DialogResult.Yes Then
            ' The log grid and the statement list are reset before the query runs, so a failure in
            ' the Try still leaves them empty instead of stale.
            GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
            _exportItems.Clear()
            Try
                DetailTabs.SelectedTabPage = DetailPageGeneral

                ' The table name comes from BuildQualifiedPath, and the query is built around the
                ' app data folder and config file names.
                _query = CallerVerifier.GetString2(-1144255011) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144234504), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143111442) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                ' One statement string per row. The first column value goes through
                ' NormalizeDecimalPoint so its decimal separator is consistent. If that column
                ' holds DBNull, CStr throws, the Catch reports it and nothing is run.
                For Each Riga As Object In _resultTable.Rows
                    _exportItems.Add(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143111469) & AppHelper.NormalizeDecimalPoint(CStr(Riga(CallerVerifier.GetString2(-1144234504)))) & CallerVerifier.GetString2(-1143111490) & Riga(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
                Next
                ' When the query returns no rows, the list stays empty and RunBatchInTransaction
                ' is skipped. Otherwise the whole list goes through with BuyProgressBar and the
                ' arguments 30 and 1.
                If _exportItems.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, _exportItems, 30, BuyProgressBar, 1, True, String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Confirmed export that seeds _exportItems with one fixed entry. It then lets
    ''' BuildInsertStatements append statements from the queried table before the batch runs.
    ''' </summary>
    Private Sub RunFirstExport(ByVal sender As Object, ByVal e As EventArgs)
        Dim answer As DialogResult
        answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler formattare l'anagrafica articoli impostando il codice fornitore 1 a 128?"), TranslationModule.Translate("Richiesta operazione..."), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
        If answer = Windows.Forms.DialogResult.Yes Then

            GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
            _exportItems.Clear()
            Try
                DetailTabs.SelectedTabPage = DetailPageGeneral

                Dim rowCount As Int32 = 0

                ' This entry is added before the builder is called, so the list already holds it
                ' when BuildInsertStatements receives it.
                _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099489))
                _query = CallerVerifier.GetString2(-1143099552) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143135316)
                ' A False return logs a failure row and exits, so no part of the list is executed.
                ' On success, the log row ends with rowCount as it stands after the call.
                If DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, rowCount, False) = False Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099337), ItemsGridView, Nothing, String.Empty, False) : Exit Sub
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099370) & rowCount.ToString, ItemsGridView, Nothing, String.Empty, False)
                End If

                ' The batch runs only after the builder succeeded. The list still contains the
                ' seed entry added before the query.
                If _exportItems.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, _exportItems, 30, BuyProgressBar, 1, True, String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Like RunFirstExport, but it uses BuildPaddedStatements and takes a number from
    ''' DatabaseHelper.GetNextNumber.
    ''' </summary>
    Private Sub ExportCountedItems(ByVal sender As Object, ByVal e As EventArgs)
        Dim answer As DialogResult
        answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler proseguire con la formattazione della tabella ""Sedi clienti their""?"), TranslationModule.Translate("Richiesta operazione..."), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
        If answer = Windows.Forms.DialogResult.Yes Then
            Try
                ' Here the reset, the clearing and the number fetch sit inside the Try. Any
                ' failure in them, including a CInt conversion error on GetNextNumber's result, is
                ' reported by the Catch instead of escaping the handler.
                GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
                _exportItems.Clear()
                Dim rowCount As Int32 = 0
                Dim Profiling As Integer = CInt(DatabaseHelper.GetNextNumber())

                DetailTabs.SelectedTabPage = DetailPageGeneral
                _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101454))

                _query = CallerVerifier.GetString2(-1143101473) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143111261)

                ' Profiling and two extra strings are passed on top of the arguments that
                ' BuildInsertStatements takes. The False and True branches log rows just as the
                ' other exports do.
                If DatabaseHelper.BuildPaddedStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, rowCount, False, Profiling, CallerVerifier.GetString2(-1143206711), CallerVerifier.GetString2(-1144249874)) = False Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101364), ItemsGridView, Nothing, String.Empty, False) : Exit Sub
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101401) & rowCount.ToString, ItemsGridView, Nothing, String.Empty, False)
                End If

                ' The transaction is skipped when the list is empty. In practice, success here
                ' means the seed entry plus whatever the builder added.
                If _exportItems.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, _exportItems, 30, BuyProgressBar, 1, True, String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same seed, query, build and batch sequence as RunFirstExport, with its own seed entry, query
    ''' prefix, file name and log messages.
    ''' </summary>
    Private Sub ExportSecondReport(ByVal sender As Object, ByVal e As EventArgs)
        Dim answer As DialogResult
        answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler formattare il campo ""Documento Export I Colli Riferimento Ordine"" con il riferimento ordine?"), TranslationModule.Translate("Richiesta operazione..."), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
        If answer = Windows.Forms.DialogResult.Yes Then
            GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
            _exportItems.Clear()
            Try
                DetailTabs.SelectedTabPage = DetailPageGeneral

                Dim rowCount As Int32 = 0
                _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098892))
                _query = CallerVerifier.GetString2(-1143098916) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143111102)

                ' The final False argument matches RunFirstExport. ExportReportWithHeader is the
                ' only handler here that passes True.
                If DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, rowCount, False) = False Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098763), ItemsGridView, Nothing, String.Empty, False) : Exit Sub
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098837) & rowCount.ToString, ItemsGridView, Nothing, String.Empty, False)
                End If

                ' The batch runs only when the build succeeded. A failed build has already exited
                ' above.
                If _exportItems.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, _exportItems, 30, BuyProgressBar, 1, True, String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the other insert exports, but BuildInsertStatements receives True as its
    ''' last argument. That is the only behavioural difference from ExportSecondReport apart from
    ''' the strings.
    ''' </summary>
    Private Sub ExportReportWithHeader(ByVal sender As Object, ByVal e As EventArgs)
        Dim answer As DialogResult
        answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler formattare la tabella di manutenzione dei prodotti nel catalogo?"), TranslationModule.Translate("Richiesta operazione..."), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
        If answer = Windows.Forms.DialogResult.Yes Then

            GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
            _exportItems.Clear()
            Try
                DetailTabs.SelectedTabPage = DetailPageGeneral

                Dim rowCount As Int32 = 0
                _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099704))
                _query = CallerVerifier.GetString2(-1143099693) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143110884)

                ' On a False result the failure message is logged and the batch below never runs.
                If DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, rowCount, True) = False Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099426), ItemsGridView, Nothing, String.Empty, False) : Exit Sub
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099457) & rowCount.ToString, ItemsGridView, Nothing, String.Empty, False)
                End If

                If _exportItems.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, _exportItems, 30, BuyProgressBar, 1, True, String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Another confirmed insert export that runs the same sequence with its own seed entry, query,
    ''' file name and messages.
    ''' </summary>
    Private Sub ExportThirdReport(ByVal sender As Object, ByVal e As EventArgs)
        Dim answer As DialogResult
        answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler formattare il campo ""B.Scostamento"" dell'anagrafica articoli?"), TranslationModule.Translate("Richiesta operazione..."), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
        If answer = Windows.Forms.DialogResult.Yes Then

            GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
            _exportItems.Clear()
            Try

                DetailTabs.SelectedTabPage = DetailPageGeneral

                Dim rowCount As Int32 = 0
                _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098872))
                _query = CallerVerifier.GetString2(-1143098862) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143110185)

                ' A False result ends the handler after logging. A True result logs the count and
                ' continues to the batch.
                If DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, rowCount, False) = False Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098143), ItemsGridView, Nothing, String.Empty, False) : Exit Sub
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098175) & rowCount.ToString, ItemsGridView, Nothing, String.Empty, False)
                End If

                ' All entries in _exportItems, the seed included, go to RunBatchInTransaction in
                ' one call.
                If _exportItems.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, _exportItems, 30, BuyProgressBar, 1, True, String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Resets the log grid without touching _exportItems, so RunBatchProcessing can still replay
    ''' the last list afterwards.
    ''' </summary>
    Private Sub ClearResults(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
    End Sub

    Private Sub CheckPrerequisites(ByVal sender As Object, ByVal e As EventArgs)
        Try

            ' When controlloVerificadatiOracle returns False, the user is warned. When it returns
            ' True, this handler does nothing more.
            If controlloVerificadatiOracle() = False Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non ci sono commesse aperte a cui aggiornare lo stato delle righe!"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation) : Exit Sub

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared MainForm4 viewer from FilterApplyButton.Tag. It uses the same activation
    ''' key as OpenTaggedViewer, so an already open viewer is brought forward instead of a second
    ''' one being created.
    ''' </summary>
    Private Sub OpenSecondaryViewer(ByVal sender As Object, ByVal e As EventArgs)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143139387)) Then
            Dim viewer As New MainForm4(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, CStr(FilterApplyButton.Tag))
            Me.AddOwnedForm(viewer) : viewer.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens a LookUpValueForm as an owned window unless ActivateOwnedForm finds one under its key.
    ''' </summary>
    Private Sub OpenHelpWindow(ByVal sender As Object, ByVal e As EventArgs)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143157676)) Then
            Dim lookUpForm As New LookUpValueForm
            Me.AddOwnedForm(lookUpForm) : lookUpForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the checkbox caption in line with its state, switching between the two translated
    ''' captions on every change.
    ''' </summary>
    Private Sub ToggleCheckCaption(ByVal sender As Object, ByVal e As EventArgs)
        If ExtraCheckOne.Checked = True Then
            ExtraCheckOne.Text = TranslationModule.Translate("Aggiorna testate con modifiche")
        Else
            ExtraCheckOne.Text = TranslationModule.Translate("Aggiorna solo testate")
        End If
    End Sub

    ''' <summary>
    ''' Opens an owned EntryGridForm unless one is already active under this key. Its first argument
    ''' is the same column-name string that LoadRecordsFromDatabase reads from each row.
    ''' </summary>
    Private Sub OpenEditWindow(ByVal sender As Object, ByVal e As EventArgs)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208643)) Then
            Dim entryForm As New EntryGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
            Me.AddOwnedForm(entryForm) : entryForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens an owned TaxClassForm unless ActivateOwnedForm reports an existing one. The
    ''' constructor takes one fewer trailing argument than EntryGridForm.
    ''' </summary>
    Private Sub OpenSummaryWindow(ByVal sender As Object, ByVal e As EventArgs)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209128)) Then
            Dim taxForm As New TaxClassForm(CallerVerifier.GetString2(-1144250294), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
            Me.AddOwnedForm(taxForm) : taxForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' The caption is set before the button is hidden, so it already reads the translated log text
    ''' when another handler makes the button visible again.
    ''' </summary>
    Private Sub HidePanelLabel(ByVal sender As Object, ByVal e As EventArgs)
        RefreshButton.Text = TranslationModule.Translate("Log elaborazione")
        RefreshButton.Visible = False
    End Sub

End Class
