' A DevExpress form that loads order data in one of two ways: it parses the text held in
' ContentMemo, or it awaits an asynchronous load. It then filters the data by srcitem, the alias
' text and the two lookup selections, and shows the result in DataView. The Refresh, Query and
' Load Tables handlers share the same steps: pick a source, stop on Nothing, then call
' FilterDataSet. Query also builds a report table with footer totals. Load Tables keeps the whole
' set in multiDataSet, where the table selector, the flatten button and RecordEditForm3 read it.
' Row menu handlers start from the focused row's source_code, often looking up its linked carico
' ID before opening child forms or links.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class QueryForm
    ''' <summary>
    ''' Set only by LoadTablesButton_Click and read by TableSelector, the flatten handler and
    ''' RecordEditForm3. It starts as an empty DataSet, but becomes Nothing when a load returns
    ''' Nothing, which is the case the flatten handler checks for.
    ''' </summary>
    Private multiDataSet As New DataSet
    ''' <summary>
    ''' Fixed at construction and passed to every load and filter call. Later edits to ValueEdit do
    ''' not change it, because ValueEdit.Text is never read back.
    ''' </summary>
    Private srcitem As String
    ''' <summary>
    ''' Used only to seed AliasEdit. The filter calls read AliasEdit.Text at click time, so the
    ''' user's edits to the alias do take effect.
    ''' </summary>
    Private condizione_ricerca As String

    ''' <summary>
    ''' Both arguments are optional. With no arguments, srcitem and the alias both start as empty
    ''' strings, and the value field is still made visible.
    ''' </summary>
    Public Sub New(Optional valore As String = "", Optional aliasText As String = "")
        InitializeComponent()
        srcitem = valore
        ValueEdit.Text = srcitem
        ValueEdit.Visible = True
        ValueLabel.Visible = True
        condizione_ricerca = aliasText
        AliasEdit.Text = condizione_ricerca
    End Sub

    ''' <summary>
    ''' Saves the window bounds on close so that RestoreFormBounds in the Load handler can put the
    ''' form back in the same place next time.
    ''' </summary>
    Private Sub QueryForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    'CODICE DA ESEGUIRE AL LOAD DELLE FORM
    Private Sub form_load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "ProgettoGP" Then
                XtraMessageBox.Show(TranslationModule.Translate("Utenza non valida"), TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1020, 800)
            ' The Tag is assigned before binding because BindLookUpFromFile receives it through
            ' CStr(Tag). EditValue is then set to 0 because every load path converts both lookups'
            ' EditValue with CInt, so they must hold an integer value.
            DatabaseLookUp.Tag = "checked"
            GridHelper.BindLookUpFromFile(DatabaseLookUp, CStr(DatabaseLookUp.Tag), "ID", "Data:", String.Empty, False, 12)
            DatabaseLookUp.EditValue = 0
            SortLookUp.Tag = "sorted"
            GridHelper.BindLookUpFromFile(SortLookUp, CStr(SortLookUp.Tag), "ID", "Data:", String.Empty, False, 12)
            SortLookUp.EditValue = 0
            ' PageSizeCombo's text is read later by FilterButton_Click and passed to
            ' ExportGridView.
            GridHelper.FillDefaultComboItems(PageSizeCombo)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Refresh path: it passes empty strings in place of the date range and calls FilterDataSet
    ''' with True, False. It then binds the "Dati" table directly, with no report table and no
    ''' footer totals.
    ''' </summary>
    Private Async Sub crea_tabella_ordini_web(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            ' filter starts empty and is handed to the load call unchanged by this handler.
            Dim filter As String = String.Empty
            Dim result As New DataSet
            If ScanAllCheck.Checked Then
                StatusLabel.Text = "Ricerca ordini su laravel."
                result = DataImporter.ConvertTextToAlternateDataSet(ContentMemo, True, filter)
            Else
                StatusLabel.Text = "Ricerca ordini su peltefen."
                result = Await DataImporter.LoadAlternateDataSetAsync(True, filter, ContentMemo, srcitem, String.Empty, String.Empty)
            End If
            ' A Nothing result ends the handler quietly, so the grid keeps what it showed before
            ' and the status label keeps its last text.
            If result Is Nothing Then
                Exit Sub
            End If
            StatusLabel.Text = "Elaborazione carichi..."
            result = DataImporter.FilterDataSet(result, srcitem, AliasEdit.Text, CInt(DatabaseLookUp.EditValue), CInt(SortLookUp.EditValue), LoadProgress, True, False)
            ' The data member "Dati" must exist in the filtered set, or the binding has no table
            ' to show.
            AppHelper.BindGridToDataSet(DataView, result, "Dati")
            DataView.BestFitColumns()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore durante il caricamento: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Async Sub QueryButton_Click(sender As Object, e As EventArgs) Handles QueryButton.Click
        Try
            ' The button stays disabled while the awaited load runs. The Finally block turns it
            ' back on for every exit, including the Exit Sub lines inside the Try.
            QueryButton.Enabled = False
            Dim filter As String = String.Empty
            Dim result As New DataSet
            If ScanAllCheck.Checked Then
                StatusLabel.Text = "Ricerca ordini su laravel."
                result = DataImporter.ConvertTextToAlternateDataSet(ContentMemo, True, filter)
            Else
                StatusLabel.Text = "Ricerca ordini su peltefen."
                ' Unlike the other two load paths, this call passes the date edits' text, with the
                ' end date first and the start date second.
                result = Await DataImporter.LoadAlternateDataSetAsync(True, filter, ContentMemo, srcitem, EndDateEdit.Text, StartDateEdit.Text)
            End If
            If result Is Nothing Then
                Exit Sub
            End If
            StatusLabel.Text = "Elaborazione carichi..."
            ' The query path passes False and the state of IncludeHiddenCheck, where Refresh and
            ' Load Tables pass True, False.
            result = DataImporter.FilterDataSet(result, srcitem, AliasEdit.Text, CInt(DatabaseLookUp.EditValue), CInt(SortLookUp.EditValue), LoadProgress, False, IncludeHiddenCheck.Checked)
            Dim reportTable As DataTable = DataImporter.BuildReportTable(result, LoadProgress)
            ' Both a Nothing table and an empty one end here with an alert, leaving the previous
            ' grid content in place.
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Nessun dato trovato.", 10000)
                Exit Sub
            End If
            AppHelper.BindGridToTable(DataView, reportTable, String.Empty)
            ' Adds footer summaries for each of the seven numeric report columns named below; they
            ' must exist in reportTable.
            GridHelper.AddFooterSummary(DataView, "importo", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "imponibile", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "iva", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "totale", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "sconto", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "spedizione", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "quantita", String.Empty, 2)
            ' With ColumnAutoWidth off, BestFitColumns can widen columns past the view's width
            ' instead of squeezing them all to fit.
            DataView.OptionsView.ColumnAutoWidth = False
            DataView.BestFitColumns()
            ' This calls the parameterless overload, not the Refresh click handler. It only
            ' adjusts columns of the report grid that was just bound.
            crea_tabella_ordini_web()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore durante il caricamento: " & ex.Message.ToString, 10000)
        Finally
            QueryButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shares its name with the Refresh handler; the empty argument list picks this overload. It
    ''' needs ID and super_visore columns, and any failure here is reported by its own Catch, so the
    ''' Query handler still completes.
    ''' </summary>
    Private Sub crea_tabella_ordini_web()
        Try
            DataView.Columns("ID").Visible = False
            DataView.Columns("super_visore").Visible = False
            GridHelper.FormatColumnAsDate(DataView, "{column:notes_before_restored}")
            FormLauncher.AddHighlightRule(DataView, "carico_di_peltefen", "{column:notes_before_restored}", True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore nel filtrare la schermata:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
        Try
            ' Hands the focused row's source_code to DataImporter.ProcessAsync. A missing cell
            ' value makes ToString throw, which the Catch reports as an alert.
            DataImporter.ProcessAsync(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("source_code")).ToString(), True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Loads and filters like Refresh, but keeps the result in multiDataSet so that other handlers
    ''' can pick single tables from it or flatten it.
    ''' </summary>
    Private Async Sub LoadTablesButton_Click(sender As Object, e As EventArgs) Handles LoadTablesButton.Click
        Try
            Dim filter As String = String.Empty
            If ScanAllCheck.Checked Then
                StatusLabel.Text = "Ricerca ordini su laravel."
                multiDataSet = DataImporter.ConvertTextToAlternateDataSet(ContentMemo, True, filter)
            Else
                StatusLabel.Text = "Ricerca ordini su peltefen."
                multiDataSet = Await DataImporter.LoadAlternateDataSetAsync(True, filter, ContentMemo, srcitem, String.Empty, String.Empty)
            End If
            ' If the load returned Nothing, multiDataSet has already been set to Nothing at this
            ' point.
            If multiDataSet Is Nothing Then
                Exit Sub
            End If
            StatusLabel.Text = "Elaborazione carichi..."
            multiDataSet = DataImporter.FilterDataSet(multiDataSet, srcitem, AliasEdit.Text, CInt(DatabaseLookUp.EditValue), CInt(SortLookUp.EditValue), LoadProgress, True, False)
            Dim tableNames As New List(Of String)
            ' Table names are added in the DataSet's own order and then fill TableSelector.
            For Each table As DataTable In multiDataSet.Tables
                tableNames.Add(table.TableName)
            Next
            GridHelper.FillComboBoxItems(TableSelector, tableNames, True, 12, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore nel caricamento delle tabelle: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub TableSelector_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TableSelector.SelectedIndexChanged
        Try
            ' The source and the columns are cleared first so that the view builds columns for the
            ' newly chosen table instead of keeping the previous table's ones.
            DataGrid.DataSource = Nothing
            DataView.Columns.Clear()
            ' Looks up the table by the selector's text. A name not found in multiDataSet gives
            ' Nothing, which leaves the grid empty.
            DataGrid.DataSource = multiDataSet.Tables(TableSelector.Text)
            DataGrid.DataMember = String.Empty
            DataView.BestFitColumns()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Flattens the tables kept by Load Tables into one new DataSet and binds its "Table" member.
    ''' </summary>
    Private Sub carica_tabella_generica(sender As Object, e As EventArgs) Handles FlattenButton.Click
        Try
            If multiDataSet Is Nothing Then
                GridHelper.ShowTimedAlert("Nessun ordine caricato.", 10000)
                Exit Sub
            End If
            Dim ds_source_xtab As New DataSet
            ds_source_xtab = DataImporter.FlattenHierarchy(multiDataSet)
            AppHelper.BindGridToDataSet(DataView, ds_source_xtab, "Table")
            DataView.BestFitColumns()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub PreviewMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewMenuItem.Click
        ' Reuses the Open button's handler; its sender and event arguments are not read, so
        ' Nothing is passed for both.
        OpenButton_Click(Nothing, Nothing)
    End Sub

    Private Sub DetailMenuItem_Click(sender As Object, e As EventArgs) Handles DetailMenuItem.Click
        Try
            Dim sourceCode As String = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("source_code")).ToString()
            If sourceCode.Length = 0 Then
                GridHelper.ShowTimedAlert("Ordine non valido", 10000)
                Exit Sub
            End If
            ' Single quotes in the code are doubled so the value fits inside the SQL string
            ' literal. A result of 0 is treated as an order with no linked carico.
            Dim this_carico_di_peltefen As Integer = DataAccess2.ExecuteScalarInt("SELECT carico_di_peltefen FROM ordini_web WHERE source_code = '" & sourceCode.Replace("'", "''") & "'")
            If this_carico_di_peltefen = 0 Then
                GridHelper.ShowTimedAlert("nessun rifermento ad IDA ARUBA su questo ordine", 10000)
                Exit Sub
            End If
            FormLauncher.OpenGridDetail(Me, this_carico_di_peltefen, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Row indicators show 1-based numbers: row handle 0 displays "1". Negative handles, such as
    ''' group rows, keep their default text.
    ''' </summary>
    Private Sub DataView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles DataView.CustomDrawRowIndicator
        Dim view As GridView = DirectCast(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub RestyleCell(sender As Object, e As RowCellStyleEventArgs) Handles DataView.RowCellStyle
    End Sub

    Private Sub FolderButton_Click(sender As Object, e As EventArgs) Handles FolderButton.Click
        Try
            Dim destpath As String = AppHelper.GetOrCreateFolder()
            AppHelper.OpenDirectoryPath(destpath)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FindMenuItem_Click(sender As Object, e As EventArgs) Handles FindMenuItem.Click
        Try
            Dim articleCode As String = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("id_ida_1_art_cod")).ToString()
            If articleCode.Length = 0 Then
                GridHelper.ShowTimedAlert("Codice non presente", 10000)
                Exit Sub
            End If
            Dim articleId As Integer = DataAccess2.ExecuteScalarInt("SELECT ID FROM articoli WHERE art_cod = '" & articleCode.Replace("'", "''") & "'")
            If articleId = 0 Then
                GridHelper.ShowTimedAlert("Nessun riferimento trovato", 10000)
                Exit Sub
            End If
            FormLauncher.OpenLookUpSearchGrid(Me, articleId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "ID", Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            FileDialog.Title = TranslationModule.Translate("Seleziona file")
            ' The starting folder comes from the "UltimaCartella" setting, with "C:\" as the
            ' fallback. It is written back only after a file is picked, so the next dialog opens
            ' in that file's folder. FilterIndex 2 preselects the second filter, all files.
            FileDialog.InitialDirectory = CStr(DataAccess.SettingsKey.GetValue("UltimaCartella", "C:\"))
            FileDialog.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
            FileDialog.FilterIndex = 2
            If FileDialog.ShowDialog() = DialogResult.OK Then
                FilePathEdit.Text = FileDialog.FileName
                ContentMemo.Text = DataImporter.ReadFileWithCodePage(FilePathEdit.Text, "1252")
                DataAccess.SettingsKey.SetValue("UltimaCartella", Path.GetDirectoryName(FilePathEdit.Text))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        Try
            ' Export works only when the grid's main view is a GridView; any other view type ends
            ' the handler.
            Dim view As GridView = TryCast(DataGrid.MainView, GridView)
            If view Is Nothing Then
                Exit Sub
            End If
            GridHelper.ExportGridView(DataGrid, view, PageSizeCombo.Text, False, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenRowMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRowMenuItem.Click
        Try
            ' Convert.ToString turns a missing cell into an empty string. A positive carico ID
            ' leads to the question prompt, while zero or a negative ID falls through to the edit
            ' form.
            Dim caricoId As Integer = DataAccess2.ExecuteScalarInt("SELECT carico_di_peltefen FROM ordini_web WHERE source_code = '" & Convert.ToString(DataView.GetRowCellValue(DataView.FocusedRowHandle, "source_code")).Replace("'", "''") & "'")
            If caricoId > 0 Then
                ' The default button is No; only Yes opens the carico, while No and Cancel do
                ' nothing.
                If XtraMessageBox.Show(CStr("L'ordine " & DataView.GetRowCellValue(DataView.FocusedRowHandle, "source_code") & Environment.NewLine & "è già associato ad un carico. Aprire il carico?"), "Conferma", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    FormLauncher.OpenGridDetail(Me, caricoId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                End If
            ElseIf Not FormLauncher.ActivateOwnedForm(Me, "RecordEditForm3") Then
                ' The edit form receives the focused DataRow together with multiDataSet.
                Dim editForm As New RecordEditForm3(DataView.GetDataRow(DataView.FocusedRowHandle), multiDataSet)
                Me.AddOwnedForm(editForm)
                editForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        Try
            ' CStr of a missing value gives Nothing, which IsNullOrEmpty catches before the link
            ' check runs.
            Dim this_link As String = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("tracking")))
            Dim target As Uri = Nothing
            If String.IsNullOrEmpty(this_link) OrElse Not TryGetWebLink(this_link, target) Then
                GridHelper.ShowTimedAlert("Link non presente o non valido.", 10000)
                Exit Sub
            End If
            Process.Start(target.AbsoluteUri)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenPathMenuItem_Click(sender As Object, e As EventArgs) Handles OpenPathMenuItem.Click
        Try
            Dim this_link As String = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("url_PDF")))
            Dim target As Uri = Nothing
            If String.IsNullOrEmpty(this_link) OrElse Not TryGetWebLink(this_link, target) Then
                GridHelper.ShowTimedAlert("Link non presente o non valido.", 10000)
                Exit Sub
            End If
            Process.Start(target.AbsoluteUri)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The link is trimmed and must parse as an absolute URI with an http or https scheme. A
    ''' relative path, or a value with a file or mailto scheme, returns False. AndAlso keeps the
    ''' scheme check from running when target is still Nothing.
    ''' </summary>
    Private Shared Function TryGetWebLink(link As String, ByRef target As Uri) As Boolean
        Return Uri.TryCreate(link.Trim(), UriKind.Absolute, target) AndAlso
            (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps)
    End Function

    ''' <summary>
    ''' Stores the tracking value as the signing reference.
    ''' </summary>
    Private Sub FindByNameMenuItem_Click(sender As Object, e As EventArgs) Handles FindByNameMenuItem.Click
        SignFromColumn("tracking")
    End Sub

    ''' <summary>
    ''' Stores the url_PDF value as the signing reference.
    ''' </summary>
    Private Sub FindByKeyMenuItem_Click(sender As Object, e As EventArgs) Handles FindByKeyMenuItem.Click
        SignFromColumn("url_PDF")
    End Sub

    ''' <summary>
    ''' Runs four steps, each of which can stop with an alert: read the chosen column's value, read
    ''' source_code, find the linked carico, and write the value into carichi.riferimento_firma.
    ''' SigningForm for that carico opens only after the update reports changed rows.
    ''' </summary>
    Private Sub SignFromColumn(columnName As String)
        Dim caricoId As Integer
        Dim reference As String
        Dim sourceCode As String
        Dim signForm As SigningForm
        ' Starts at 0; the check after the update relies on the execute call setting it to the
        ' count of changed rows.
        Dim affectedRows As Integer = 0
        Try
            reference = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(columnName)))
            If String.IsNullOrEmpty(reference) Then
                GridHelper.ShowTimedAlert(String.Format("Colonna {0} non valorizzata.", columnName), 10000)
                Exit Sub
            End If
            sourceCode = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("source_code")).ToString()
            If String.IsNullOrEmpty(sourceCode) Then
                GridHelper.ShowTimedAlert("Codice ordine mancante.", 10000)
                Exit Sub
            End If
            caricoId = DataAccess2.ExecuteScalarInt("SELECT carico_di_peltefen FROM ordini_web WHERE source_code = '" & sourceCode.Replace("'", "''") & "'")
            If caricoId = 0 Then
                GridHelper.ShowTimedAlert("nessun rifermento ad IDA ARUBA su questo ordine", 10000)
                Exit Sub
            End If
            ' The statement is stored in the shared DataAccess.ControlTypeName and then passed to
            ' the execute call. The reference's single quotes are doubled, and the integer
            ' caricoId is inserted as is.
            DataAccess.ControlTypeName = String.Format("UPDATE carichi SET riferimento_firma = '{0}' WHERE ID = {1}", reference.Replace("'", "''"), caricoId)
            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, affectedRows, 30)
            If affectedRows > 0 Then
                GridHelper.ShowErrorAlert("Riferimento registrato.", 5000)
                If Not FormLauncher.ActivateOwnedForm(Me, "SigningForm") Then
                    signForm = New SigningForm(caricoId)
                    Me.AddOwnedForm(signForm)
                    signForm.Show()
                End If
            Else
                GridHelper.ShowTimedAlert("Nessun record aggiornato.", 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub TodayButton_Click(sender As Object, e As EventArgs) Handles TodayButton.Click
        ' Setting both dates to today makes the next Query cover a single day.
        EndDateEdit.DateTime = Today
        StartDateEdit.DateTime = Today
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Async Sub ExportExcelMenuItem_Click(sender As Object, e As EventArgs) Handles ExportExcelMenuItem.Click
        Try
            ' All three cells are read before the check, but only an empty source_code stops the
            ' export.
            Dim recordId As String = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("source_code")).ToString()
            Dim code As String = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("numero")).ToString()
            Dim title As String = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("url_PDF")).ToString()
            If String.IsNullOrEmpty(recordId) Then
                GridHelper.ShowTimedAlert("Ordine non valido", 10000)
                Exit Sub
            End If
            ' A non-Nothing result opens DetailForm4 with it, unless an owned DetailForm4 is
            ' already open, in which case that form is activated instead.
            Dim result As DataSet = Await DataImporter.LoadDataSetAsync(recordId, code, title, True, True, ResultMemo, ContentMemo, True, 0, False, True)
            If result IsNot Nothing Then
                If Not FormLauncher.ActivateOwnedForm(Me, "DetailForm4") Then
                    Dim exportForm As New DetailForm4(result)
                    Me.AddOwnedForm(exportForm)
                    exportForm.Show()
                End If
            Else
                GridHelper.ShowTimedAlert("Nessun dato restituito.", 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore nell'esportazione: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the regione cell of the selected rows one at a time. It runs only if ConfirmAccess
    ''' returns True, and the configuration is loaded once before the loop. Each row is awaited in
    ''' turn. Rows with no data show an alert but the loop goes on. An exception stops the remaining
    ''' rows and skips the completion message.
    ''' </summary>
    Private Async Sub ExportSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles ExportSelectedMenuItem.Click
        Try
            If Not DataImporter.ConfirmAccess() Then
                Exit Sub
            End If
            DataImporter.LoadConfiguration()
            Dim selectedRows As Integer() = DataView.GetSelectedRows()
            For Each rowHandle As Integer In selectedRows
                ' Negative handles, such as group rows, have no data row and are skipped.
                If rowHandle < 0 Then
                    Continue For
                End If
                Dim recordId As String = DataView.GetRowCellValue(rowHandle, DataView.Columns("source_code")).ToString()
                Dim title As String = DataView.GetRowCellValue(rowHandle, DataView.Columns("url_PDF")).ToString()
                Dim kind As String = DataView.GetRowCellValue(rowHandle, DataView.Columns("Data:")).ToString()
                If String.IsNullOrEmpty(recordId) Then
                    Continue For
                End If
                ' Only rows whose "Data:" value is LDV or EVASO are loaded. For example, with
                ' three selected rows of kinds LDV, ALTRO and EVASO, two loads run.
                If kind <> "LDV" AndAlso kind <> "EVASO" Then
                    Continue For
                End If
                Dim result As DataSet = Await DataImporter.LoadDataSetAsync(recordId, String.Empty, title, True, True, ResultMemo, ContentMemo, True, 0, True, False)
                ' Needs a "Dati" table with at least one row, and only its first row is used. A
                ' null provincia leaves the row's regione as it was.
                If result IsNot Nothing AndAlso result.Tables.Contains("Dati") AndAlso result.Tables("Dati").Rows.Count > 0 Then
                    Dim resultRow As DataRow = result.Tables("Dati").Rows(0)
                    If Not resultRow.IsNull("provincia") Then
                        DataView.SetRowCellValue(rowHandle, "regione", DataImporter.MapRegionCode(CStr(resultRow("provincia"))))
                    End If
                Else
                    GridHelper.ShowTimedAlert("Nessun dato restituito.", 10000)
                End If
            Next
            GridHelper.ShowErrorAlert("Aggiornamento completato.", 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same carico lookup as DetailMenuItem_Click, but opens or activates an owned
    ''' RecordForm2 for the carico.
    ''' </summary>
    Private Sub DetailsMenuItem_Click(sender As Object, e As EventArgs) Handles DetailsMenuItem.Click
        Try
            Dim sourceCode As String = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("source_code")).ToString()
            If sourceCode.Length = 0 Then
                GridHelper.ShowTimedAlert("Ordine non valido", 10000)
                Exit Sub
            End If
            Dim caricoId As Integer = DataAccess2.ExecuteScalarInt("SELECT carico_di_peltefen FROM ordini_web WHERE source_code = '" & sourceCode.Replace("'", "''") & "'")
            If caricoId = 0 Then
                GridHelper.ShowTimedAlert("nessun rifermento ad IDA ARUBA su questo ordine", 10000)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, "RecordForm2") Then
                Dim recordForm As New RecordForm2(caricoId)
                Me.AddOwnedForm(recordForm)
                recordForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
