' Reads two fixed-width text files into in-memory tables and pairs each second-file row with the
' first-file row that has the same composite key. It then writes the selected rows as ctbPrimaNota
' records, with ctbDEEstesaDoc child records, inside one database transaction. ImportButton_Click
' must run first, because ApplyButton_Click walks the DataGrid and SecondGrid sources it binds.
' CreateTabellePagamenti reloads the write-time lookup tables from the database on every apply,
' while the Load handler parses an XML settings file into tabTipoPagamento, tabTipoValuta,
' codPagamento and codValuta. DataAccess.IsDirty chooses between a SqlClient path and an OleDb
' path, and both ask the user to confirm before committing.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Win32

Public NotInheritable Class ImportForm3

    ''' <summary>
    ''' Rows of CauAz keyed by codice; ApplyButton_Click reaches a row here through the CC value of
    ''' a tabCausaliAcc row and reads the rate Importo from a column whose name is chosen per
    ''' first-file row.
    ''' </summary>
    Private tabBaseData As DataTable
    ''' <summary>
    ''' Rows of ctbCausaliAccAz keyed by id; looked up with each second-file CodiceCliFor, and with
    ''' codValuta for the extra Residuo line.
    ''' </summary>
    Private tabCausaliAcc As DataTable
    ''' <summary>
    ''' Rows of ctbPagamentiAz keyed by id; searched by text through
    ''' SqlClauseBuilder.FindIntValueByKey for three values per first-file row, where a result of 0
    ''' counts as not found.
    ''' </summary>
    Private tabPagamenti As DataTable
    ''' <summary>
    ''' Rows of ctbPianoContiAz keyed by codice; reached through the codArticolo value of
    ''' tabTipoPagamento, and it supplies CodiceSocieta, CodSottoconto and the RipartizioneCosti
    ''' flag.
    ''' </summary>
    Private tabPianoConti As DataTable
    Private tabNumeratori As DataTable
    ''' <summary>
    ''' Scratch buffer shared by every SQL text built in this class; each use overwrites it, so its
    ''' value only matters between an assignment and the command that follows.
    ''' </summary>
    Private strSQL As String
    ''' <summary>
    ''' Holds the numeric editor most recently created in ImportButton_Click; each grid receives its
    ''' own instance because the field is reassigned before the second grid is configured.
    ''' </summary>
    Private colCheckBox As RepositoryItemTextEdit
    ''' <summary>
    ''' Built by LoadStatusMap from key=value pairs, with produttoAz as key column and codArticolo
    ''' as value column; it stays Nothing until the settings file has been parsed, which
    ''' ApplyButton_Click checks before each lookup.
    ''' </summary>
    Private tabTipoPagamento As DataTable
    ''' <summary>
    ''' Built by LoadPriceCodeMap, with tipoPagamento as key column and sottoconto as value column;
    ''' ApplyButton_Click finds rows here by the first-file Valuta, defaulting to 2.
    ''' </summary>
    Private tabTipoValuta As DataTable
    ''' <summary>
    ''' Integer read from the MAXRECORD element of the XML settings file; while it is 0, any
    ''' first-file row with a positive Residuo abandons the whole apply.
    ''' </summary>
    Private codPagamento As Integer
    ''' <summary>
    ''' Key looked up in tabCausaliAcc for the extra Residuo detail line; fetched only when
    ''' codPagamento is greater than 0.
    ''' </summary>
    Private codValuta As String

    ''' <summary>
    ''' Reloads the five database lookup tables and gives each a primary key, since
    ''' DataTable.Rows.Find throws MissingPrimaryKeyException on a table without one. Three of the
    ''' select lists are assembled through DataAccess.BuildQualifiedPath, and the columns those
    ''' queries return are the only ones later lookups can read. The queries run in sequence, so a
    ''' failure part-way leaves earlier tables refreshed and later ones as they were.
    ''' </summary>
    Private Sub CreateTabellePagamenti()
        Try
            strSQL = "Select * From CauAz"
            tabBaseData = DataAccess2.FillDataTable(strSQL, "ctbCauAz")
            tabBaseData.PrimaryKey = {tabBaseData.Columns("codice")}

            strSQL = "select " & DataAccess.BuildQualifiedPath("id", "1") & ", " &
                            DataAccess.BuildQualifiedPath("Titolo", "C:\Users\Renmero\Desktop") & ", " &
                            DataAccess.BuildQualifiedPath("descrizione", "C:\Users\Renmero\Desktop") & " from ctbPagamentiAz"
            tabPagamenti = DataAccess2.FillDataTable(strSQL, "ctbPagamentiAz")
            tabPagamenti.PrimaryKey = {tabPagamenti.Columns("id")}

            strSQL = "select " & DataAccess.BuildQualifiedPath("id", "1") & ", " &
                            DataAccess.BuildQualifiedPath("ragioneSociale", "1") & " from ctbCausaliAccAz"
            tabCausaliAcc = DataAccess2.FillDataTable(strSQL, "ctbCausaliAccAz")
            tabCausaliAcc.PrimaryKey = {tabCausaliAcc.Columns("id")}

            strSQL = "select " & DataAccess.BuildQualifiedPath("codice", "C:\Users\Renmero\Desktop") & ", " &
                            DataAccess.BuildQualifiedPath("anno", "1") & ", CodSottoconto, RipartizioneCosti from ctbPianoContiAz"
            tabPianoConti = DataAccess2.FillDataTable(strSQL, "ctbPianoContiAz")
            tabPianoConti.PrimaryKey = {tabPianoConti.Columns("codice")}

            strSQL = "select * from ctbNumeratoriDocAz"
            tabNumeratori = DataAccess2.FillDataTable(strSQL, "ctbNumeratoriDocAz")
            tabNumeratori.PrimaryKey = {tabNumeratori.Columns("codice")}

        Catch ex As Exception
            ' The error is only shown and the method returns normally; ApplyButton_Click carries
            ' on and meets any table still Nothing at its first Rows.Find, which throws into its
            ' Catch and rolls back.
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every selected first-file row as one ctbPrimaNota record, plus one ctbDEEstesaDoc
    ''' record per matching second-file row and one more when the row has a positive Residuo.
    ''' Everything runs in one transaction: any lookup miss, non-positive identity or exception
    ''' rolls back the whole batch, not just the current row, and ends the handler. Each row
    ''' resolves a chain of lookups (tabTipoPagamento, tabPianoConti, tabTipoValuta, tabNumeratori,
    ''' tabPagamenti) whose results fill the insert parameters, and nothing is kept until the user
    ''' confirms at the end.
    ''' </summary>
    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Dim rowB As DataRow
        Dim MyCmdDett As SqlCommand
        Dim MyCmdDett2 As OleDbCommand
        Dim MyCmdP1 As SqlCommand
        Dim MyCmdP1Ole As OleDbCommand
        Dim rowFind1, rowB1 As DataRow
        Dim codTmp As Integer
        Dim MyTransaction As SqlTransaction
        Dim MyTransaction2 As OleDbTransaction
        Dim MyCmdUpd As OleDbCommand
        Dim Importo As Decimal
        Dim rowTP As DataRow
        Dim TestoRiga3 As String
        Dim MyCmd As SqlCommand
        Dim TipoPagamento As Integer
        Dim rowFind As DataRow
        Dim ctaPag As Integer
        Dim codTP As String
        Dim rowTV As DataRow
        Dim rc As Integer
        Dim MyConnection As SqlConnection
        Dim MyConnection2 As OleDbConnection
        Dim idRiga, ImportCtaRic, rcDett As Integer
        Dim myView As System.Data.DataView
        Dim MyCmd2 As OleDbCommand
        Dim ibI As Integer
        Dim myCmdCheck As SqlCommand

        ' An empty first grid, which is also the state before ImportButton_Click has filled it,
        ' ends the handler before any table is loaded or connection opened.
        If DataView.DataRowCount = 0 Then
            GridHelper.ShowTimedAlert("Non esistono dati da importare!", 10000)
            Exit Sub
        End If

        ' The button stays disabled until the outer Finally, which also runs on every Exit Sub
        ' below, so a second click cannot start an overlapping import.
        ApplyButton.Enabled = False
        Try
            ' Lookup tables are reloaded on each apply, so database changes made between clicks
            ' are picked up.
            CreateTabellePagamenti()

            ' Both values are read once and written unchanged into each inserted ctbPrimaNota
            ' record.
            Dim DTipologia As String = DataAccess2.GetStringByLookup("DTipologia")
            Dim CausaleContabile As String = DataAccess2.GetStringByLookup("CausaleContabile")
            rowB1 = Nothing
            ' The second grid's source is the detail table built by ImportButton_Click; if it is
            ' not a DataTable, TryCast gives Nothing and the next line throws into the outer
            ' Catch.
            Dim tabDettaglio As DataTable = TryCast(SecondView.GridControl.DataSource, DataTable)
            myView = tabDettaglio.DefaultView

            Dim myFilePrimaNota As Integer
            myFilePrimaNota = -1
            ' Batch number stamped into IdFile on every SqlClient insert, so the later ROUND,
            ' counter and TipoRiga updates touch only this import: with no rows the query yields
            ' 1, and with a maximum of 41 it yields 42. The OleDb inserts do not write IdFile.
            myFilePrimaNota = DataAccess2.ExecuteScalarInt("select isnull(max(IdFile),0)+1 from ctbPrimaNota")

            ProgressCaption.Text = "Importa  primanota..."
            Me.Refresh()

            ' When DataAccess.IsDirty is True the SqlClient branch runs, with named parameters and
            ' batch-wide updates at the end; otherwise the OleDb branch below uses positional
            ' parameters and finishes each record right after inserting it.
            If DataAccess.IsDirty Then

                MyConnection = New SqlConnection(DataAccess.ConnectionString)
                MyCmd = New SqlCommand
                MyCmdP1 = New SqlCommand
                MyCmdDett = New SqlCommand
                myCmdCheck = New SqlCommand

                If MyConnection.State = ConnectionState.Closed Then MyConnection.Open()
                ' All four commands are enlisted in this transaction; SqlClient refuses to execute
                ' a command on a connection with a pending transaction unless the command's
                ' Transaction property is set.
                MyTransaction = MyConnection.BeginTransaction(IsolationLevel.ReadUncommitted)

                MyCmd.Connection = MyConnection
                MyCmd.Transaction = MyTransaction
                MyCmdP1.Connection = MyConnection
                MyCmdP1.Transaction = MyTransaction
                MyCmdDett.Connection = MyConnection
                MyCmdDett.Transaction = MyTransaction
                myCmdCheck.Connection = MyConnection
                myCmdCheck.Transaction = MyTransaction

                Try
                    ' The trailing select SCOPE_IDENTITY() makes ExecuteScalar return the identity
                    ' generated by this insert, which then becomes @IdDocEstesaDoc for the detail
                    ' records.
                    strSQL = "insert into ctbPrimaNota (CodiceSocieta, CodiceValuta, ContoCostoRic, TipoRiga, NumProgrDocRif, DataDocumento, SerieDoc, " &
                        "DTipologia, CausaleContabile, CodSottoconto, TipoPag, Progressivo, CodTipoValuta, Quantita, IdFile) values (@CodiceSocieta, @CodiceValuta, " &
                        "@ContoCostoRic, @TipoRiga, @NumProgrDocRif, @DataDocumento, @SerieDoc, @DTipologia, @CausaleContabile, @Sottoconto, @TipoPag, " &
                        "@Progressivo, @CodTipoValuta, @Quantita, @IdFile); select SCOPE_IDENTITY()"
                    MyCmdP1.CommandText = strSQL
                    ' Parameters are declared once with their types and sizes and only their
                    ' values change per row; @IdFile alone keeps one value for the whole batch.
                    MyCmdP1.Parameters.Add("@CodiceSocieta", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@CodiceValuta", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@ContoCostoRic", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@TipoRiga", SqlDbType.VarChar, 8)
                    MyCmdP1.Parameters.Add("@NumProgrDocRif", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@DataDocumento", SqlDbType.Date)
                    ' @SerieDoc is limited to five characters; it receives the HH=MM time slot
                    ' that ImportButton_Click writes into Protocollo, which is exactly five long.
                    MyCmdP1.Parameters.Add("@SerieDoc", SqlDbType.VarChar, 5)
                    MyCmdP1.Parameters.Add("@DTipologia", SqlDbType.VarChar, 50)
                    MyCmdP1.Parameters.Add("@CausaleContabile", SqlDbType.VarChar, 50)
                    MyCmdP1.Parameters.Add("@Sottoconto", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@TipoPag", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@Progressivo", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@CodTipoValuta", SqlDbType.Int)
                    MyCmdP1.Parameters.Add("@Quantita", SqlDbType.Real)
                    MyCmdP1.Parameters.Add("@IdFile", SqlDbType.Int).Value = myFilePrimaNota

                    strSQL = "insert into ctbDEEstesaDoc (IdDocEstesaDoc, NumProgrDocRif, TipoOnere, DTipologia, ImportoRiga, ImponibileDoc, ImportoIVADoc, " &
                        "ImponibileEuro, ImportoIVAEuro, ImportoIVADetratto, ImportoIVADeducibile, ImportoIRAPDeducibile, IRAPPercDetrazione, IRAPGestiteDoc, " &
                        "Ritenuta, NoteRiga, IdFile) values (@IdDocEstesaDoc, @NumProgrDocRif, @TipoOnere, @DTipologia, @ImportoRiga, @ImponibileDocM, @ImportoIVADocM, " &
                        "@ImponibileEuroM, @ImportoIVAEuroM, @ImportoIVADetrattoM, @ImportoIVADeducibileM, @ImportoIRAPDeducibileM, @IRAPPercDetrazioneM, " &
                        "@IRAPGestiteDocM, @Ritenuta, @NoteRiga, @IdFile); select SCOPE_IDENTITY()"
                    MyCmdDett.CommandText = strSQL
                    MyCmdDett.Parameters.Add("@IdDocEstesaDoc", SqlDbType.Int)
                    MyCmdDett.Parameters.Add("@NumProgrDocRif", SqlDbType.Int)
                    MyCmdDett.Parameters.Add("@TipoOnere", SqlDbType.VarChar, 200)
                    MyCmdDett.Parameters.Add("@DTipologia", SqlDbType.Int)
                    MyCmdDett.Parameters.Add("@ImportoRiga", SqlDbType.Decimal, 5, 2)
                    MyCmdDett.Parameters.Add("@ImponibileDocM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@ImportoIVADocM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@ImponibileEuroM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@ImportoIVAEuroM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@ImportoIVADetrattoM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@ImportoIVADeducibileM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@ImportoIRAPDeducibileM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@IRAPPercDetrazioneM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@IRAPGestiteDocM", SqlDbType.Real)
                    MyCmdDett.Parameters.Add("@Ritenuta", SqlDbType.Bit)
                    MyCmdDett.Parameters.Add("@NoteRiga", SqlDbType.VarChar, 255)
                    MyCmdDett.Parameters.Add("@IdFile", SqlDbType.Int).Value = myFilePrimaNota

                    Try
                        If DataView.DataRowCount > 0 Then
                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ProgressBar.Properties.Maximum = DataView.DataRowCount
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0
                            ' Rows are visited by grid row handle, so the set and order are those
                            ' the grid currently shows; focusing and scrolling each row lets the
                            ' user follow progress alongside the progress bar.
                            For i As Integer = 0 To DataView.DataRowCount - 1
                                DataView.FocusedRowHandle = i
                                rowB = DataView.GetDataRow(i)
                                DataView.MakeRowVisible(DataView.FocusedRowHandle)
                                ProgressBar.PerformStep()
                                ProgressBar.Update()
                                ' Only rows flagged Selezionato are written; ImportButton_Click
                                ' sets the flag on rows that matched at least one second-file row.
                                If rowB("Selezionato") = True Then
                                    ' rc counts the detail records written for this row and feeds
                                    ' the Stato text.
                                    rc = 0
                                    TipoPagamento = CInt(rowB("codArticolo"))
                                    TestoRiga3 = CStr(rowB("TestoRiga"))

                                    ' The payment code starts from codArticolo and is overridden
                                    ' when Sottoconto is filled and differs from TestoRiga:
                                    ' codArticolo 2 becomes 14, anything else becomes 13, and in
                                    ' both cases Sottoconto replaces TestoRiga as the text for the
                                    ' tabPagamenti lookups. Otherwise Elaborazione maps the code,
                                    ' so codArticolo 2 with TestoRiga 333 gives 10.
                                    If TipoPagamento = 2 And rowB("Sottoconto") <> String.Empty And rowB("Sottoconto") <> rowB("TestoRiga") Then
                                        TipoPagamento = 14
                                        TestoRiga3 = CStr(rowB("Sottoconto"))
                                    ElseIf rowB("Sottoconto") <> String.Empty And rowB("Sottoconto") <> rowB("TestoRiga") Then
                                        TipoPagamento = 13
                                        TestoRiga3 = CStr(rowB("Sottoconto"))
                                    Else
                                        ' CInt(TestoRiga3) throws when TestoRiga is not numeric;
                                        ' the inner Catch then rolls back the batch.
                                        TipoPagamento = Elaborazione(TipoPagamento, CInt(TestoRiga3))
                                    End If
                                    ' tabTipoPagamento is Nothing when the settings file was never
                                    ' parsed; the batch is abandoned rather than writing a record
                                    ' without a payment type.
                                    If tabTipoPagamento Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice tipo pagamento " & CStr(TipoPagamento), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If
                                    ' Looks up the mapped code among the pairs parsed from
                                    ' DEESTESADOCSN; the codArticolo value found there leads on to
                                    ' the tabPianoConti row.
                                    rowTP = tabTipoPagamento.Rows.Find(TipoPagamento)
                                    If rowTP Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice tipo pagamento " & CStr(TipoPagamento), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If
                                    codTmp = CInt(rowTP("codArticolo"))
                                    ' rowTP is reused: from here on it holds the tabPianoConti
                                    ' row, which supplies @CodiceSocieta, @Sottoconto and the
                                    ' Ritenuta flag for every detail line of this row.
                                    rowTP = tabPianoConti.Rows.Find(codTmp)
                                    If rowTP Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice tipo valuta " & CStr(codTmp), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If
                                    ' A missing Valuta falls back to key 2 in tabTipoValuta; the
                                    ' sottoconto found there is the tabNumeratori key whose codice
                                    ' becomes @CodTipoValuta.
                                    If rowB("Valuta") Is DBNull.Value Then
                                        codTmp = 2
                                    Else
                                        codTmp = CInt(rowB("Valuta"))
                                    End If
                                    rowTV = tabTipoValuta.Rows.Find(codTmp)
                                    If rowTV Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice pagamento " & CStr(codTmp), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If
                                    codTmp = CInt(rowTV("sottoconto"))
                                    rowTV = tabNumeratori.Rows.Find(codTmp)
                                    If rowTV Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice pagamento " & CStr(codTmp), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If

                                    ' Three lookups in tabPagamenti share the key text TestoRiga3:
                                    ' column codice gives @CodiceValuta, Titolo gives
                                    ' @ContoCostoRic, and TipoValuta picks the tabBaseData column.
                                    ' A zero from either of the first two abandons the batch.
                                    codTmp = SqlClauseBuilder.FindIntValueByKey(tabPagamenti, "codice", TestoRiga3)
                                    If codTmp = 0 Then
                                        XtraMessageBox.Show("Valuta non trovata: " & TestoRiga3, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If
                                    MyCmdP1.Parameters("@CodiceValuta").Value = codTmp

                                    ibI = SqlClauseBuilder.FindIntValueByKey(tabPagamenti, "Titolo", TestoRiga3)
                                    If ibI = 0 Then
                                        XtraMessageBox.Show("Identificativo Banca " & TestoRiga3 & " non trovata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If
                                    MyCmdP1.Parameters("@ContoCostoRic").Value = ibI

                                    ' ctaPag selects the tabBaseData column that holds the rate:
                                    ' 1, 2 and 3 name fixed columns, and any other value,
                                    ' including 0, uses the column named by
                                    ' MainMenuHelper.EditionName.
                                    ctaPag = SqlClauseBuilder.FindIntValueByKey(tabPagamenti, "TipoValuta", TestoRiga3)
                                    If ctaPag = 1 Then
                                        codTP = "ContoTitolo"
                                    ElseIf ctaPag = 2 Then
                                        codTP = "ContoCartaCredito"
                                    ElseIf ctaPag = 3 Then
                                        codTP = "ContoPOS"
                                    Else
                                        codTP = MainMenuHelper.EditionName
                                    End If

                                    MyCmdP1.Parameters("@CodiceSocieta").Value = rowTP("codice")
                                    MyCmdP1.Parameters("@TipoRiga").Value = rowB("TipoRiga")
                                    MyCmdP1.Parameters("@NumProgrDocRif").Value = rowB("NumeroDocumento")
                                    MyCmdP1.Parameters("@DataDocumento").Value = Convert.ToDateTime(rowB("DataRegistrazione"))
                                    MyCmdP1.Parameters("@SerieDoc").Value = rowB("Protocollo")
                                    MyCmdP1.Parameters("@DTipologia").Value = DTipologia
                                    MyCmdP1.Parameters("@CausaleContabile").Value = CausaleContabile
                                    MyCmdP1.Parameters("@Sottoconto").Value = rowTP("CodSottoconto")
                                    ' @TipoPag takes TypeLookup's current value for every record,
                                    ' @Progressivo is sent as NULL and @Quantita as 0.
                                    MyCmdP1.Parameters("@TipoPag").Value = TypeLookup.EditValue
                                    MyCmdP1.Parameters("@Progressivo").Value = DBNull.Value
                                    MyCmdP1.Parameters("@CodTipoValuta").Value = rowTV("codice")
                                    MyCmdP1.Parameters("@Quantita").Value = 0

                                    ' The returned identity is converted with CInt; 0 or less is
                                    ' logged to the error grid and rolls back the batch.
                                    ImportCtaRic = CInt(MyCmdP1.ExecuteScalar())
                                    If ImportCtaRic > 0 Then
                                        ' Restricts the default view of the second-file table to
                                        ' rows sharing this row's Chiave, the same composite key
                                        ' ImportButton_Click matched on; the filter is left on the
                                        ' view after the loop.
                                        myView.RowFilter = "[Chiave]='" & rowB("Chiave") & "'"
                                        If myView.Count > 0 Then
                                            For Each rowsB As DataRowView In myView
                                                rowB1 = rowsB.Row
                                                ' Each second-file row resolves its CodiceCliFor in
                                                ' tabCausaliAcc; that row's codice becomes
                                                ' @NumProgrDocRif of the detail, and its CC value is
                                                ' the tabBaseData key that yields the rate.
                                                rowFind1 = tabCausaliAcc.Rows.Find(rowB1("CodiceCliFor"))
                                                If rowFind1 Is Nothing Then
                                                    XtraMessageBox.Show("Errore in ricerca codice cliente/fornitore " & rowB1("CodiceCliFor"), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                    MyTransaction.Rollback()
                                                    Exit Sub
                                                End If
                                                idRiga = CInt(rowFind1("codice"))
                                                rowFind = tabBaseData.Rows.Find(rowFind1("CC"))
                                                If rowFind Is Nothing Then
                                                    XtraMessageBox.Show("Errore in ricerca codice: " & rowFind1("CC"), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                    MyTransaction.Rollback()
                                                    Exit Sub
                                                End If
                                                ' When ctaPag is 0 both branches read the same
                                                ' column, because codTP already falls back to
                                                ' MainMenuHelper.EditionName for that value.
                                                If ctaPag = 0 Then
                                                    Importo = CDec(rowFind(MainMenuHelper.EditionName))
                                                Else
                                                    Importo = CDec(rowFind(codTP))
                                                End If

                                                ' The derived amounts use the rate as a percentage:
                                                ' with ImportoIVA 100 and a rate of 22,
                                                ' @ImponibileEuroM is 100 + 100 × 0.22 = 122; with
                                                ' TotaleDocumento 200 and a rate of 10,
                                                ' @ImportoIVADetrattoM is 20 and
                                                ' @ImportoIVADeducibileM is 220.
                                                MyCmdDett.Parameters("@IdDocEstesaDoc").Value = ImportCtaRic
                                                MyCmdDett.Parameters("@NumProgrDocRif").Value = idRiga
                                                MyCmdDett.Parameters("@TipoOnere").Value = rowFind1("Tipo")
                                                MyCmdDett.Parameters("@DTipologia").Value = rowFind1("Tipologia")
                                                MyCmdDett.Parameters("@ImportoRiga").Value = Importo
                                                MyCmdDett.Parameters("@ImponibileDocM").Value = rowB1("Imponibile")
                                                MyCmdDett.Parameters("@ImportoIVADocM").Value = rowB1("ImportoIVA")
                                                MyCmdDett.Parameters("@ImponibileEuroM").Value = rowB1("ImportoIVA") + rowB1("ImportoIVA") * (Importo / 100)
                                                MyCmdDett.Parameters("@ImportoIVAEuroM").Value = rowB1("TotaleDocumento")
                                                MyCmdDett.Parameters("@ImportoIVADetrattoM").Value = rowB1("TotaleDocumento") * (Importo / 100)
                                                MyCmdDett.Parameters("@ImportoIVADeducibileM").Value = rowB1("TotaleDocumento") + rowB1("TotaleDocumento") * (Importo / 100)
                                                MyCmdDett.Parameters("@ImportoIRAPDeducibileM").Value = 0
                                                MyCmdDett.Parameters("@IRAPPercDetrazioneM").Value = 0
                                                MyCmdDett.Parameters("@IRAPGestiteDocM").Value = 0
                                                ' The Ritenuta bit comes from RipartizioneCosti of
                                                ' the parent's tabPianoConti row, so all details of
                                                ' one parent share it.
                                                MyCmdDett.Parameters("@Ritenuta").Value = rowTP("RipartizioneCosti")
                                                MyCmdDett.Parameters("@NoteRiga").Value = rowB1("NoteRiga")

                                                ' The detail insert also ends in SCOPE_IDENTITY(); a
                                                ' non-positive identity logs the Tipo value and
                                                ' rolls back the batch.
                                                rcDett = CInt(MyCmdDett.ExecuteScalar())
                                                If rcDett > 0 Then
                                                    rc = rc + 1
                                                Else
                                                    GridHelper.AddTimestampedLogRow("Errore nella Sql " & rowFind1("Tipo"), ErrorView, Nothing, String.Empty, False)
                                                    MyTransaction.Rollback()
                                                    Exit Sub
                                                End If
                                            Next
                                            ' Stato is rewritten only when at least one
                                            ' second-file row matched; the Residuo step below
                                            ' appends to whatever text is already there.
                                            rowB.BeginEdit()
                                            rowB("Stato") = "Esportati " & CStr(rc) & " record di dettaglio iva"
                                            rowB.EndEdit()
                                        End If

                                        ' A positive Residuo on the first-file row adds one more
                                        ' detail line that is not tied to any second-file row; it
                                        ' is keyed by codValuta from the settings file and needs
                                        ' codPagamento above 0.
                                        If rowB("Residuo") > 0 Then
                                            If codPagamento = 0 Then
                                                XtraMessageBox.Show("Nella scheda 'Testata' non esiste almeno un rigo di tipo 'Cliente'.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                MyTransaction.Rollback()
                                                Exit Sub
                                            End If
                                            rowFind1 = tabCausaliAcc.Rows.Find(codValuta)
                                            If rowFind1 Is Nothing Then
                                                XtraMessageBox.Show("Errore in ricerca codice cliente/fornitore " & codValuta, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                MyTransaction.Rollback()
                                                Exit Sub
                                            End If
                                            idRiga = CInt(rowFind1("codice"))
                                            rowFind = tabBaseData.Rows.Find(rowFind1("CC"))
                                            If rowFind Is Nothing Then
                                                XtraMessageBox.Show("Errore in ricerca codice: " & rowFind1("CC"), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                MyTransaction.Rollback()
                                                Exit Sub
                                            End If
                                            If ctaPag = 0 Then
                                                Importo = CDec(rowFind(MainMenuHelper.EditionName))
                                            Else
                                                Importo = CDec(rowFind(codTP))
                                            End If

                                            MyCmdDett.Parameters("@IdDocEstesaDoc").Value = ImportCtaRic
                                            MyCmdDett.Parameters("@NumProgrDocRif").Value = idRiga
                                            MyCmdDett.Parameters("@TipoOnere").Value = rowFind1("Tipo")
                                            MyCmdDett.Parameters("@DTipologia").Value = rowFind1("Tipologia")
                                            MyCmdDett.Parameters("@ImportoRiga").Value = Importo
                                            ' For this extra line ImponibileDoc is the constant 1
                                            ' and Residuo takes the role of the amount: with
                                            ' Residuo 50 and a rate of 10, @ImponibileEuroM and
                                            ' @ImportoIVADeducibileM are 55 and
                                            ' @ImportoIVADetrattoM is 5.
                                            MyCmdDett.Parameters("@ImponibileDocM").Value = 1
                                            MyCmdDett.Parameters("@ImportoIVADocM").Value = rowB("Residuo")
                                            MyCmdDett.Parameters("@ImponibileEuroM").Value = rowB("Residuo") + rowB("Residuo") * (Importo / 100)
                                            MyCmdDett.Parameters("@ImportoIVAEuroM").Value = rowB("Residuo")
                                            MyCmdDett.Parameters("@ImportoIVADetrattoM").Value = rowB("Residuo") * (Importo / 100)
                                            MyCmdDett.Parameters("@ImportoIVADeducibileM").Value = rowB("Residuo") + rowB("Residuo") * (Importo / 100)
                                            MyCmdDett.Parameters("@ImportoIRAPDeducibileM").Value = 0
                                            MyCmdDett.Parameters("@IRAPPercDetrazioneM").Value = 0
                                            MyCmdDett.Parameters("@IRAPGestiteDocM").Value = 0
                                            MyCmdDett.Parameters("@Ritenuta").Value = rowTP("RipartizioneCosti")
                                            MyCmdDett.Parameters("@NoteRiga").Value = String.Empty

                                            rcDett = CInt(MyCmdDett.ExecuteScalar())
                                            If rcDett > 0 Then
                                                rc = rc + 1
                                            Else
                                                GridHelper.AddTimestampedLogRow("Errore nella Sql " & rowFind1("Tipo"), ErrorView, Nothing, String.Empty, False)
                                                MyTransaction.Rollback()
                                                Exit Sub
                                            End If
                                            rowB.BeginEdit()
                                            rowB("Stato") += " + Esportato residuo"
                                            rowB.EndEdit()
                                        End If
                                    Else
                                        GridHelper.AddTimestampedLogRow("Errore inserimento testata " & rowB("Chiave"), ErrorView, Nothing, String.Empty, False)
                                        MyTransaction.Rollback()
                                        Exit Sub
                                    End If
                                Else
                                    ' Unselected rows are skipped but still stamped, so Stato
                                    ' tells skipped rows apart from written ones.
                                    rowB.BeginEdit()
                                    rowB("Stato") = "Riga non selezionata"
                                    rowB.EndEdit()
                                End If
                            Next
                        End If

                        ' These statements run after all inserts and inside the same transaction,
                        ' so declining the final confirmation undoes them along with the inserts.
                        strSQL = "update ctbPrimaNota set TipoRiga='X' where TipoRiga='X' and TipoPag is null"
                        MyCmd.CommandText = strSQL
                        MyCmd.ExecuteNonQuery()

                        ' Rounds the stored amounts of this batch only, using
                        ' FormLauncher.ColorSchemeIndex as the number of decimal places; with 2, a
                        ' value of 10.126 is stored as 10.13.
                        strSQL = "update ctbDEEstesaDoc set ImponibileDoc=ROUND(ImponibileDoc," & CStr(FormLauncher.ColorSchemeIndex) &
                                    "), ImportoIVADoc=ROUND(ImportoIVADoc," & CStr(FormLauncher.ColorSchemeIndex) &
                                    "), ImponibileEuro=ROUND(ImponibileEuro," & CStr(FormLauncher.ColorSchemeIndex) &
                                    "), ImportoIVAEuro=ROUND(ImportoIVAEuro," & CStr(FormLauncher.ColorSchemeIndex) &
                                    ") where IdFile=" & myFilePrimaNota.ToString()
                        MyCmd.CommandText = strSQL
                        MyCmd.ExecuteNonQuery()

                        strSQL = "update ctbPrimaNota set TotImponibile=ROUND(TotImponibile," & CStr(FormLauncher.ColorSchemeIndex) &
                                    "), TotImposte=ROUND(TotImposte," & CStr(FormLauncher.ColorSchemeIndex) &
                                    ") where IdFile=" & myFilePrimaNota.ToString()
                        MyCmd.CommandText = strSQL
                        MyCmd.ExecuteNonQuery()

                        ' No WHERE clause limits the target, so each row of ctbNumeratoriDoc
                        ' receives the highest Progressivo written under this IdFile.
                        strSQL = "update ctbNumeratoriDoc set ValoreContatore=(select max(Progressivo) from ctbPrimaNota where IdFile=" & myFilePrimaNota.ToString() & ")"
                        MyCmd.CommandText = strSQL
                        MyCmd.ExecuteNonQuery()

                        ' @TipoPag is added with AddWithValue for this one statement and cleared
                        ' right after, so the following update on the same MyCmd runs without a
                        ' leftover parameter.
                        strSQL = "update ctbPrimaNota set TipoPag=@TipoPag where Progressivo in (select Progressivo from ctbPrimaNota where IdFile=" & myFilePrimaNota.ToString() & ")"
                        MyCmd.CommandText = strSQL
                        MyCmd.Parameters.AddWithValue("@TipoPag", TypeLookup.EditValue)
                        MyCmd.ExecuteNonQuery()
                        MyCmd.Parameters.Clear()

                        ' Marks every record of this batch with TipoRiga 'D', replacing the
                        ' TipoRiga read from the file.
                        strSQL = "update ctbPrimaNota set TipoRiga='D' where IdFile=" & myFilePrimaNota.ToString()
                        MyCmd.CommandText = strSQL
                        MyCmd.ExecuteNonQuery()

                    Catch ex As Exception
                        ' Any exception during inserts or updates rolls back and exits; the
                        ' Finally below still closes the connection and disposes the commands.
                        MyTransaction.Rollback()
                        XtraMessageBox.Show("Errore: " & ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try

                    ' The transaction stays open while the question is shown; only Yes commits,
                    ' while No, Cancel or closing the box rolls everything back, and No is the
                    ' default button.
                    If XtraMessageBox.Show(TranslationModule.Translate("Confermi i dati inseriti, operazione irreversibile!"), TranslationModule.Translate("Conferma dati primanota"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                       MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        MyTransaction.Commit()
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Aggiornamento Dati Avvenuto con Successo!"), 5000)
                    Else
                        MyTransaction.Rollback()
                    End If

                Catch ex As Exception
                    ' Reached for exceptions outside the inner block, such as during parameter
                    ' setup or the Commit itself.
                    MyTransaction.Rollback()
                    XtraMessageBox.Show("Errore: " & ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Runs on every exit from the SqlClient branch, including each Exit Sub after
                    ' a rollback, so the connection is closed whichever way the branch ends.
                    MyConnection.Close()
                    MyConnection.Dispose()
                    MyCmd.Dispose()
                    MyCmd = Nothing
                    MyCmdP1.Dispose()
                    MyCmdP1 = Nothing
                    MyCmdDett.Dispose()
                    MyCmdDett = Nothing
                    myCmdCheck.Dispose()
                    myCmdCheck = Nothing
                    MyTransaction.Dispose()
                    MyTransaction = Nothing
                End Try

            Else

                ' Same per-row logic as the SqlClient branch, but with positional parameters, the
                ' identity read by a separate command, and totals and rounding done per record
                ' right after its details are inserted.
                MyConnection2 = New OleDbConnection(DataAccess2.ConnectionString)
                MyCmd2 = New OleDbCommand
                MyCmdP1Ole = New OleDbCommand
                MyCmdDett2 = New OleDbCommand
                MyCmdUpd = New OleDbCommand

                If MyConnection2.State = ConnectionState.Closed Then MyConnection2.Open()
                MyTransaction2 = MyConnection2.BeginTransaction

                MyCmd2.Connection = MyConnection2
                MyCmd2.Transaction = MyTransaction2
                MyCmdP1Ole.Connection = MyConnection2
                MyCmdP1Ole.Transaction = MyTransaction2
                MyCmdDett2.Connection = MyConnection2
                MyCmdDett2.Transaction = MyTransaction2
                MyCmdUpd.Connection = MyConnection2
                MyCmdUpd.Transaction = MyTransaction2

                Try
                    ' SET DATEFORMAT mdy is sent once on this connection before any insert; after
                    ' that MyCmd2 serves only to run select @@IDENTITY, which returns the last
                    ' identity generated on this connection.
                    MyCmd2.CommandText = "SET DATEFORMAT mdy"
                    MyCmd2.ExecuteNonQuery()
                    MyCmd2.CommandText = "select @@IDENTITY"

                    ' OleDb binds '?' placeholders by position and ignores parameter names, so the
                    ' Parameters.Add order below must match the column list exactly; the names
                    ' only serve the lookups by name when values are set. No IdFile column is
                    ' written here.
                    strSQL = "insert into ctbPrimaNota (CodiceSocieta, CodiceValuta, ContoCostoRic, TipoRiga, NumProgrDocRif, DataDocumento, SerieDoc, " &
                        "DTipologia, CausaleContabile, CodSottoconto, TipoPag, Progressivo, CodTipoValuta, Quantita) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                    MyCmdP1Ole.CommandText = strSQL
                    MyCmdP1Ole.Parameters.Add("@CodiceSocieta", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@CodiceValuta", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@ContoCostoRic", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@TipoRiga", OleDbType.VarChar, 8)
                    MyCmdP1Ole.Parameters.Add("@NumProgrDocRif", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@DataDocumento", OleDbType.Date)
                    MyCmdP1Ole.Parameters.Add("@SerieDoc", OleDbType.VarChar, 5)
                    MyCmdP1Ole.Parameters.Add("@DTipologia", OleDbType.VarChar, 50)
                    MyCmdP1Ole.Parameters.Add("@CausaleContabile", OleDbType.VarChar, 50)
                    MyCmdP1Ole.Parameters.Add("@Sottoconto", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@TipoPag", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@Progressivo", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@CodTipoValuta", OleDbType.Integer)
                    MyCmdP1Ole.Parameters.Add("@Quantita", OleDbType.Single)

                    strSQL = "insert into ctbDEEstesaDoc (IdDocEstesaDoc, NumProgrDocRif, TipoOnere, DTipologia, ImportoRiga, ImponibileDoc, ImportoIVADoc, " &
                        "ImponibileEuro, ImportoIVAEuro, ImportoIVADetratto, ImportoIVADeducibile, ImportoIRAPDeducibile, IRAPPercDetrazione, IRAPGestiteDoc, " &
                        "Ritenuta, NoteRiga) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                    MyCmdDett2.CommandText = strSQL
                    MyCmdDett2.Parameters.Add("@IdDocEstesaDoc", OleDbType.Integer)
                    MyCmdDett2.Parameters.Add("@NumProgrDocRif", OleDbType.Integer)
                    MyCmdDett2.Parameters.Add("@TipoOnere", OleDbType.VarChar, 200)
                    MyCmdDett2.Parameters.Add("@DTipologia", OleDbType.Integer)
                    MyCmdDett2.Parameters.Add("@ImportoRiga", OleDbType.Decimal, 5, 2)
                    MyCmdDett2.Parameters.Add("@ImponibileDocM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@ImportoIVADocM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@ImponibileEuroM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@ImportoIVAEuroM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@ImportoIVADetrattoM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@ImportoIVADeducibileM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@ImportoIRAPDeducibileM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@IRAPPercDetrazioneM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@IRAPGestiteDocM", OleDbType.Single)
                    MyCmdDett2.Parameters.Add("@Ritenuta", OleDbType.Boolean)
                    MyCmdDett2.Parameters.Add("@NoteRiga", OleDbType.VarChar, 255)

                    Try
                        If DataView.DataRowCount > 0 Then
                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ProgressBar.Properties.Maximum = DataView.DataRowCount
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0
                            For j As Integer = 0 To DataView.DataRowCount - 1
                                DataView.FocusedRowHandle = j
                                rowB = DataView.GetDataRow(j)
                                DataView.MakeRowVisible(DataView.FocusedRowHandle)
                                ProgressBar.PerformStep()
                                ProgressBar.Update()
                                If rowB("Selezionato") = True Then
                                    rc = 0
                                    TipoPagamento = CInt(rowB("codArticolo"))
                                    TestoRiga3 = CStr(rowB("TestoRiga"))

                                    ' Unlike the SqlClient branch, codArticolo 2 has no separate
                                    ' case here: any filled Sottoconto that differs from TestoRiga
                                    ' gives 13.
                                    If rowB("Sottoconto") <> String.Empty And rowB("Sottoconto") <> rowB("TestoRiga") Then
                                        TipoPagamento = 13
                                        TestoRiga3 = CStr(rowB("Sottoconto"))
                                    Else
                                        TipoPagamento = Elaborazione(TipoPagamento, CInt(TestoRiga3))
                                    End If
                                    If tabTipoPagamento Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice tipo pagamento " & CStr(TipoPagamento), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If
                                    rowTP = tabTipoPagamento.Rows.Find(TipoPagamento)
                                    If rowTP Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice tipo pagamento " & CStr(TipoPagamento), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If
                                    codTmp = CInt(rowTP("codArticolo"))
                                    rowTP = tabPianoConti.Rows.Find(codTmp)
                                    If rowTP Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice tipo valuta " & CStr(codTmp), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If
                                    If rowB("Valuta") Is DBNull.Value Then
                                        codTmp = 2
                                    Else
                                        codTmp = CInt(rowB("Valuta"))
                                    End If
                                    rowTV = tabTipoValuta.Rows.Find(codTmp)
                                    If rowTV Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice pagamento " & CStr(codTmp), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If
                                    codTmp = CInt(rowTV("sottoconto"))
                                    rowTV = tabNumeratori.Rows.Find(codTmp)
                                    If rowTV Is Nothing Then
                                        XtraMessageBox.Show("Errore sul codice pagamento " & CStr(codTmp), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If

                                    codTmp = SqlClauseBuilder.FindIntValueByKey(tabPagamenti, "codice", TestoRiga3)
                                    If codTmp = 0 Then
                                        XtraMessageBox.Show("Valuta non trovata: " & TestoRiga3, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If
                                    MyCmdP1Ole.Parameters("@CodiceValuta").Value = codTmp

                                    ibI = SqlClauseBuilder.FindIntValueByKey(tabPagamenti, "Titolo", TestoRiga3)
                                    If ibI = 0 Then
                                        XtraMessageBox.Show("Identificativo Banca " & TestoRiga3 & " non trovata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If
                                    MyCmdP1Ole.Parameters("@ContoCostoRic").Value = ibI

                                    ctaPag = SqlClauseBuilder.FindIntValueByKey(tabPagamenti, "TipoValuta", TestoRiga3)
                                    If ctaPag = 1 Then
                                        codTP = "ContoTitolo"
                                    ElseIf ctaPag = 2 Then
                                        codTP = "ContoCartaCredito"
                                    ElseIf ctaPag = 3 Then
                                        codTP = "ContoPOS"
                                    Else
                                        codTP = MainMenuHelper.EditionName
                                    End If

                                    MyCmdP1Ole.Parameters("@CodiceSocieta").Value = rowTP("codice")
                                    MyCmdP1Ole.Parameters("@TipoRiga").Value = rowB("TipoRiga")
                                    MyCmdP1Ole.Parameters("@NumProgrDocRif").Value = rowB("NumeroDocumento")
                                    MyCmdP1Ole.Parameters("@DataDocumento").Value = Convert.ToDateTime(rowB("DataRegistrazione"))
                                    MyCmdP1Ole.Parameters("@SerieDoc").Value = rowB("Protocollo")
                                    MyCmdP1Ole.Parameters("@DTipologia").Value = DTipologia
                                    MyCmdP1Ole.Parameters("@CausaleContabile").Value = CausaleContabile
                                    MyCmdP1Ole.Parameters("@Sottoconto").Value = rowTP("CodSottoconto")
                                    MyCmdP1Ole.Parameters("@TipoPag").Value = TypeLookup.EditValue
                                    MyCmdP1Ole.Parameters("@Progressivo").Value = DBNull.Value
                                    MyCmdP1Ole.Parameters("@CodTipoValuta").Value = rowTV("codice")
                                    MyCmdP1Ole.Parameters("@Quantita").Value = 0

                                    ' Insert and identity fetch are two commands; @@IDENTITY is
                                    ' read on the same connection and transaction straight after
                                    ' the insert, before another insert runs.
                                    MyCmdP1Ole.ExecuteNonQuery()
                                    ImportCtaRic = CInt(MyCmd2.ExecuteScalar())
                                    If ImportCtaRic > 0 Then
                                        myView.RowFilter = "[Chiave]='" & rowB("Chiave") & "'"
                                        If myView.Count > 0 Then
                                            For Each rowsB As DataRowView In myView
                                                rowB1 = rowsB.Row
                                                rowFind1 = tabCausaliAcc.Rows.Find(rowB1("CodiceCliFor"))
                                                If rowFind1 Is Nothing Then
                                                    XtraMessageBox.Show("Errore in ricerca codice cliente/fornitore " & rowB1("CodiceCliFor"), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                    MyTransaction2.Rollback()
                                                    Exit Sub
                                                End If
                                                idRiga = CInt(rowFind1("codice"))
                                                rowFind = tabBaseData.Rows.Find(rowFind1("CC"))
                                                If rowFind Is Nothing Then
                                                    XtraMessageBox.Show("Errore in ricerca codice: " & rowFind1("CC"), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                    MyTransaction2.Rollback()
                                                    Exit Sub
                                                End If
                                                If ctaPag = 0 Then
                                                    Importo = CDec(rowFind(MainMenuHelper.EditionName))
                                                Else
                                                    Importo = CDec(rowFind(codTP))
                                                End If

                                                MyCmdDett2.Parameters("@IdDocEstesaDoc").Value = ImportCtaRic
                                                MyCmdDett2.Parameters("@NumProgrDocRif").Value = idRiga
                                                MyCmdDett2.Parameters("@TipoOnere").Value = rowFind1("Tipo")
                                                MyCmdDett2.Parameters("@DTipologia").Value = rowFind1("Tipologia")
                                                MyCmdDett2.Parameters("@ImportoRiga").Value = Importo
                                                MyCmdDett2.Parameters("@ImponibileDocM").Value = rowB1("Imponibile")
                                                MyCmdDett2.Parameters("@ImportoIVADocM").Value = rowB1("ImportoIVA")
                                                MyCmdDett2.Parameters("@ImponibileEuroM").Value = rowB1("ImportoIVA") + rowB1("ImportoIVA") * (Importo / 100)
                                                MyCmdDett2.Parameters("@ImportoIVAEuroM").Value = rowB1("TotaleDocumento")
                                                MyCmdDett2.Parameters("@ImportoIVADetrattoM").Value = rowB1("TotaleDocumento") * (Importo / 100)
                                                MyCmdDett2.Parameters("@ImportoIVADeducibileM").Value = rowB1("TotaleDocumento") + rowB1("TotaleDocumento") * (Importo / 100)
                                                MyCmdDett2.Parameters("@ImportoIRAPDeducibileM").Value = 0
                                                MyCmdDett2.Parameters("@IRAPPercDetrazioneM").Value = 0
                                                MyCmdDett2.Parameters("@IRAPGestiteDocM").Value = 0
                                                MyCmdDett2.Parameters("@Ritenuta").Value = rowTP("RipartizioneCosti")
                                                MyCmdDett2.Parameters("@NoteRiga").Value = rowB1("NoteRiga")

                                                MyCmdDett2.ExecuteNonQuery()
                                                ' Each detail insert is followed by another
                                                ' @@IDENTITY read, and a positive value counts as
                                                ' success.
                                                rcDett = CInt(MyCmd2.ExecuteScalar())
                                                If rcDett > 0 Then
                                                    rc = rc + 1
                                                Else
                                                    GridHelper.AddTimestampedLogRow("Errore nella Sql " & rowFind1("Tipo"), ErrorView, Nothing, String.Empty, False)
                                                    MyTransaction2.Rollback()
                                                    Exit Sub
                                                End If
                                            Next
                                            rowB.BeginEdit()
                                            rowB("Stato") = "Esportati " & CStr(rc) & " record di dettaglio iva"
                                            rowB.EndEdit()
                                        End If

                                        If rowB("Residuo") > 0 Then
                                            If codPagamento = 0 Then
                                                XtraMessageBox.Show("Nella scheda 'Testata' non esiste almeno un rigo di tipo 'Cliente'.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                MyTransaction2.Rollback()
                                                Exit Sub
                                            End If
                                            rowFind1 = tabCausaliAcc.Rows.Find(codValuta)
                                            If rowFind1 Is Nothing Then
                                                XtraMessageBox.Show("Errore in ricerca codice cliente/fornitore " & codValuta, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                MyTransaction2.Rollback()
                                                Exit Sub
                                            End If
                                            idRiga = CInt(rowFind1("codice"))
                                            rowFind = tabBaseData.Rows.Find(rowFind1("CC"))
                                            If rowFind Is Nothing Then
                                                XtraMessageBox.Show("Errore in ricerca codice: " & rowFind1("CC"), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                MyTransaction2.Rollback()
                                                Exit Sub
                                            End If
                                            If ctaPag = 0 Then
                                                Importo = CDec(rowFind(MainMenuHelper.EditionName))
                                            Else
                                                Importo = CDec(rowFind(codTP))
                                            End If

                                            MyCmdDett2.Parameters("@IdDocEstesaDoc").Value = ImportCtaRic
                                            MyCmdDett2.Parameters("@NumProgrDocRif").Value = idRiga
                                            MyCmdDett2.Parameters("@TipoOnere").Value = rowFind1("Tipo")
                                            MyCmdDett2.Parameters("@DTipologia").Value = rowFind1("Tipologia")
                                            MyCmdDett2.Parameters("@ImportoRiga").Value = Importo
                                            MyCmdDett2.Parameters("@ImponibileDocM").Value = 1
                                            MyCmdDett2.Parameters("@ImportoIVADocM").Value = rowB("Residuo")
                                            MyCmdDett2.Parameters("@ImponibileEuroM").Value = rowB("Residuo") + rowB("Residuo") * (Importo / 100)
                                            MyCmdDett2.Parameters("@ImportoIVAEuroM").Value = rowB("Residuo")
                                            MyCmdDett2.Parameters("@ImportoIVADetrattoM").Value = rowB("Residuo") * (Importo / 100)
                                            MyCmdDett2.Parameters("@ImportoIVADeducibileM").Value = rowB("Residuo") + rowB("Residuo") * (Importo / 100)
                                            MyCmdDett2.Parameters("@ImportoIRAPDeducibileM").Value = 0
                                            MyCmdDett2.Parameters("@IRAPPercDetrazioneM").Value = 0
                                            MyCmdDett2.Parameters("@IRAPGestiteDocM").Value = 0
                                            MyCmdDett2.Parameters("@Ritenuta").Value = rowTP("RipartizioneCosti")
                                            MyCmdDett2.Parameters("@NoteRiga").Value = String.Empty

                                            MyCmdDett2.ExecuteNonQuery()
                                            rcDett = CInt(MyCmd2.ExecuteScalar())
                                            If rcDett > 0 Then
                                                rc = rc + 1
                                            Else
                                                GridHelper.AddTimestampedLogRow("Errore nella Sql " & rowFind1("Tipo"), ErrorView, Nothing, String.Empty, False)
                                                MyTransaction2.Rollback()
                                                Exit Sub
                                            End If
                                            rowB.BeginEdit()
                                            rowB("Stato") += " + Esportato residuo"
                                            rowB.EndEdit()
                                        End If
                                    Else
                                        GridHelper.AddTimestampedLogRow("Errore inserimento testata " & rowB("Chiave"), ErrorView, Nothing, String.Empty, False)
                                        MyTransaction2.Rollback()
                                        Exit Sub
                                    End If

                                    ' Per-record finishing once the record's details exist: round
                                    ' its detail amounts, round Quantita, total the details into
                                    ' TotImponibile and TotImposte, then derive ImportoRiga. The
                                    ' order matters because ImportoRiga sums the two totals and
                                    ' the optional Residuo step below subtracts from ImportoRiga.
                                    strSQL = "update ctbDEEstesaDoc set ImponibileDoc=ROUND(ImponibileDoc," & CStr(FormLauncher.ColorSchemeIndex) &
                                                "), ImportoIVADoc=ROUND(ImportoIVADoc," & CStr(FormLauncher.ColorSchemeIndex) &
                                                "), ImponibileEuro=ROUND(ImponibileEuro," & CStr(FormLauncher.ColorSchemeIndex) &
                                                "), " & DataAccess.BuildQualifiedPath("ImportoIVAEuro", "C:\Users\Renmero\Desktop") &
                                                "=ROUND(ImportoIVAEuro," & CStr(FormLauncher.ColorSchemeIndex) &
                                                ") where IdDocEstesaDoc in (" & ImportCtaRic.ToString() & ")"
                                    MyCmdUpd.CommandText = strSQL
                                    MyCmdUpd.ExecuteNonQuery()

                                    strSQL = "update ctbPrimaNota set Quantita=ROUND(Quantita," & CStr(FormLauncher.ColorSchemeIndex) & ") where Progressivo=" & ImportCtaRic.ToString()
                                    MyCmdUpd.CommandText = strSQL
                                    MyCmdUpd.ExecuteNonQuery()

                                    ' Example: details with ImponibileDoc 100 and 50 give
                                    ' TotImponibile 150; with TotImposte 33 the next statements
                                    ' set ImportoRiga to 183.
                                    strSQL = "update ctbPrimaNota set TotImponibile=(select sum(ImponibileDoc) from ctbDEEstesaDoc where IdDocEstesaDoc=ctbPrimaNota.Progressivo) where Progressivo=(" & ImportCtaRic.ToString() & ")"
                                    MyCmdUpd.CommandText = strSQL
                                    MyCmdUpd.ExecuteNonQuery()

                                    strSQL = "update ctbPrimaNota set TotImposte=(select sum(ImportoIVADoc) from ctbDEEstesaDoc where IdDocEstesaDoc=ctbPrimaNota.Progressivo) where Progressivo=(" & ImportCtaRic.ToString() & ")"
                                    MyCmdUpd.CommandText = strSQL
                                    MyCmdUpd.ExecuteNonQuery()

                                    strSQL = "update ctbPrimaNota set ImportoRiga=TotImponibile+TotImposte where Progressivo=(" & ImportCtaRic.ToString() & ")"
                                    MyCmdUpd.CommandText = strSQL
                                    MyCmdUpd.ExecuteNonQuery()

                                    ' Only a record still carrying TipoRiga 'X' is switched to
                                    ' 'D'.
                                    strSQL = "update ctbPrimaNota set TipoRiga='D' where Progressivo=" & ImportCtaRic.ToString() & " and TipoRiga='X'"
                                    MyCmdUpd.CommandText = strSQL
                                    MyCmdUpd.ExecuteNonQuery()

                                    ' When element 1 of FormLauncher.CodeChars is "S",
                                    ' FormLauncher.PendingAmount is stored after
                                    ' AppHelper.NormalizeDecimalPoint, spliced into the SQL text,
                                    ' and Residuo becomes ImportoRiga minus it: ImportoRiga 183
                                    ' with an amount of 50 gives Residuo 133. Sospeso is cleared
                                    ' again when the stored amount is 0.
                                    If CStr(FormLauncher.CodeChars(1)) = "S" Then
                                        strSQL = "update ctbPrimaNota set Sospeso=1 where Progressivo=" & ImportCtaRic.ToString() & " and TipoRiga='X'"
                                        MyCmdUpd.CommandText = strSQL
                                        MyCmdUpd.ExecuteNonQuery()

                                        strSQL = "update ctbPrimaNota set ImportoSospeso=" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) &
                                                    ", Residuo=ImportoRiga-" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) &
                                                    " where Progressivo=(" & ImportCtaRic.ToString() & ")"
                                        MyCmdUpd.CommandText = strSQL
                                        MyCmdUpd.ExecuteNonQuery()

                                        strSQL = "update ctbPrimaNota set Sospeso=0 where ImportoSospeso=0 and Progressivo=(" & ImportCtaRic.ToString() & ")"
                                        MyCmdUpd.CommandText = strSQL
                                        MyCmdUpd.ExecuteNonQuery()
                                    End If

                                    ' GETDATE() stamps the modification time from the database
                                    ' server's clock.
                                    strSQL = "update ctbPrimaNota set DataModifica=GETDATE() where Progressivo=(" & ImportCtaRic.ToString() & ")"
                                    MyCmdUpd.CommandText = strSQL
                                    MyCmdUpd.ExecuteNonQuery()
                                Else
                                    rowB.BeginEdit()
                                    rowB("Stato") = "Riga non selezionata"
                                    rowB.EndEdit()
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        MyTransaction2.Rollback()
                        XtraMessageBox.Show("Errore: " & ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try

                    If XtraMessageBox.Show(TranslationModule.Translate("Confermi i dati inseriti, operazione irreversibile!"), TranslationModule.Translate("Conferma dati primanota"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                       MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        MyTransaction2.Commit()
                        ' Runs only after the commit and passes every ctbPrimaNota Progressivo
                        ' with TipoRiga 'D', not only those of this import.
                        SalesReports.SyncIdListWithProgress(DataAccess2.ReadIntList("select Progressivo from ctbPrimaNota where TipoRiga='D'"), Nothing)
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Aggiornamento Dati Avvenuto con Successo!"), 5000)
                    Else
                        MyTransaction2.Rollback()
                    End If

                Catch ex As Exception
                    MyTransaction2.Rollback()
                    XtraMessageBox.Show("Errore: " & ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' As in the SqlClient branch, every exit passes here, closing the OleDb
                    ' connection and disposing the commands.
                    MyConnection2.Close()
                    MyConnection2.Dispose()
                    MyCmd2.Dispose()
                    MyCmd2 = Nothing
                    MyCmdP1Ole.Dispose()
                    MyCmdP1Ole = Nothing
                    MyCmdDett2.Dispose()
                    MyCmdDett2 = Nothing
                    MyCmdUpd.Dispose()
                    MyCmdUpd = Nothing
                    MyTransaction2.Dispose()
                    MyTransaction2 = Nothing
                End Try
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        Finally
            ' Re-enables the button on every path, including early Exit Sub and errors.
            ApplyButton.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Maps a payment code and a numeric text to a derived code: 2 with 333 gives 10; 2 with 110,
    ''' 112, 300 or 600 gives 11; 8 with one of those four gives 12; any other pair returns the
    ''' first argument unchanged, so 5 with 110 gives 5.
    ''' </summary>
    Private Function Elaborazione(ByVal strTP1 As Integer, ByVal SottoConto As Integer) As Integer
        Dim rt As Integer
        Try
            If strTP1 = 2 And SottoConto = 333 Then
                rt = 10
            ElseIf strTP1 = 2 And (SottoConto = 110 Or SottoConto = 112 Or SottoConto = 300 Or SottoConto = 600) Then
                rt = 11
            ElseIf strTP1 = 8 And (SottoConto = 110 Or SottoConto = 112 Or SottoConto = 300 Or SottoConto = 600) Then
                rt = 12
            Else
                rt = strTP1
            End If

        Catch
            rt = 0
        End Try
        Return rt
    End Function

    Private Sub ErrorGridMessageItem_Click(sender As Object, e As EventArgs) Handles ErrorGridMessageItem.Click
        GridHelper.BindNoteColumn(ErrorGrid, ErrorView, False)
    End Sub

    Private Sub ErrorExportItem_Click(sender As Object, e As EventArgs) Handles ErrorExportItem.Click
        GridHelper.ExportGridToFile(ErrorView, ProgressBar, ProgressCaption, False, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Persists the window bounds and both file paths for the next Load; any exception is swallowed
    ''' so closing goes ahead.
    ''' </summary>
    Private Sub ImportForm3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            DataAccess.SettingsKey.SetValue("FileImportoN", FirstFileEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("FileImportoNI", SecondFileEdit.Text, RegistryValueKind.String)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the window through FormLauncher.RestoreFormBounds, binds TypeLookup, restores the
    ''' saved lookup value and file paths, counts their lines, and finally parses the XML settings.
    ''' SimpleButton5Click has to run here because it fills tabTipoPagamento, tabTipoValuta,
    ''' codPagamento and codValuta, which ApplyButton_Click needs.
    ''' </summary>
    Private Sub ImportForm3_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            FormLauncher.RestoreFormBounds(Me, 950, 750)
            ' The Tag carries the WHERE clause that GridHelper.BindLookUpFromFile receives on the
            ' next line.
            TypeLookup.Tag = "Where " & DataAccess.FormatLabelText("xTipo", String.Empty, False) & "='T'"

            GridHelper.BindLookUpFromFile(TypeLookup, CStr(TypeLookup.Tag), "codice", "Pagamento", String.Empty, False, 12)

            ' The saved value is parsed as Integer only when a non-empty string is stored; a
            ' non-numeric value throws, and the Catch then skips the remaining setup, including
            ' SimpleButton5Click.
            If DataAccess.SettingsKey.GetValue("luePagamento", String.Empty).ToString.Length > 0 Then TypeLookup.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("luePagamento", DBNull.Value)))

            FirstFileEdit.Text = CStr(DataAccess.SettingsKey.GetValue("FileImportoN", "S:\FTP\a.dati"))
            SecondFileEdit.Text = CStr(DataAccess.SettingsKey.GetValue("FileImportoNI", "S:\FTP\a.dati"))

            ' Line counts are shown beside each path; ImportButton_Click counts again before
            ' reading.
            If FirstFileEdit.Text.Length > 0 Then FirstNumberEdit.EditValue = AppHelper.CountNonEmptyLines(FirstFileEdit.Text)
            If SecondFileEdit.Text.Length > 0 Then SecondNumberEdit.EditValue = AppHelper.CountNonEmptyLines(SecondFileEdit.Text)

            SimpleButton5Click()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the XML file named in the settings key, asking for a file when that path does not
    ''' exist, and reads three child elements of the root. DEESTESADOCSN and DEESTESADOCPN hold
    ''' key=value lists parsed into tabTipoPagamento and tabTipoValuta; MAXRECORD sets codPagamento,
    ''' and a positive value also fetches codValuta.
    ''' </summary>
    Private Sub SimpleButton5Click()
        Try
            Dim filePath As String = CStr(DataAccess.SettingsKey.GetValue("ftp.AlyanteImportoPrimaNota", String.Empty))
            If Not System.IO.File.Exists(filePath) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Attenzione!" & vbLf & vbLf & "Il file ""{0}""" & vbLf & "non può essere trovato." & vbLf & "Specificare percorso in Preferenze"), filePath), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                filePath = AppHelper.ShowOpenFileDialog("Specificare percorso file nCommessaTempo", String.Empty)
            End If

            ' With an empty path nothing is parsed, and the two maps, codPagamento and codValuta
            ' keep their previous values.
            If filePath.Length > 0 Then

                ' XDocument.Load throws on a missing or malformed file; the outer Catch shows the
                ' message and no map is built.
                Dim doc As XElement = XDocument.Load(filePath).Root

                Try
                    ' DataAccess.ControlTypeName carries the text from the read to the parse and
                    ' is reset first: when the element is absent, .Value on Nothing throws, the
                    ' empty Catch swallows it, and the Finally still builds the map from the empty
                    ' string, which gives a table with no rows.
                    DataAccess.ControlTypeName = String.Empty
                    If AppHelper.IsNullOrEmptyValue(doc.Element("DEESTESADOCSN").Value) Then DataAccess.ControlTypeName = String.Empty Else DataAccess.ControlTypeName = doc.Element("DEESTESADOCSN").Value
                Catch ex As Exception
                Finally
                    LoadStatusMap(DataAccess.ControlTypeName)
                End Try

                Try
                    ' Resetting ControlTypeName again means a missing DEESTESADOCPN cannot reuse
                    ' the text of the previous element.
                    DataAccess.ControlTypeName = String.Empty
                    If AppHelper.IsNullOrEmptyValue(doc.Element("DEESTESADOCPN").Value) Then DataAccess.ControlTypeName = String.Empty Else DataAccess.ControlTypeName = doc.Element("DEESTESADOCPN").Value
                Catch ex As Exception
                Finally
                    LoadPriceCodeMap(DataAccess.ControlTypeName)
                End Try

                Try
                    ' A missing or unreadable MAXRECORD throws inside the Try and leaves
                    ' codPagamento at its previous value, which is 0 on the first load.
                    codPagamento = AppHelper.ParseIntOrDefault(doc.Element("MAXRECORD").Value)
                Catch ex As Exception
                End Try
                ' codValuta is fetched only for a positive codPagamento; otherwise it keeps its
                ' earlier value.
                If codPagamento > 0 Then codValuta = DataAccess2.ExecuteScalarString("RecordSave/MAXRECORD/" & CStr(codPagamento))
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Parses a semicolon-separated list of key=value entries into tabTipoPagamento. Each entry
    ''' splits at its first '=', so "4=17;9=a=b" gives the pairs (4, 17) and (9, a=b); entries
    ''' without '=' and an empty input produce no row. Duplicate keys make the PrimaryKey assignment
    ''' throw, which shows an alert and leaves the table assigned without a key.
    ''' </summary>
    Public Sub LoadStatusMap(ByVal tmpValue As String)
        Try
            Dim pos2 As Integer
            Dim pos As List(Of String)
            Dim tmpPos As Integer
            Dim tmpId As New List(Of String)
            Dim tmpValue2 As New List(Of String)

            pos = New List(Of String)
            pos = tmpValue.Split(";"c).ToList
            For pos2 = 0 To pos.Count - 1
                tmpPos = pos(pos2).IndexOf("=")
                If tmpPos > -1 Then
                    tmpId.Add(pos(pos2).Substring(0, tmpPos))
                    tmpValue2.Add(pos(pos2).Substring(tmpPos + 1, pos(pos2).Length - tmpPos - 1))
                End If
            Next
            tabTipoPagamento = CreateTableData(tmpId, tmpValue2, "produttoAz", "codArticolo")
            tabTipoPagamento.PrimaryKey = {tabTipoPagamento.Columns("produttoAz")}

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same parsing as LoadStatusMap, producing tabTipoValuta with key column tipoPagamento and
    ''' value column sottoconto, used to resolve the first-file Valuta.
    ''' </summary>
    Public Sub LoadPriceCodeMap(ByVal tmpValue As String)
        Try
            Dim pos2 As Integer
            Dim pos As List(Of String)
            Dim tmpPos As Integer
            Dim tmpId As New List(Of String)
            Dim tmpValue2 As New List(Of String)

            pos = New List(Of String)
            pos = tmpValue.Split(";"c).ToList
            For pos2 = 0 To pos.Count - 1
                tmpPos = pos(pos2).IndexOf("=")
                If tmpPos > -1 Then
                    tmpId.Add(pos(pos2).Substring(0, tmpPos))
                    tmpValue2.Add(pos(pos2).Substring(tmpPos + 1, pos(pos2).Length - tmpPos - 1))
                End If
            Next
            tabTipoValuta = CreateTableData(tmpId, tmpValue2, "tipoPagamento", "sottoconto")
            tabTipoValuta.PrimaryKey = {tabTipoValuta.Columns("tipoPagamento")}

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-column string table from two parallel lists, pairing cols(i) with rows(i); the
    ''' callers fill both lists in lockstep, so they have equal length. Any exception returns
    ''' Nothing, and the caller's PrimaryKey assignment then throws into its own Catch.
    ''' </summary>
    Private Function CreateTableData(cols As List(Of String), rows As List(Of String), first As String, second As String) As DataTable
        Try
            Dim tab As New DataTable("ManualTable")
            Dim idcol As New DataColumn(first)
            idcol.DataType = System.Type.GetType("System.String")
            Dim valuecol As New DataColumn(second)
            valuecol.DataType = System.Type.GetType("System.String")
            tab.Columns.Add(idcol)
            tab.Columns.Add(valuecol)
            For i As Integer = 0 To cols.Count - 1
                Dim row As DataRow = tab.NewRow
                row(first) = cols(i)
                row(second) = rows(i)
                tab.Rows.Add(row)
            Next
            Return tab
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The Finally counts the lines again even when the dialog call throws, so the count beside the
    ''' path follows the current text.
    ''' </summary>
    Private Sub BrowseFirstButton_Click(sender As Object, e As EventArgs) Handles BrowseFirstButton.Click
        Try
            FirstFileEdit.Text = AppHelper.BrowseForFilteredFile("File di testo|*.txt", FirstFileEdit.Text, False, TranslationModule.Translate("Specificare File n. legame specifico causale file immportazione"), String.Empty)
        Catch
        Finally
            FirstNumberEdit.EditValue = AppHelper.CountNonEmptyLines(FirstFileEdit.Text)
        End Try
    End Sub

    Private Sub BrowseSecondButton_Click(sender As Object, e As EventArgs) Handles BrowseSecondButton.Click
        Try
            SecondFileEdit.Text = AppHelper.BrowseForFilteredFile("File di testo|*.txt", SecondFileEdit.Text, False, TranslationModule.Translate("Specificare File n. legame specifico causale file immportazione"), String.Empty)
        Catch
        Finally
            SecondNumberEdit.EditValue = AppHelper.CountNonEmptyLines(SecondFileEdit.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects an empty path and a path to a missing file, each with its own message, and returns
    ''' False on any exception; ImportButton_Click stops at the first False.
    ''' </summary>
    Private Function CheckFile(ByVal fName As String) As Boolean
        Try
            If fName.Length = 0 Then
                XtraMessageBox.Show("Specificare percorso file da importare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Else
                If Not System.IO.File.Exists(fName) Then
                    XtraMessageBox.Show("File " & fName & " non trovato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the first file into tabTestata and the second into tabDettaglio by fixed character
    ''' positions, and selects every row whose composite Chiave appears in both. It then sorts the
    ''' first table by date, gives each row a time slot and binds both tables to their grids. Counts
    ''' of unmatched rows go to the two error labels; no database is touched here.
    ''' </summary>
    Private Sub ImportButton_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        Dim rowB As DataRow
        Dim tabTestata As DataTable
        Dim TestoRiga As String
        Dim tabDettaglio As DataTable
        Dim cnt As Integer
        Dim importo As Decimal
        Dim rowFind, rowB1 As DataRow
        Dim tmp As Integer
        Dim strData As String

        Try
            Dim totRighe, totDettagli As Integer
            Dim r1 As Boolean
            Dim totImportato, totDaImportare As Integer
            Dim myView As System.Data.DataView
            Dim minuti As Integer
            Dim ora As Short
            Dim minutiResto As Integer
            Dim oraRiga As Short

            ImportButton.Enabled = False
            ' Returning inside the Try still runs the Finally, which re-enables the button.
            If Not CheckFile(FirstFileEdit.Text) Then Return
            If Not CheckFile(SecondFileEdit.Text) Then Return

            ' Non-empty line counts size the progress bars and give the totals behind the
            ' unmatched-row labels.
            totRighe = AppHelper.CountNonEmptyLines(FirstFileEdit.Text)
            totDettagli = AppHelper.CountNonEmptyLines(SecondFileEdit.Text)

            tabTestata = New DataTable
            DataAccess.AddIntColumn(tabTestata, "codice", -1, False, 0, False)
            DataAccess.AddStringColumn(tabTestata, "Chiave", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tabTestata, "NumDettagli", -1, False, 0, False)
            DataAccess.AddStringColumn(tabTestata, "TipoRiga", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tabTestata, "NumeroDocumento", -1, False, 0, False)
            DataAccess.AddDateColumn(tabTestata, "DataRegistrazione", True)
            DataAccess.AddStringColumn(tabTestata, "Protocollo", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tabTestata, "codArticolo", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tabTestata, "Valuta", -1, False, 0, False)
            DataAccess.AddStringColumn(tabTestata, "TestoRiga", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tabTestata, "Sottoconto", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(tabTestata, "Importo", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddBoolColumn(tabTestata, "Selezionato", False, -1, False)
            DataAccess.AddDecimalColumn(tabTestata, "Residuo", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddStringColumn(tabTestata, "CodiceIva", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumnWithDefault(tabTestata, "Stato", False, -1)
            ' Chiave is the primary key, so two first-file lines with the same key make Rows.Add
            ' throw a ConstraintException and reading ends in the outer Catch; the key is also
            ' what makes Rows.Find by Chiave possible in the matching pass.
            tabTestata.PrimaryKey = {tabTestata.Columns("Chiave")}
            tabTestata.TableName = "Testata"

            cnt = 0
            ' Both files are decoded with code page 1253.
            Using sr As New StreamReader(FirstFileEdit.Text, System.Text.Encoding.GetEncoding(1253))
                Me.Refresh()
                r1 = False

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = totRighe
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ProgressCaption.Text = "Lettura testata..."
                Me.Refresh()

                ' Reading stops at the end of the file or at the first invalid date, and r1 also
                ' keeps the second file's loop from starting.
                Do While Not sr.EndOfStream And Not r1
                    TestoRiga = sr.ReadLine()
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' Blank lines are skipped and do not advance cnt, so codice numbers only
                    ' non-blank lines.
                    If TestoRiga.Length > 0 Then
                        rowB = tabTestata.NewRow()
                        cnt = cnt + 1
                        rowB("codice") = cnt
                        ' Layout of a first-file line, 0-based: 0 TipoRiga, 1-6 NumeroDocumento,
                        ' 7-8 codArticolo, 9 Valuta, 10-15 TestoRiga, 16-24 Importo, 88-96
                        ' Residuo, 156-161 date, 162-163 CodiceIva, 169-174 Sottoconto. Fields
                        ' read with Substring must lie inside the line, so a line shorter than 175
                        ' characters throws and ends the read.
                        rowB("TipoRiga") = TestoRiga.Substring(0, 1).Trim
                        ' ToIntOrMinusOne gives 0, not -1, for blank or non-numeric text, so such
                        ' a field stores 0.
                        tmp = ToIntOrMinusOne(TestoRiga.Substring(1, 6).Trim)
                        If Not tmp = -1 Then rowB("NumeroDocumento") = tmp
                        rowB("codArticolo") = TestoRiga.Substring(7, 2).Trim
                        ' Joins codArticolo, TipoRiga and NumeroDocumento as text: "07", "A" and
                        ' 15 give "07A15". The second file builds its key the same way from its
                        ' own positions, and a match needs identical strings.
                        rowB("Chiave") = rowB("codArticolo") & rowB("TipoRiga") & rowB("NumeroDocumento")
                        tmp = ToIntOrMinusOne(TestoRiga.Substring(9, 1).Trim)
                        If Not tmp = -1 Then rowB("Valuta") = tmp
                        rowB("TestoRiga") = TestoRiga.Substring(10, 6).Trim
                        rowB("Sottoconto") = TestoRiga.Substring(169, 6).Trim
                        ' GetLength returns an empty string instead of throwing when the line is
                        ' too short.
                        rowB("CodiceIva") = GetLength(TestoRiga, 162, 2)
                        importo = AppHelper.ParseRoundedDecimal(TestoRiga.Substring(16, 9).Trim, 8)
                        rowB("Importo") = importo
                        importo = AppHelper.ParseRoundedDecimal(TestoRiga.Substring(88, 9).Trim, 8)
                        rowB("Residuo") = importo
                        ' The date field is ddmmyy with the year prefixed by 20. A short line
                        ' gives an empty string, the length test fails and reading stops with a
                        ' message, although the row is still added below without a date; non-digit
                        ' characters make CInt throw into the outer Catch.
                        strData = GetLength(TestoRiga, 156, 6)
                        If strData.Length = 6 Then
                            rowB("DataRegistrazione") = New DateTime(CInt("20" & strData.Substring(4, 2)), CInt(strData.Substring(2, 2)), CInt(strData.Substring(0, 2)), 0, 0, 0)
                        Else
                            r1 = True
                            XtraMessageBox.Show("Data non valida alla riga " & CStr(cnt) & ". Importazione interrotta.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        tabTestata.Rows.Add(rowB)
                    End If
                Loop
            End Using

            ' The second-file table has no primary key, so any number of rows may share a Chiave.
            tabDettaglio = New DataTable
            tabDettaglio.TableName = "Dettaglio"
            DataAccess.AddIntColumn(tabDettaglio, "codice", -1, False, 0, False)
            DataAccess.AddStringColumn(tabDettaglio, "Chiave", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tabDettaglio, "codArticolo", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tabDettaglio, "TipoRiga", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tabDettaglio, "NumeroDocumento", -1, False, 0, False)
            DataAccess.AddStringColumn(tabDettaglio, "CodiceCliFor", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(tabDettaglio, "ImportoIVA", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(tabDettaglio, "Imponibile", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(tabDettaglio, "TotaleDocumento", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(tabDettaglio, "Residuo", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddStringColumn(tabDettaglio, "CodiceIva", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddBoolColumn(tabDettaglio, "Selezionato", False, -1, False)
            DataAccess.AddStringColumn(tabDettaglio, "NoteRiga", False, 0, String.Empty, String.Empty, -1)

            Using sr2 As New StreamReader(SecondFileEdit.Text, System.Text.Encoding.GetEncoding(1253))
                cnt = 0
                ProgressCaption.Text = "Lettura dettaglio..."
                Me.Refresh()

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = totDettagli
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                Do While Not sr2.EndOfStream And Not r1
                    TestoRiga = sr2.ReadLine()
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    If TestoRiga.Length > 0 Then
                        rowB = tabDettaglio.NewRow()
                        cnt = cnt + 1
                        rowB("codice") = cnt
                        ' Layout of a second-file line, 0-based: 0 TipoRiga, 1-6 NumeroDocumento,
                        ' 7-12 CodiceCliFor, 20 codArticolo, 22-30 ImportoIVA, 31-39 Imponibile,
                        ' 40-48 TotaleDocumento, 51-56 Residuo, 63-64 CodiceIva, and 65-76
                        ' NoteRiga kept untrimmed; a line shorter than 77 characters throws at the
                        ' NoteRiga read.
                        rowB("TipoRiga") = TestoRiga.Substring(0, 1).Trim
                        tmp = ToIntOrMinusOne(TestoRiga.Substring(1, 6).Trim)
                        If Not tmp = -1 Then rowB("NumeroDocumento") = tmp
                        rowB("codArticolo") = TestoRiga.Substring(20, 1).Trim
                        rowB("Chiave") = rowB("codArticolo") & rowB("TipoRiga") & rowB("NumeroDocumento")
                        rowB("CodiceCliFor") = TestoRiga.Substring(7, 6).Trim
                        rowB("CodiceIva") = GetLength(TestoRiga, 63, 2)
                        rowB("NoteRiga") = TestoRiga.Substring(65, 12)
                        importo = AppHelper.ParseRoundedDecimal(TestoRiga.Substring(22, 9).Trim, 8)
                        rowB("ImportoIVA") = importo
                        importo = AppHelper.ParseRoundedDecimal(TestoRiga.Substring(31, 9).Trim, 8)
                        rowB("Imponibile") = importo
                        importo = AppHelper.ParseRoundedDecimal(TestoRiga.Substring(40, 9).Trim, 8)
                        rowB("TotaleDocumento") = importo
                        importo = AppHelper.ParseRoundedDecimal(TestoRiga.Substring(51, 6).Trim, 8)
                        rowB("Residuo") = importo
                        tabDettaglio.Rows.Add(rowB)
                    End If
                Loop
            End Using

            totImportato = 0
            totDaImportare = 0
            ProgressCaption.Text = "Abbinamento righe..."
            Me.Refresh()

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ProgressBar.Properties.Maximum = totDettagli
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            ' Matching pass: a second-file row whose Chiave exists among the first-file keys is
            ' selected; its first-file row is selected on first contact with NumDettagli 1 and
            ' incremented on each further match. totImportato counts distinct matched first-file
            ' rows and totDaImportare counts matched second-file rows.
            For Each rowB1 In tabDettaglio.Rows
                ProgressBar.PerformStep()
                ProgressBar.Update()
                TestoRiga = CStr(rowB1("Chiave"))
                rowFind = tabTestata.Rows.Find(TestoRiga)
                If rowFind IsNot Nothing Then
                    rowB1.BeginEdit()
                    rowB1("Selezionato") = True
                    rowB1.EndEdit()
                    totDaImportare = totDaImportare + 1
                    If rowFind("Selezionato") = False Then
                        rowFind.BeginEdit()
                        rowFind("Selezionato") = True
                        rowFind("NumDettagli") = 1
                        rowFind.EndEdit()
                        totImportato = totImportato + 1
                    Else
                        rowFind.BeginEdit()
                        rowFind("NumDettagli") += 1
                        rowFind.EndEdit()
                    End If
                End If
            Next

            ' Example: 10 first-file lines with 8 matched give "2 righe testata non abbinate".
            ' totRighe counts lines in the file, so after an early stop on a bad date the
            ' difference also includes lines never read.
            FirstErrorLabel.Text = (totRighe - totImportato).ToString & " righe testata non abbinate"
            SecondErrorLabel.Text = (totDettagli - totDaImportare).ToString & " righe dettaglio non abbinate"

            ' ToTable copies the rows in date order into a new table that replaces tabTestata;
            ' rows added without a date sort first.
            myView = tabTestata.DefaultView
            myView.Sort = "DataRegistrazione"
            tabTestata = myView.ToTable

            ProgressCaption.Text = "Assegnazione orari..."
            Me.Refresh()

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ProgressBar.Properties.Maximum = totRighe
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            ' Spreads 540 minutes from 08:00 across the sorted rows and writes each slot into
            ' Protocollo as HH=MM. With three rows, cnt 1, 2 and 3 give 180, 360 and 540 minutes,
            ' so 11=00, 14=00 and 17=00, and the last row always lands at 17=00. CInt rounds to
            ' the nearest integer, so with seven rows the first gets 77 minutes, 09=17.
            ora = 8
            minutiResto = 0
            cnt = 0
            For Each rowB1 In tabTestata.Rows
                ProgressBar.PerformStep()
                ProgressBar.Update()
                cnt = cnt + 1
                minuti = CInt(cnt * 540 / tabTestata.Rows.Count)
                oraRiga = CShort(ora + minuti \ 60)
                minutiResto = minuti Mod 60
                rowB1.BeginEdit()
                ' codice is renumbered in date order, replacing the read order.
                rowB1("codice") = cnt
                rowB1("Protocollo") = oraRiga.ToString.PadLeft(2, "0"c) & "=" & minutiResto.ToString.PadLeft(2, "0"c)
                rowB1.EndEdit()
            Next

            ' The column settings below find columns by name, so they depend on the names created
            ' for tabTestata above.
            DataGrid.DataSource = tabTestata
            DataView.Columns("codice").Width = 35
            DataView.Columns("Chiave").Visible = False
            DataView.Columns("TipoRiga").Width = 40
            DataView.Columns("NumeroDocumento").Width = 60
            DataView.Columns("DataRegistrazione").Width = 85
            DataView.Columns("Protocollo").Width = 45
            DataView.Columns("codArticolo").Width = 70
            DataView.Columns("Valuta").Width = 50
            DataView.Columns("TestoRiga").Width = 70
            DataView.Columns("Sottoconto").Width = 75
            DataView.Columns("Stato").Width = 270
            DataView.Columns("Importo").Width = 70
            DataView.Columns("Residuo").Width = 70
            DataView.Columns("CodiceIva").Width = 60
            DataView.Columns("Selezionato").Width = 45
            DataView.Columns("NumDettagli").Width = 60

            ' A fresh editor is created for each grid, both with FormLauncher.ColorSchemeIndex for
            ' their two precision arguments.
            colCheckBox = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            DataGrid.RepositoryItems.Add(colCheckBox)
            DataView.Columns("Importo").ColumnEdit = colCheckBox
            GridHelper.FormatNumericColumnDecimals(DataView, "Importo", 2)
            DataView.Columns("Residuo").ColumnEdit = colCheckBox
            GridHelper.FormatNumericColumnDecimals(DataView, "Residuo", 2)
            GridHelper.AddFooterSummary(DataView, "Importo", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "NumDettagli", String.Empty, 0)
            GridHelper.AddFooterSummary(DataView, "Residuo", String.Empty, 2)

            ' SecondGrid's source is the table ApplyButton_Click later reads back with TryCast.
            SecondGrid.DataSource = tabDettaglio
            SecondView.Columns("codice").Width = 35
            SecondView.Columns("Chiave").Visible = False
            SecondView.Columns("TipoRiga").Width = 40
            SecondView.Columns("NumeroDocumento").Width = 60
            SecondView.Columns("CodiceCliFor").Width = 60
            SecondView.Columns("codArticolo").Width = 70
            SecondView.Columns("ImportoIVA").Width = 65
            SecondView.Columns("Imponibile").Width = 65
            SecondView.Columns("TotaleDocumento").Width = 65
            SecondView.Columns("CodiceIva").Width = 50
            SecondView.Columns("Selezionato").Width = 45

            colCheckBox = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            SecondGrid.RepositoryItems.Add(colCheckBox)
            SecondView.Columns("ImportoIVA").ColumnEdit = colCheckBox
            GridHelper.FormatNumericColumnDecimals(SecondView, "ImportoIVA", 4)
            SecondView.Columns("Imponibile").ColumnEdit = colCheckBox
            GridHelper.FormatNumericColumnDecimals(SecondView, "Imponibile", 4)
            SecondView.Columns("TotaleDocumento").ColumnEdit = colCheckBox
            GridHelper.FormatNumericColumnDecimals(SecondView, "TotaleDocumento", 2)
            SecondView.Columns("Residuo").ColumnEdit = colCheckBox
            GridHelper.FormatNumericColumnDecimals(SecondView, "Residuo", 2)
            GridHelper.AddFooterSummary(SecondView, "TotaleDocumento", String.Empty, 2)
            GridHelper.AddFooterSummary(SecondView, "Residuo", String.Empty, 2)

            GridHelper.ShowErrorAlert(TranslationModule.Translate("Lettura file completata"), 5000)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        Finally
            ImportButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Substring that returns an empty string when the text does not reach nStart + nLen: with a
    ''' 160-character line, GetLength(line, 156, 6) needs 162 and gives "". The result is trimmed,
    ''' so a field of spaces also gives "".
    ''' </summary>
    Private Function GetLength(ByVal sStr As String, ByVal nStart As Integer, ByVal nLen As Integer) As String
        Try
            If sStr.Length < nStart + nLen Then Return String.Empty
            Return sStr.Substring(nStart, nLen).Trim
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Converts to Integer, returning -1 for Nothing or DBNull and 0 when conversion throws: "42"
    ''' gives 42, while "" and "ab" give 0.
    ''' </summary>
    Public Function ToIntOrMinusOne(ByVal valore As Object) As Integer
        Try
            If valore Is Nothing Then Return -1
            If valore Is DBNull.Value Then Return -1
            Return Convert.ToInt32(valore)
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns -1 for Nothing or DBNull, DBNull for a value equal to 0 or one that cannot be
    ''' compared or converted, and the Integer otherwise: 5 gives 5, 0 gives DBNull, "x" gives
    ''' DBNull. The comparison with 0 is late-bound, so numeric strings are converted before
    ''' comparing.
    ''' </summary>
    Public Function ToNullableIntOrNull(ByVal valore As Object) As Object
        Try
            If valore Is Nothing Then Return -1
            If valore Is DBNull.Value Then Return -1
            If valore = 0 Then
                Return DBNull.Value
            Else
                Return Convert.ToInt32(valore)
            End If
        Catch
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' Delete asks first, with No as the default, and passes the first grid's view to
    ''' GridHelper.DeleteSelectedRows2 only after a Yes.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Vuoi cancellare i dati selezionati?"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.DeleteSelectedRows2(DataView)
        End If
    End Sub

    Private Sub DeleteRowsItem_Click(sender As Object, e As EventArgs) Handles DeleteRowsItem.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Vuoi cancellare i dati selezionati?"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                              MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
        GridHelper.DeleteSelectedRows2(DataView)
    End Sub

    ''' <summary>
    ''' An empty path from the dialog skips the export, and any export error is swallowed without a
    ''' message.
    ''' </summary>
    Private Sub ExportDataItem_Click(sender As Object, e As EventArgs) Handles ExportDataItem.Click
        Try
            Dim filePath As String = AppHelper.ShowSaveFileDialog("Specify, file name for grid export", String.Empty)
            If filePath.Length > 0 Then DataView.ExportToXls(filePath)
        Catch

        End Try
    End Sub

    Private Sub SecondGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles SecondGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Vuoi cancellare i dati selezionati?"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.DeleteSelectedRows2(SecondView)
        End If
    End Sub

    Private Sub SecondDeleteItem_Click(sender As Object, e As EventArgs) Handles SecondDeleteItem.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Vuoi cancellare i dati selezionati?"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                              MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
        GridHelper.DeleteSelectedRows2(SecondView)
    End Sub

    Private Sub SecondExportItem_Click(sender As Object, e As EventArgs) Handles SecondExportItem.Click
        Try
            Dim filePath As String = AppHelper.ShowSaveFileDialog("Specify, file name for grid export", String.Empty)
            If filePath.Length > 0 Then SecondView.ExportToXls(filePath)
        Catch

        End Try
    End Sub
End Class
