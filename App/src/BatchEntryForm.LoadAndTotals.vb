' Sets up a batch-entry form and recalculates its totals. On Load it runs access checks and
' resolves a lookup id and a period id, stopping early if either is zero. It then binds the header
' lookup editors from file sources, builds GridView2 from a table schema and a filtered query, and
' attaches two repository editors to grid columns. Each change of H_Ditta_codice runs
' RefreshSelectedDetails, which fills the header text boxes from scalar queries, reloads and sums
' the grid, and reads _taxRate before calling CalculateTotals and then CalculateLineAmounts. Both
' calculation methods work only on text boxes filled earlier, and they share _lowerLimit,
' _currentRecord and the query-building fields with the rest of the class.
Imports System.Drawing.Printing
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class BatchEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' ConfigureGrid passes this value to GetTableSchema, so it must hold the table name before the
    ''' Load handler runs.
    ''' </summary>
    Private _tableName As String
    ''' <summary>
    ''' A zero here stops Load before any editor or grid is set up; a non-zero value is spliced into
    ''' the query that yields _periodId.
    ''' </summary>
    Private _lookupId As Integer

    '############################################################################### LOAD MODULO ##########################################################################
    Private Sub InitializeForm(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception in the body is shown as a timed alert instead of propagating, and the
        ' Finally block translates the form's captions even after an early Return.
        Try
            ' Feature 161 is checked first; the splash screen is closed before the error box, and
            ' the message text includes the number 161 and AppHelper.AppInfo.
            If MainMenuHelper.IsFeatureAllowed(161, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 161 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1000, 680)

            ' The first character of FormLauncher.CodeChars is compared only when SentinelValue is
            ' 784512; a match shows a warning and closes the form.
            If MainMenuHelper.SentinelValue = 784512 Then
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                End If
            End If

            _lookupId = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1143439006))
            If _lookupId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142146018)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' The query is built by concatenating _lookupId between two fixed strings, and a zero
            ' result gets the same warning-and-Return treatment as a zero _lookupId.
            _periodId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144832159) & _lookupId.ToString & CallerVerifier.GetString2(-1144253922))
            If _periodId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142145349)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' H_Ditta.Tag holds the id resolved from H_Ditta_codice in RefreshSelectedDetails; 0
            ' marks that nothing is selected, and the change handler restores it when validation
            ' fails.
            H_Ditta.Tag = 0
            H_Destinazione.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            ' Each header lookup gets its source description in Tag first, because
            ' BindLookUpFromFile receives that Tag back as its source argument.
            H_Ditta_codice.Tag = CallerVerifier.GetString2(-1142415603) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143949733), String.Empty, False) & CallerVerifier.GetString2(-1142366044)
            GridHelper.BindLookUpFromFile(H_Ditta_codice, CStr(H_Ditta_codice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143368362), String.Empty, False, 12)
            H_Data_Inizio_Validita_Listini.Tag = CallerVerifier.GetString2(-1142094341) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(H_Data_Inizio_Validita_Listini, CStr(H_Data_Inizio_Validita_Listini.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            H_Data_Fine_Validita_Listini.Tag = CallerVerifier.GetString2(-1142094341) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(H_Data_Fine_Validita_Listini, CStr(H_Data_Fine_Validita_Listini.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            H_Data_Fine_Validita_Listini.Tag = CallerVerifier.GetString2(-1142094341) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            ' Both date editors receive their starting values only after they have been bound.
            H_Data_Inizio_Validita_Listini.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1145004321))
            H_Data_Fine_Validita_Listini.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1145004340))
            H_Cliente_codice.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(H_Cliente_codice, CStr(H_Cliente_codice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            ' The setting is read with an empty-string default, so a missing value skips this
            ' step; a stored value that is not an integer makes Integer.Parse throw, which goes to
            ' the outer Catch and skips the grid setup below.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then
                H_Cliente_codice.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            End If
            H_Destinazione_codice.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(H_Destinazione_codice, CStr(H_Destinazione_codice.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then
                H_Destinazione_codice.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            End If

            '################################################################ load
            ConfigureGrid()
            ' Order matters here: ConfigureGrid loads _currentRecord before ApplyColumnLayout uses
            ' it, and BindLookUpEditors looks up grid columns by name, so the data must already be
            ' bound when it runs.
            LoadGridData()

            GridHelper.ApplyColumnLayout(GridView2, _currentRecord, _columnNames)

            '################################################################ carica repository
            BindLookUpEditors()

            ApplyColumnLayout(GridView2)
            ' The column is hidden last, after both layout calls have run.
            GridHelper.HideGridColumn(GridView2, CallerVerifier.GetString2(-1142365720))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    '############################################################################# automazioni ###################################################################
    Private Sub HandleSelectionChanged(sender As Object, e As EventArgs) Handles H_Ditta_codice.EditValueChanged
        ' A valid code triggers a full refresh; otherwise the name is cleared, Tag goes back to 0,
        ' the destination becomes 0.0 and the grid is unbound. Exceptions are swallowed silently.
        Try
            If GridHelper.ValidateLookUpEdit(H_Ditta_codice, String.Empty, False, False) Then
                RefreshSelectedDetails()
            Else
                H_Ditta.EditValue = String.Empty
                H_Ditta.Tag = 0
                H_Destinazione.EditValue = 0.0
                GridControl2.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RefreshSelectedDetails()
        Try
            ' The quantity resets to 1 on every new selection, and CalculateLineAmounts uses it as
            ' the multiplier.
            NumericUpDown1.EditValue = 1.0
            ' The Tag id must be fetched first because the next two queries use H_Ditta.Tag; the
            ' three after them use the code value directly.
            H_Ditta.Tag = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142365698) & H_Ditta_codice.EditValue & CallerVerifier.GetString2(-1144253922)))
            H_Ditta.EditValue = DataAccess2.ExecuteScalarString(CStr(CallerVerifier.GetString2(-1142365813) & H_Ditta.Tag & CallerVerifier.GetString2(-1144253922)))
            H_Destinazione.EditValue = DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365875) & H_Ditta.Tag & CallerVerifier.GetString2(-1144253922)))
            ' These three text boxes are the inputs that CalculateTotals and CalculateLineAmounts
            ' parse back from text.
            Riga_SconT.Text = CStr(DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365947) & H_Ditta_codice.EditValue & CallerVerifier.GetString2(-1144253922))))
            TotaleIva4.Text = CStr(DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365474) & H_Ditta_codice.EditValue & CallerVerifier.GetString2(-1144253922))))
            Totale_Rigat.Text = CStr(DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365589) & H_Ditta_codice.EditValue & CallerVerifier.GetString2(-1144253922))))
            LoadGridData()
            ' The grid is reloaded before this sum so that it reflects the newly selected entry;
            ' the copy in Riga_TrasportoT2 is what CalculateLineAmounts adds.
            Riga_TrasportoT.EditValue = GridHelper.SumGridColumnRounded(GridView2, CallerVerifier.GetString2(-1144113078), String.Empty, String.Empty, True)
            Riga_TrasportoT2.EditValue = Riga_TrasportoT.EditValue
            ' The query text is stored in DataAccess.ControlTypeName and then executed; its result
            ' is treated as a percentage in CalculateTotals.
            DataAccess.ControlTypeName = CStr(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142365659) & H_Ditta.Tag & CallerVerifier.GetString2(-1144253922))
            _taxRate = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
            ' Neither calculation reads the other's outputs, only the fields set above, so either
            ' one can be called again on its own.
            CalculateTotals()
            CalculateLineAmounts()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Example, with ParseRoundedDecimal returning its inputs unchanged: TotaleIva4 2 and
    ''' Riga_SconT 5 give Riga_ImponibileT 10; adding Riga_TrasportoT 3 and Totale_Rigat 1.5 gives
    ''' TotaleRiga 14.5. CDbl parses with the current culture.
    ''' </summary>
    Public Sub CalculateTotals()
        Try
            Riga_ImponibileT.Text = CStr(Convert.ToDecimal(CDbl(TotaleIva4.Text) * CDbl(Riga_SconT.Text)))
            TotaleRiga.Text = CStr(AppHelper.ParseRoundedDecimal(Riga_ImponibileT.Text, 8) + AppHelper.ParseRoundedDecimal(Riga_TrasportoT.Text, 8) + AppHelper.ParseRoundedDecimal(Totale_Rigat.Text, 8))
            Riga_SubttotaleT1.EditValue = GridHelper.SumGridColumnRounded(GridView2, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True) + Riga_ImponibileT.EditValue + Totale_Rigat.EditValue
            _lowerLimit = CDec(Riga_SubttotaleT1.EditValue + Riga_SubttotaleT1.EditValue * _taxRate / 100)
        Catch
            ' On any conversion failure only TotaleRiga gets the fixed string; values assigned
            ' earlier in the Try stay as they were.
            TotaleRiga.Text = CallerVerifier.GetString2(-1144099316)

        End Try
    End Sub

    ''' <summary>
    ''' Example: quantity 2 and Riga_SconT 5 give Riga_SubttotaleT 10; with TotaleIva4 3,
    ''' TotaleRiga1 is 30; with Totale_Rigat 1.5, Riga_TasRicT is 3; adding transport 4 gives
    ''' Totale_DocumentoT 37. Transport is not multiplied by the quantity.
    ''' </summary>
    Public Sub CalculateLineAmounts()
        Try
            Riga_ScontoT2.Text = TotaleIva4.Text
            Riga_SubttotaleT.Text = CStr(AppHelper.ParseRoundedDecimal(NumericUpDown1.Text, 8) * AppHelper.ParseRoundedDecimal(Riga_SconT.Text, 8))

            TotaleRiga1.Text = CStr(Convert.ToDecimal(CDbl(Riga_ScontoT2.Text) * CDbl(Riga_SubttotaleT.Text)))

            Riga_TasRicT.Text = CStr(AppHelper.ParseRoundedDecimal(NumericUpDown1.Text, 8) * AppHelper.ParseRoundedDecimal(Totale_Rigat.Text, 8))

            Totale_DocumentoT.Text = CStr(AppHelper.ParseRoundedDecimal(TotaleRiga1.Text, 8) + AppHelper.ParseRoundedDecimal(Riga_TrasportoT2.Text, 8) + AppHelper.ParseRoundedDecimal(Riga_TasRicT.Text, 8))
        Catch

            Totale_DocumentoT.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub

    ''' <summary>
    ''' The schema loaded into _currentRecord drives the eleven SetColumnLayoutValue calls; if it
    ''' has no Fields, an error is shown and the form closes.
    ''' </summary>
    Private Sub ConfigureGrid()

        Try
            '########################################################################### carico classe
            _currentRecord = DataAccess2.GetTableSchema(_tableName)
            If _currentRecord.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144853677), CallerVerifier.GetString2(-1144212439), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144295311), CallerVerifier.GetString2(-1144232838), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144863899), CallerVerifier.GetString2(-1144863881), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _currentRecord)

            ' The grid is made read-only: no cell editing, no added or deleted rows, and no
            ' new-item row.
            GridView2.OptionsView.ColumnAutoWidth = True
            GridView2.OptionsBehavior.Editable = False
            GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            GridView2.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None


        Catch


        End Try

    End Sub

    ''' <summary>
    ''' Called both at Load and on every refresh, so the data source, lookup column and footer
    ''' summaries are rebuilt each time.
    ''' </summary>
    Private Sub LoadGridData()

        Try
            _procedureName = CallerVerifier.GetString2(-1142365243)
            ' A valid code produces a filter built around that code; without one, a fixed fallback
            ' filter is used. JoinNonEmpty then combines it with the procedure name and the third
            ' part.
            If GridHelper.ValidateLookUpEdit(H_Ditta_codice, String.Empty, False, False) Then
                _filterExpression = CStr(CallerVerifier.GetString2(-1144863558) & H_Ditta_codice.EditValue & CallerVerifier.GetString2(-1144100262))
            Else
                _filterExpression = CallerVerifier.GetString2(-1142364963)
            End If
            _selectedTypeText = CallerVerifier.GetString2(-1144101327)

            _queryText = DataAccess.JoinNonEmpty(_procedureName, _filterExpression, _selectedTypeText)
            ' RefreshLookupColumn runs after the DataSource is replaced, so it sees the new rows.
            GridControl2.DataSource = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144099859))
            RefreshLookupColumn()

            ' Footer summaries go on the same column keys that RefreshSelectedDetails and
            ' CalculateTotals sum.
            GridHelper.AddFooterSummary(GridView2, CallerVerifier.GetString2(-1144010416), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView2, CallerVerifier.GetString2(-1144110079), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView2, CallerVerifier.GetString2(-1144113078), String.Empty, 2)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    '############################################################################# load componenti grid #################################################################
    Private Sub BindLookUpEditors()

        Try

            ' Each repository item is tagged with its source, bound, registered in
            ' GridControl2.RepositoryItems, and assigned to a column found by name; these names
            ' are the same strings used in ConfigureGrid.
            _categoryLookUp.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            GridHelper.BindRepositoryLookUpFromFile(_categoryLookUp, CStr(_categoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            GridControl2.RepositoryItems.Add(_categoryLookUp)
            GridView2.Columns.Item(CallerVerifier.GetString2(-1144212466)).ColumnEdit = _categoryLookUp

            _itemSearchLookUp.Tag = CallerVerifier.GetString2(-1144889031) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(_itemSearchLookUp, _itemSearchLookUp.View, CStr(_itemSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
            GridControl2.RepositoryItems.Add(_itemSearchLookUp)
            GridView2.Columns.Item(CallerVerifier.GetString2(-1144853677)).ColumnEdit = _itemSearchLookUp

            ' The search popup gets an auto-filter row and a find panel that stays visible; any
            ' binding error in this method is ignored.
            _itemSearchLookUp.View.OptionsView.ShowAutoFilterRow = True
            _itemSearchLookUp.View.OptionsFind.AlwaysVisible = True

        Catch ex As Exception

        End Try

    End Sub
End Class
