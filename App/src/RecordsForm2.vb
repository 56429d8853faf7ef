' Shows one table's rows in an editable DevExpress grid, recalculates two amount columns whenever
' certain cells change, and writes the edited rows back as a batch of SQL statements. Load reads
' the table schema, adjusts the column layout, fills the grid and then opens a detail form owned
' by this one for the focused row. Saving runs in a fixed order: MyGriPrint collects the ids of
' modified rows, then AggiungiSqlIniziale, AggiungiSqlModifiche and AggiungiSqlFinale append
' statements to ListaSql, which DataAccess2 runs as one script. The form registers itself in
' ServiceRegistry on load and unregisters on close, and it reaches the detail form through that
' registry.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordsForm2
    ''' <summary>
    ''' Lookup editor from the caller; FormClosed refreshes its value when it is set, so the caller
    ''' sees the edits.
    ''' </summary>
    Private LookUp As DevExpress.XtraEditors.LookUpEdit
    Private ParametroGenerale As String
    ''' <summary>
    ''' Schema returned by DataAccess2.GetTableSchema; its column layout entries are edited in Load
    ''' before ApplyColumnLayout applies them to MainView.
    ''' </summary>
    Private RecordUtente As ProcessingState.ColumnLists = Nothing
    Private ColonneGrid As New List(Of String)
    Private WhereField As String
    Private ChiaveParametro As String
    Private OrderBy As String
    ''' <summary>
    ''' Holds the constructor's valoreFocus; Load focuses the row whose key column equals it unless
    ''' it equals the GetString2(-1144004860) value.
    ''' </summary>
    Private FiltroOrd As String
    Private SqlSelect As String
    Private SqlQuery As String
    Private SqlFrom As String
    Private SqlOrder As String
    Private ColonneObbligatorie As New List(Of String)
    Private ColonneNonAbilitate As New List(Of String)
    ''' <summary>
    ''' Cleared on every reload and passed to GridHelper.HasPendingChangesOrDeletions when the form
    ''' is closing.
    ''' </summary>
    Private ColonneModificate As New List(Of String)
    Private IdColonneNonAbilitate As New List(Of String)
    Private ColonneExtra As New List(Of String)
    Private RepositoryItemLookUpEditRiferimento As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private RepositoryItemLookUpEditDestinazione As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private RepositoryItemLookUpEditTipoDestinatario As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private RepositoryItemTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Statements for one save, cleared at the start of SaveModifiedRows and filled in the order
    ''' initial, updates, final.
    ''' </summary>
    Private ListaSql As New List(Of String)
    ''' <summary>
    ''' Ids of the modified rows, taken from MyGriPrint on each save and used by both the initial
    ''' and the final statement loops.
    ''' </summary>
    Private RecordSelezionati As New List(Of Integer)
    ''' <summary>
    ''' Set when the feature check fails, so FormClosing skips the unsaved-changes prompt for a form
    ''' that never loaded data.
    ''' </summary>
    Private IsClosing As Boolean = False

    ''' <summary>
    ''' Stores the table name and key field for Load, keeps the optional caller lookup and decides
    ''' whether the find panel and auto-filter buttons are shown at all; the data is not loaded
    ''' until Load.
    ''' </summary>
    Public Sub New(nomeTabella As String,
                   Optional campoChiave As String = "Id",
                   Optional descrizione As String = "",
                   Optional valoreFocus As String = "-1",
                   Optional mostraRicerca As Boolean = True,
                   Optional mostraFiltro As Boolean = True,
                   Optional opzione As Boolean = True,
                   Optional Lookup2 As LookUpEdit = Nothing)

        InitializeComponent()
        ParametroGenerale = nomeTabella
        ChiaveParametro = campoChiave
        If descrizione.Length > 0 Then
            Me.Text = descrizione
        End If
        LookUp = Lookup2
        ' Kept as a string and only compared later, after the grid is filled, because rows cannot
        ' be focused before there is data.
        FiltroOrd = valoreFocus
        If mostraRicerca = True Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If mostraFiltro = True Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs after closing, whether the close was asked for or forced.
    ''' </summary>
    Private Sub RecordsForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If Not LookUp Is Nothing Then
                GridHelper.RefreshLookUpValue(LookUp)
            End If
        Catch
        Finally
            ' In Finally so the registry entry is cleared even when saving the bounds or
            ' refreshing the lookup throws.
            ServiceRegistry.SetRecordsForm2(Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Asks about unsaved changes: Yes commits the cell editor and saves without reloading, No
    ''' closes and drops the edits, Cancel keeps the form open.
    ''' </summary>
    Private Sub RecordsForm2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            If IsClosing = True Then Exit Sub

            If GridHelper.HasPendingChangesOrDeletions(MainView, ColonneModificate) = True Then

                Dim choice As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If choice = DialogResult.Yes Then
                    MainView.CloseEditor()
                    ' UpdateCurrentRow is False when ValidateRow rejects the row, so the close is
                    ' cancelled rather than saving an incomplete row.
                    If MainView.UpdateCurrentRow Then
                        SaveModifiedRows(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf choice = DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sets captions, widths, edit rights and one shared numeric editor on fixed columns; runs
    ''' after ApplyColumnLayout, so these settings override the layout.
    ''' </summary>
    Private Sub ImpostaColonne(view As GridView)

        Try
            MainView.Columns.Item(CallerVerifier.GetString2(-1144124964)).Caption = CallerVerifier.GetString2(-1144246835)
            MainView.Columns.Item(CallerVerifier.GetString2(-1144123753)).Caption = CallerVerifier.GetString2(-1144250686)
            MainView.Columns.Item(CallerVerifier.GetString2(-1144101327)).Visible = False

            MainView.Columns.Item(CallerVerifier.GetString2(-1144124964)).Width = 80
            MainView.Columns.Item(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            MainView.Columns.Item(CallerVerifier.GetString2(-1144123753)).Width = 280
            MainView.Columns.Item(CallerVerifier.GetString2(-1144123753)).OptionsColumn.AllowEdit = False

            MainView.Columns.Item(CallerVerifier.GetString2(-1144148102)).OptionsColumn.AllowEdit = False
            MainView.Columns.Item(CallerVerifier.GetString2(-1144148107)).OptionsColumn.AllowEdit = False

            MainView.Columns.Item(CallerVerifier.GetString2(-1144148117)).Width = 80
            MainView.Columns.Item(CallerVerifier.GetString2(-1144148102)).Width = 80
            MainView.Columns.Item(CallerVerifier.GetString2(-1144148107)).Width = 80

            MainView.Columns.Item(CallerVerifier.GetString2(-1144682745)).Width = 80
            MainView.Columns.Item(CallerVerifier.GetString2(-1144682729)).Width = 80
            MainView.Columns.Item(CallerVerifier.GetString2(-1144682272)).Width = 80
            MainView.Columns.Item(CallerVerifier.GetString2(-1144682256)).Width = 80
            ' One editor instance, built from FormLauncher.DiscountPrecision and 2, is added to
            ' the grid's repository once and shared by the six columns below.
            RepositoryItemTextEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.DiscountPrecision, 2)
            Grid.RepositoryItems.Add(RepositoryItemTextEdit)
            MainView.Columns.Item(CallerVerifier.GetString2(-1144148102)).ColumnEdit = RepositoryItemTextEdit

            MainView.Columns.Item(CallerVerifier.GetString2(-1144148107)).ColumnEdit = RepositoryItemTextEdit

            MainView.Columns.Item(CallerVerifier.GetString2(-1144682745)).ColumnEdit = RepositoryItemTextEdit

            MainView.Columns.Item(CallerVerifier.GetString2(-1144682729)).ColumnEdit = RepositoryItemTextEdit

            MainView.Columns.Item(CallerVerifier.GetString2(-1144682272)).ColumnEdit = RepositoryItemTextEdit

            MainView.Columns.Item(CallerVerifier.GetString2(-1144682256)).ColumnEdit = RepositoryItemTextEdit

            ' These two columns already have AllowEdit off; ReadOnly is set on them as well.
            MainView.Columns.Item(CallerVerifier.GetString2(-1144148102)).OptionsColumn.ReadOnly = True
            MainView.Columns.Item(CallerVerifier.GetString2(-1144148107)).OptionsColumn.ReadOnly = True

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144682277) & ex.Message.ToString, 10000)
        End Try
    End Sub

    'Caricamento della maschera
    Private Sub RecordsForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Feature 184 gates the form; on refusal the splash is closed first so the error box
            ' is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(184, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(184) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                IsClosing = True
                Me.Close()
            End If

            ' Registered early so other code can reach this form while the rest of Load runs.
            ServiceRegistry.SetRecordsForm2(Me)
            'Carica la geometria salvata nel file di configurazione
            FormLauncher.RestoreFormBounds(Me, 780, 600)

            RecordUtente = DataAccess2.GetTableSchema(ParametroGenerale)

            ' Without a schema no columns can be laid out, so the form closes and loading stops.
            If RecordUtente.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Starting value for the date used by ApplicaDataATutti.
            Me.DateEditItem.EditValue = AppHelper.GetTodayShortDate()

            ' Caption and layout values are written into RecordUtente here; they only reach the
            ' grid when ApplyColumnLayout runs below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144148117), CallerVerifier.GetString2(-1144148038), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144148102), CallerVerifier.GetString2(-1144682288), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144148107), CallerVerifier.GetString2(-1144682355), RecordUtente)
            GridHelper.RemoveColumnLayoutEntry(CallerVerifier.GetString2(-1144124964), RecordUtente)
            GridHelper.RemoveColumnLayoutEntry(CallerVerifier.GetString2(-1144123753), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144682745), CallerVerifier.GetString2(-1144256874), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144682729), CallerVerifier.GetString2(-1144211970), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144682272), CallerVerifier.GetString2(-1144099913), RecordUtente)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144682256), CallerVerifier.GetString2(-1144031158), RecordUtente)

            SqlSelect = CallerVerifier.GetString2(-1144682396)
            SqlFrom = CallerVerifier.GetString2(-1144682003)
            SqlOrder = CallerVerifier.GetString2(-1144123753)
            ' JoinNonEmpty joins the select, from and order fragments, leaving out empty ones.
            SqlQuery = DataAccess.JoinNonEmpty(SqlSelect, SqlFrom, SqlOrder)

            ' Data is loaded before ApplyColumnLayout, so the layout is applied to columns that
            ' already exist.
            Myinirecordlocal()

            GridHelper.ApplyColumnLayout(MainView, RecordUtente, ColonneGrid)
            ' Both lists are sized from ColonneGrid, which ApplyColumnLayout has just filled, so
            ' these lines must follow it.
            ColonneObbligatorie = DataAccess.CreateBlankStrings(ColonneGrid.Count)
            ColonneNonAbilitate = DataAccess.CreateBlankStrings(ColonneGrid.Count)

            MainView.OptionsView.ColumnAutoWidth = True

            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144148102), 2)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144148107), 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144148102), String.Empty, 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144148107), String.Empty, 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144682272), String.Empty, 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144682256), String.Empty, 2)

            MainView.Columns.Item(CallerVerifier.GetString2(-1144682272)).OptionsColumn.AllowEdit = False
            MainView.Columns.Item(CallerVerifier.GetString2(-1144682256)).OptionsColumn.AllowEdit = False

            ' The handlers are called directly so the view matches the button states set in the
            ' constructor.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ImpostaColonne(MainView)
            ' ForceInitialize makes the view's rows available before FocusRowByValue searches
            ' them.
            Grid.ForceInitialize()

            If FiltroOrd <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(MainView, FiltroOrd, ChiaveParametro)
            End If

            ' Checking the item and calling its handler opens the detail form for the focused row
            ' as soon as the form loads.
            OpenRowItem.Checked = True
            OpenRowItem_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ' Translation runs in Finally, so the form is translated even when loading failed
            ' partway.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a new DataTable from SqlQuery, so every unsaved edit is
    ''' dropped; callers that must keep edits save first.
    ''' </summary>
    Private Sub Myinirecordlocal()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ColonneModificate.Clear()
            Grid.DataSource = DataAccess2.FillDataTable(SqlQuery, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            ' The wait form is closed in Finally, so a failed query does not leave it open.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads and puts focus back on the same row handle, which is a position: if the reloaded
    ''' rows come in a different order, a different record gets the focus.
    ''' </summary>
    Public Sub ReloadKeepFocus(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Dim rigaFocus As Integer = MainView.FocusedRowHandle
            Myinirecordlocal()
            MainView.MakeRowVisible(MainView.FocusedRowHandle)
            MainView.FocusedRowHandle = rigaFocus
        Catch
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' Both the preview and the print button open the print preview.
        MainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Turning the find panel off also clears AlwaysVisible, otherwise the panel would come back.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Returns the id column of every row in the DataTable whose state is Modified; added, deleted
    ''' and unchanged rows are skipped, and an exception gives Nothing instead of a list.
    ''' </summary>
    Private Function MyGriPrint() As List(Of Integer)
        Try

            Dim dr As DataRow
            Dim retval As New List(Of Integer)
            For Each dr In CType(Grid.DataSource, DataTable).Rows
                If dr.RowState = DataRowState.Unchanged Then
                ElseIf dr.RowState = DataRowState.Modified Then
                    retval.Add(AppHelper.ToInt32Safe(dr(CallerVerifier.GetString2(-1144101327))))
                End If
            Next
            Return retval
        Catch ex As Exception
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Adds one statement per modified id, built from the same prefix and table name as the update
    ''' statements but a different middle part; it runs before the updates.
    ''' </summary>
    Private Sub AggiungiSqlIniziale()
        Try
            For i As Integer = 0 To RecordSelezionati.Count - 1
                ListaSql.Add(CallerVerifier.GetString2(-1144251236) & ParametroGenerale & CallerVerifier.GetString2(-1144681986) & CStr(RecordSelezionati(i)) & CallerVerifier.GetString2(-1144100262))
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as AggiungiSqlIniziale with another middle part, appended after all updates so
    ''' each id gets one statement before and one after its update.
    ''' </summary>
    Private Sub AggiungiSqlFinale()
        Try
            For i As Integer = 0 To RecordSelezionati.Count - 1
                ListaSql.Add(CallerVerifier.GetString2(-1144251236) & ParametroGenerale & CallerVerifier.GetString2(-1144682057) & CStr(RecordSelezionati(i)) & CallerVerifier.GetString2(-1144100262))
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds one update per Modified row from eight columns; it returns False when any value fails
    ''' to convert, for example a DBNull in a decimal column, and SaveModifiedRows then stops
    ''' without running anything.
    ''' </summary>
    Private Function AggiungiSqlModifiche() As Boolean
        Try
            Dim dr As DataRow
            Dim prezzo, iva, importo, totale As Decimal
            Dim id As Integer
            Dim lettura, letturaPrecedente As Decimal
            Dim data As String
            For Each dr In CType(Grid.DataSource, DataTable).Rows
                If dr.RowState = DataRowState.Unchanged Then
                ElseIf dr.RowState = DataRowState.Modified Then
                    id = CInt(dr(CallerVerifier.GetString2(-1144101327)))
                    lettura = CDec(dr(CallerVerifier.GetString2(-1144148102)))
                    letturaPrecedente = CDec(dr(CallerVerifier.GetString2(-1144148107)))
                    ' The date is read as text and passed through SwapDayMonthFormat before it
                    ' goes into the SQL.
                    data = CStr(dr(CallerVerifier.GetString2(-1144148117)))
                    prezzo = CDec(dr(CallerVerifier.GetString2(-1144682745)))
                    iva = CDec(dr(CallerVerifier.GetString2(-1144682729)))
                    importo = CDec(dr(CallerVerifier.GetString2(-1144682272)))
                    totale = CDec(dr(CallerVerifier.GetString2(-1144682256)))
                    ' Each decimal goes through CStr and then NormalizeDecimalPoint so the text
                    ' uses a decimal point; the date is placed between two
                    ' DataAccess.LogFolderName values and the id ends the statement.
                    ListaSql.Add(CallerVerifier.GetString2(-1144251236) & ParametroGenerale & CallerVerifier.GetString2(-1144682168) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(data) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144154955) & AppHelper.NormalizeDecimalPoint(CStr(lettura)) & CallerVerifier.GetString2(-1144682153) & AppHelper.NormalizeDecimalPoint(CStr(letturaPrecedente)) & CallerVerifier.GetString2(-1144155032) & AppHelper.NormalizeDecimalPoint(CStr(prezzo)) & CallerVerifier.GetString2(-1144155021) & AppHelper.NormalizeDecimalPoint(CStr(iva)) & CallerVerifier.GetString2(-1144155072) & AppHelper.NormalizeDecimalPoint(CStr(importo)) & CallerVerifier.GetString2(-1144155052) & AppHelper.NormalizeDecimalPoint(CStr(totale)) & CallerVerifier.GetString2(-1144132016) & CStr(id) & CallerVerifier.GetString2(-1144100262))
                End If
            Next
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' CloseEditor pushes the value being typed into the row, and UpdateCurrentRow runs
    ''' ValidateRow; the save goes ahead only when the row passes.
    ''' </summary>
    Public Sub OnSaveClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        MainView.CloseEditor()
        If MainView.UpdateCurrentRow Then
            SaveModifiedRows(True)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ListaSql from the current modified rows and runs it as one script. When ricarica is
    ''' True and the script succeeds, it reloads and restores the focused row handle. The save
    ''' button is disabled during the run and enabled again in Finally on every path.
    ''' </summary>
    Public Sub SaveModifiedRows(ricarica As Boolean)
        Try
            SaveItem.Enabled = False
            ListaSql.Clear()
            RecordSelezionati.Clear()
            ' The list made by MyGriPrint replaces the cleared one, so the Clear on the line above
            ' has no lasting effect.
            RecordSelezionati = MyGriPrint()
            AggiungiSqlIniziale()
            If Not AggiungiSqlModifiche() Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763), 10000)
                Exit Sub
            End If
            AggiungiSqlFinale()
            ' Nothing is reloaded when the script fails, so the user's edits stay in the grid.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, ListaSql, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If ricarica Then
                    Dim rigaFocus As Integer = MainView.FocusedRowHandle
                    Myinirecordlocal()
                    MainView.MakeRowVisible(MainView.FocusedRowHandle)
                    MainView.FocusedRowHandle = rigaFocus
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates the row when one of four named columns changes; with GlyphToggleItem checked,
    ''' it also syncs the registered detail form and saves it.
    ''' </summary>
    Private Sub MainView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainView.CellValueChanged
        Try
            If e.Column.Name = CallerVerifier.GetString2(-1144682203) Or e.Column.Name = CallerVerifier.GetString2(-1144682187) Or e.Column.Name = CallerVerifier.GetString2(-1144682236) Or e.Column.Name = CallerVerifier.GetString2(-1144681751) Then
                RicalcolaRiga(e.RowHandle)
            End If
            If GlyphToggleItem.Checked Then
                If ServiceRegistry.GetRecordGridForm32() IsNot Nothing Then
                    ' For this column only, the price value of the edited row is copied into every
                    ' data row of the detail view.
                    If e.Column.Name = CallerVerifier.GetString2(-1144682236) Then
                        Dim i As Integer
                        Dim vistaDettaglio As GridView = ServiceRegistry.GetRecordGridForm32().GridView
                        For i = 0 To vistaDettaglio.DataRowCount - 1
                            vistaDettaglio.SetRowCellValue(i, CallerVerifier.GetString2(-1144682745), MainView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144682745)))
                        Next
                    End If
                    ServiceRegistry.GetRecordGridForm32().GridView.CloseEditor()
                    ' The detail form is saved only when its current row passes its own
                    ' validation.
                    If ServiceRegistry.GetRecordGridForm32().GridView.UpdateCurrentRow() Then
                        ServiceRegistry.GetRecordGridForm32().SaveChanges(True, False)
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Computes importo = round(prezzo × (lettura − letturaPrecedente), 2) and totale =
    ''' round(importo + importo × iva / 100, 2), then writes both into the row. Example: lettura
    ''' 150, letturaPrecedente 100, prezzo 0.35, iva 22 gives a difference of 50, importo 17.50 and
    ''' totale 17.50 + 3.85 = 21.35. An empty cell makes CDec throw, which shows the alert and
    ''' leaves both totals unchanged.
    ''' </summary>
    Private Sub RicalcolaRiga(rowHandle As Integer)
        Try
            Dim importo As Decimal
            Dim lettura As Decimal = CDec(MainView.GetRowCellValue(rowHandle, MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148102))))
            Dim letturaPrecedente As Decimal = CDec(MainView.GetRowCellValue(rowHandle, MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148107))))
            Dim differenza As Decimal = lettura - letturaPrecedente
            Dim prezzo As Decimal = CDec(MainView.GetRowCellValue(rowHandle, MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144682745))))
            Dim iva As Decimal = CDec(MainView.GetRowCellValue(rowHandle, MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144682729))))
            importo = Math.Round(prezzo * differenza, 2)
            Dim totale As Decimal = Math.Round(importo + importo * iva / 100, 2)
            MainView.SetRowCellValue(rowHandle, MainView.Columns.Item(CallerVerifier.GetString2(-1144682272)), importo)
            MainView.SetRowCellValue(rowHandle, MainView.Columns.Item(CallerVerifier.GetString2(-1144682256)), totale)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099484) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog for a rejected row; the row simply stays
    ''' invalid and UpdateCurrentRow returns False.
    ''' </summary>
    Private Sub MainView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Rejects the row when any of seven columns is empty; this is what blocks saving and closing
    ''' until they are filled.
    ''' </summary>
    Private Sub MainView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim vista As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144148117), e, True)
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144148102), e, True)
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144148107), e, True)
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144682745), e, True)
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144682729), e, True)
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144682272), e, True)
            GridHelper.ValidateColumnNotEmpty(vista, CallerVerifier.GetString2(-1144682256), e, True)
        Catch
        End Try
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        OnSaveClick(Nothing, Nothing)
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub NuovaRiga_ItemClick(sender As Object, e As ItemClickEventArgs)
        MainView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F6 starts the same save as the toolbar button.
    ''' </summary>
    Private Sub RecordsForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F6 Then
            OnSaveClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub ApplyAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplyAllItem.ItemClick
        Try
            ' Any answer other than Yes, including Cancel, leaves the rows unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144681729)), TranslationModule.Translate(CallerVerifier.GetString2(-1144681898)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ApplicaDataATutti()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes DateEditItem's value into the date column of each data row in the view; each row then
    ''' becomes Modified and is included in the next save.
    ''' </summary>
    Private Sub ApplicaDataATutti()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colonnaData As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148117))
            ' BeginUpdate holds repainting during the loop, and EndUpdate in Finally releases it
            ' even if a write fails.
            Grid.BeginUpdate()
            For i As Integer = 0 To MainView.DataRowCount - 1
                MainView.SetRowCellValue(i, colonnaData, DateEditItem.EditValue)
            Next
        Catch
        Finally
            Grid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenDetailMenuItem_Click(sender As Object, e As EventArgs) Handles OpenDetailMenuItem.Click
        MainView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Uses the focused row's id column; when no row is focused the conversion fails and the
    ''' exception is ignored.
    ''' </summary>
    Private Sub MainView_DoubleClick(sender As Object, e As EventArgs) Handles MainView.DoubleClick
        Try
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(CallerVerifier.GetString2(-1144101327)))), Grid, String.Empty, Nothing, False, Nothing, MainView, Nothing, Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Exports the filtered rows in the grid's current sort order into DataListReport and shows its
    ''' preview.
    ''' </summary>
    Private Sub ExportReportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportReportItem.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim vistaDati As DataView = GridHelper.GetFilteredDataView(MainView)
            vistaDati.Sort = GridHelper.GetSortDescription(MainView)
            Dim tabella As DataTable = vistaDati.ToTable()
            Dim report As New DataListReport()
            report.DataSource = tabella
            report.ShowPreview()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Exports the filtered rows unsorted, wrapped in a DataSet, so SalesSummaryReport3 can bind
    ''' through DataMember to the table's name.
    ''' </summary>
    Private Sub ExportDataItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportDataItem.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim vistaDati As DataView = GridHelper.GetFilteredDataView(MainView)
            Dim tabella As DataTable = vistaDati.ToTable()
            Dim dati As New DataSet()
            dati.Tables.Add(tabella)
            Dim report As New SalesSummaryReport3()
            report.DataSource = dati
            report.DataMember = dati.Tables(0).TableName
            report.ShowPreview()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' When checked and the focused row has an id, brings an existing owned detail form forward or
    ''' opens a new one for that id; when the id is DBNull, the registered detail form is closed
    ''' instead.
    ''' </summary>
    Private Sub OpenRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles OpenRowItem.CheckedChanged
        Try
            If OpenRowItem.Checked Then
                If Not MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144681983)) Then
                        Dim dettaglio As New RecordGridForm32(CallerVerifier.GetString2(-1144208950), CallerVerifier.GetString2(-1144101327), CStr(TranslationModule.Translate(CallerVerifier.GetString2(-1144208936)) & MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(CallerVerifier.GetString2(-1144123753)))), CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(CallerVerifier.GetString2(-1144101327)))), True, True, True, Nothing)
                        ' An owned form stays above this form and closes when it closes.
                        Me.AddOwnedForm(dettaglio)
                        dettaglio.Show()
                    End If
                Else
                    ServiceRegistry.GetRecordGridForm32().Close()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub MainView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles MainView.FocusedRowChanged
        Try
            ' Any error is ignored, which covers the case where no detail form is registered.
            ServiceRegistry.GetRecordGridForm32().RefreshFormTitle()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the typed code to a record id, with ResolveCodeSql or ResolveCodeOleDb depending on
    ''' DataAccess.IsDirty, and selects that record; when idTrovato is not above zero, a red message
    ''' is shown instead.
    ''' </summary>
    Private Sub LookupItem_EditValueChanged(sender As Object, e As EventArgs) Handles LookupItem.EditValueChanged
        Dim risultato As String
        Dim trovato As Boolean
        Dim codiceTabella, campo As String
        Dim flag As Boolean
        Dim idTrovato As Integer
        Try
            If LookupItem.EditValue.ToString.Length = 0 Then Exit Sub
            codiceTabella = CallerVerifier.GetString2(-1144232649)
            campo = CallerVerifier.GetString2(-1144193242)
            risultato = String.Empty
            flag = False
            If DataAccess.IsDirty Then
                ExportHelper.ResolveCodeSql(LookupItem.EditValue.ToString, codiceTabella, campo, idTrovato, 0, String.Empty, String.Empty, 1, 0, 0, False, False, False, 0, False, risultato, trovato, True, flag, False, Nothing, Nothing, False, String.Empty, 0, 0, 0, 0, 0, 0, False, 0, String.Empty, 0, 0, 0)
            Else
                ExportHelper.ResolveCodeOleDb(LookupItem.EditValue.ToString, codiceTabella, campo, idTrovato, 0, String.Empty, String.Empty, 1, 0, 0, False, False, False, 0, False, risultato, trovato, True, flag, False, Nothing, Nothing, False, String.Empty, 0, 0, 0, 0, 0, 0, False, 0, String.Empty, 0, 0, 0)
            End If
            If idTrovato > 0 Then
                SelezionaRecord(idTrovato)
            Else
                MessageLabel.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144681503))
                MessageLabel.Appearance.ForeColor = Color.Red
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Scans the data rows in order, and the first row whose id equals idRecord is focused,
    ''' selected alone, scrolled into view and named in a blue message. When no row matches, the
    ''' selection and message stay as they were.
    ''' </summary>
    Private Sub SelezionaRecord(idRecord As Integer)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colonnaId As GridColumn = MainView.Columns.Item(CallerVerifier.GetString2(-1144101327))
            For i As Integer = 0 To MainView.DataRowCount - 1
                If MainView.GetRowCellValue(i, colonnaId) = idRecord Then
                    MainView.ClearSelection()
                    MainView.FocusedRowHandle = i
                    MainView.SelectRow(i)
                    MainView.MakeRowVisible(i)
                    MessageLabel.Caption = CStr(TranslationModule.Translate(CallerVerifier.GetString2(-1144681524)) & MainView.GetRowCellValue(i, MainView.Columns.Item(CallerVerifier.GetString2(-1144123753))))
                    MessageLabel.Appearance.ForeColor = Color.Blue
                    Exit For
                End If
            Next
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The checked state also decides whether CellValueChanged syncs and saves the detail form;
    ''' only the icon changes here.
    ''' </summary>
    Private Sub GlyphToggleItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GlyphToggleItem.CheckedChanged
        If GlyphToggleItem.Checked Then
            GlyphToggleItem.Glyph = ImageResources.GetBitmap1123()
        Else
            GlyphToggleItem.Glyph = ImageResources.GetBitmap203()
        End If
    End Sub

End Class
