' Builds an XML export of agent fee documents for a chosen date range. On load, the range editors
' are filled with the earliest and latest generated dates and the output file name is set.
' SimpleButton2 then runs five SQL queries over that range and binds each result to its own grid.
' BtnPreview validates the range and file name, then writes the XML by reading the bound grids
' rather than the database, so the grids must be loaded first or their sections are left out. Each
' section writer adds one child block under a shared header element, counts the elements it has
' open, and closes them itself on error so later sections still nest under the header.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports System.Xml
Imports System.IO

#End Region
''' <summary>
''' The form's state lives in its designer controls: DateEditZ is the range start, DateEditA the
''' range end, TextEdit1 the output path, and DeXmlFilePath the file name written into the XML
''' header.
''' </summary>
Public Class ExportReportForm
#Region "Funzioni Comuni"

    'Funzione Seleziona Cartella Www
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AppHelper.BrowseForSaveFile("txbCartellaWww", TextEdit1.Text)
    End Sub

#End Region

#Region "Load Form"
    'Data di fine: la piu' recente tra le date generate
    Public Sub ValorizzaDataFine()
        ' Takes the later of two scalar results, each named by setting DataAccess.BaseUrl before
        ' the ExecuteScalarObject call, and ignores DBNull results. Any exception is swallowed,
        ' leaving DateEditA as it was.
        Try
            ' Sentinel start value. Because day and month are both 01, the string parses to the
            ' same date whatever the culture's day/month order; any real result later than it
            ' replaces it.
            Dim maxdate As Object = CDate("01/01/1940")
            DataAccess.BaseUrl = "UltimaDataGenerataEnasarco"
            ' Declared as Object so the late-bound comparison below can test the returned value
            ' against the Date.
            Dim dataGenerataFeeAgente As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not dataGenerataFeeAgente Is DBNull.Value Then
                ' If this query returns DBNull and the second returns a date, only the second is
                ' compared and maxdate becomes that date; if both return dates, the later one
                ' wins.
                If dataGenerataFeeAgente > maxdate Then
                    maxdate = dataGenerataFeeAgente
                End If
            End If
            ' DataAccess.BaseUrl is reused as the query name for the second call, replacing the
            ' first name.
            DataAccess.BaseUrl = "UltimaDataGenerataFeeAgentieImprese"
            dataGenerataFeeAgente = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not dataGenerataFeeAgente Is DBNull.Value Then
                If dataGenerataFeeAgente > maxdate Then
                    maxdate = dataGenerataFeeAgente
                End If
            End If
            ' Still equal to the 1940 sentinel only when both queries gave DBNull or no later
            ' date; the back colour tells the two cases apart.
            If maxdate = CDate("01/01/1940") Then
                DateEditA.BackColor = Color.AliceBlue
            Else
                DateEditA.BackColor = Color.Azure
            End If
            ' In the no-data case the sentinel itself is shown as the end date.
            DateEditA.EditValue = maxdate
        Catch

        End Try
    End Sub
    'Data di inizio: la meno recente tra le date generate
    Public Sub ValorizzaDataInizio()
        ' Mirror of ValorizzaDataFine, using < and a far-future sentinel, so the earlier of the
        ' two first-generated dates goes into DateEditZ; exceptions are swallowed the same way.
        Try
            Dim mindate As Object = CDate("01/01/3000")
            DataAccess.BaseUrl = "PrimaDataGenerataEnasarco"
            Dim dataGenerataFeeAgente As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not dataGenerataFeeAgente Is DBNull.Value Then
                If dataGenerataFeeAgente < mindate Then
                    mindate = dataGenerataFeeAgente
                End If
            End If
            DataAccess.BaseUrl = "PrimaDataGenerataFeeAgentieImprese"
            dataGenerataFeeAgente = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not dataGenerataFeeAgente Is DBNull.Value Then
                If dataGenerataFeeAgente < mindate Then
                    mindate = dataGenerataFeeAgente
                End If
            End If
            ' Equal to the 3000 sentinel only when neither query gave an earlier date; the
            ' sentinel is then shown as the start date, with the AliceBlue back colour.
            If mindate = CDate("01/01/3000") Then
                DateEditZ.BackColor = Color.AliceBlue
            Else
                DateEditZ.BackColor = Color.Azure
            End If
            DateEditZ.EditValue = mindate
        Catch

        End Try
    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception in the license check, the date fill or the path lookup is shown in a
        ' message box, and the Finally translates the form either way.
        Try
            'Controllo licenza 
            If Not MainMenuHelper.IsFeatureAllowed(204, "ExportReportForm") Then
                ' Feature 204 is not allowed: the message appends the feature number and AppInfo
                ' to the translated MSG90 text before the form is closed.
                XtraMessageBox.Show(TranslationModule.Translate("MSG90") & CStr(204) & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            'Valorizzo le date
            Me.ValorizzaDataInizio()
            ' Both range editors are filled before the path defaults are set, and each fill
            ' swallows its own errors, so a failed date query does not stop the rest of the load.
            Me.ValorizzaDataFine()
            'Imposto il percorso del file
            TextEdit1.Text = "Export.xml"
            ' UsaRegistro equal to 1 makes the registry store the source of the header file name;
            ' any other value, including the False default, uses the lookup instead. Xmlwriter
            ' repeats the same switch for IDTrasmittente.
            If DataAccess.RegistryStore.GetValue("UsaRegistro", False) = 1 Then
                DeXmlFilePath.Text = CStr(DataAccess.RegistryStore.GetValue("nomeFileGenerato", String.Empty))
            Else
                DeXmlFilePath.Text = DataAccess2.GetStringByLookup("nomeFileGenerato")
            End If
        Catch err As Exception
            XtraMessageBox.Show(err.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs after the license message and after any shown exception as well.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    'Controlli 
    Private Function valoreControllo() As Boolean
        ' Checks run in order: start date set, end date set, start not after end, file name not
        ' empty. The first failure shows its message and returns False, so a click produces at
        ' most one message. An unset DateEdit is recognised here by DateTime.MinValue.
        Try
            If DateEditZ.DateTime = DateTime.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate("MSG141"), TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If DateEditA.DateTime = DateTime.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate("MSG142"), TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Equal start and end dates pass; only a start strictly later than the end is
            ' rejected.
            If DateEditZ.DateTime > DateEditA.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate("MSG139"), TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Only an empty string is rejected here; a name made of spaces passes this check.
            If TextEdit1.Text = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("MSG20"), TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region

#Region "Button Genera Xml"
    'Click Bottone Genera Xml
    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        ' valoreControllo and Xmlwriter report their own errors, so this Catch only guards
        ' anything they let through.
        Try
            If (valoreControllo()) Then
                Xmlwriter()
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Writes the whole document in one pass to the path in TextEdit1, replacing any existing file,
    ''' then shows a completion message and opens Explorer with the file selected. The five section
    ''' writers run in a fixed order, each appending to the header element that is still open on the
    ''' shared writer.
    ''' </summary>
    Private Sub Xmlwriter()
        Dim objWriter As XmlTextWriter = Nothing
        Try
            ' A relative name such as the default Export.xml is resolved against the process's
            ' current directory, the same base that Path.GetFullPath uses further down.
            objWriter = New XmlTextWriter(TextEdit1.Text, System.Text.Encoding.UTF8)
            ' Passing True writes standalone="yes" in the XML declaration.
            objWriter.WriteStartDocument(True)
            ' Formatting is set before the first element, so every element below is indented by
            ' two spaces per nesting level.
            objWriter.Formatting = System.Xml.Formatting.Indented
            objWriter.Indentation = 2
            'Valorizzo l'idtrasmittente
            Dim cIDTrasmittente As String
            ' Same UsaRegistro switch as in Form_Load, here choosing where the transmitter id
            ' comes from.
            If DataAccess.RegistryStore.GetValue("UsaRegistro", False) = 1 Then
                cIDTrasmittente = CStr(DataAccess.RegistryStore.GetValue("IDTrasmittente", String.Empty))
            Else
                cIDTrasmittente = DataAccess2.GetStringByLookup("IDTrasmittente")
            End If
            ' Opens the root element and then the header element; both stay open until the two
            ' WriteEndElement calls after the section writers.
            objWriter.WriteStartElement("fatturaelettronicaagenti")
            objWriter.WriteStartElement("FatturaElettronicaheaderAgente")
            ' Attributes must be written before any child element, so all four come ahead of the
            ' section calls. Month and year come from the start date only, and CStr adds no
            ' leading zero, so a March start is written as 3.
            objWriter.WriteAttributeString("idtrasmittente", cIDTrasmittente)
            objWriter.WriteAttributeString("Mese_Enasarco", CStr(DateEditZ.DateTime.Month))
            objWriter.WriteAttributeString("Anno_Enasarco", CStr(DateEditZ.DateTime.Year))
            objWriter.WriteAttributeString("nomeFileGenerato", DeXmlFilePath.Text)
            ' Each call checks its own grid and writes nothing when that grid is empty or its
            ' first row has no registration date.
            Call Xmlwriter_Coli(objWriter)
            Call Xmlwriter_Totale(objWriter)
            Call Xmlwriter_Gestione(objWriter)
            Call XmlwriterEsenti(objWriter)
            Call XmlwriterRiepilogoCompensiEsentiDaIva(objWriter)
            ' Closes the header and then the root; these only pair correctly because every section
            ' has already closed its own elements.
            objWriter.WriteEndElement()
            objWriter.WriteEndElement()
            objWriter.WriteEndDocument()
            objWriter.Flush()
            ' Closing releases the file before Explorer is asked to select it.
            objWriter.Close()
            XtraMessageBox.Show(TranslationModule.Translate("Elaborazione terminata Verificare"), TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ' The /select,"path" argument opens a folder window with the file highlighted;
            ' GetFullPath supplies the absolute path that Explorer needs.
            System.Diagnostics.Process.Start("explorer.exe", String.Format("/select,""{0}""", Path.GetFullPath(TextEdit1.Text)))
        Catch ex As Exception
            ' Errors that reach here come from opening the file, writing the header or finishing
            ' the document; section errors are caught inside each section writer.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Also runs after success and after errors, so the writer is closed on every way out
            ' of the method.
            If objWriter IsNot Nothing Then objWriter.Close()
        End Try
    End Sub
    ' Ends the elements a section left open when it failed, so the next section starts back
    ' inside the header element.
    Private Sub CloseOpenElements(ByVal objWriter As XmlTextWriter, ByVal count As Integer)
        ' count is the number of nested elements the failing section had open: 1 for its section
        ' element, 2 for the section plus the current rigagente. A count of 0 writes nothing.
        For i As Integer = 1 To count
            objWriter.WriteEndElement()
        Next
    End Sub
    ''' <summary>
    ''' Writes the DocumentiAttivi section from GridViewExport, one rigagente per data row of the
    ''' view, reading cells by the column names of the codt_dr_coli656 result.
    ''' </summary>
    Private Sub Xmlwriter_Coli(ByVal objWriter As XmlTextWriter)
        ' aperti counts the elements this method has open: 0 for none, 1 for the section, 2 for
        ' the section and a row. It is updated right after each start and end so the Catch closes
        ' exactly what is open.
        Dim aperti As Integer = 0
        Try
            If GridViewExport.DataRowCount > 0 Then
                ' Only the first row is tested; a DBNull date there skips the whole section and
                ' returns before any element is written.
                If GridViewExport.GetRowCellValue(0, "DocumentoDataRegistrazione") Is DBNull.Value Then
                    Return
                End If
                objWriter.WriteStartElement("DocumentiAttivi")
                aperti = 1
                objWriter.WriteAttributeString("Tipo", "DocumentiAttivi")
                Dim iRow As Integer
                For iRow = 0 To GridViewExport.DataRowCount - 1
                    objWriter.WriteStartElement("rigagente")
                    aperti = 2
                    objWriter.WriteElementString("Codice_Agente", CStr(GridViewExport.GetRowCellValue(iRow, "CODEAG")))
                    ' Dates are written as day/month/year with a two-digit day and month.
                    objWriter.WriteElementString("Data_Documento", Format(GridViewExport.GetRowCellValue(iRow, "DocumentoDataRegistrazione"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Data_Incasso", Format(GridViewExport.GetRowCellValue(iRow, "DataIncasso"), "dd/MM/yyyy"))
                    ' Numero_Protocollo is filled from the DocumentoTipoRegistro column, converted
                    ' with ToString rather than CStr.
                    objWriter.WriteElementString("Numero_Protocollo", (GridViewExport.GetRowCellValue(iRow, "DocumentoTipoRegistro")).ToString)
                    objWriter.WriteElementString("Numero_Documento", CStr(GridViewExport.GetRowCellValue(iRow, "DocumentoRegistroNumero")))
                    ' Amounts get two decimals: a sum of 1234.5 is written as 1234.50.
                    objWriter.WriteElementString("Importo", Format(GridViewExport.GetRowCellValue(iRow, "ImponibileAttivo652"), "0.00"))
                    objWriter.WriteEndElement()
                    aperti = 1
                Next
                objWriter.WriteEndElement()
                aperti = 0
            End If
        Catch ex As Exception
            ' For example, a failure while writing row 3's fields leaves aperti at 2, so both
            ' rigagente and DocumentiAttivi are ended and the next section starts back inside the
            ' header; rows already written stay in the file.
            CloseOpenElements(objWriter, aperti)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Select
    Private Function codt_dr_coli656() As String
        ' Query behind GridViewExport. Per ledger row, NONSOGGETTOIVA is worked out in one of
        ' three ways. With SALDOAVERE nonzero, CODSOTTOBANCA readable as a date and no
        ' DATAINCASSO, it is SALDOAVERE plus IMPOSTA and IMPIVAINDETRAIBILE summed over rows of
        ' the same CONTOFIGLIO due on that date. Otherwise, with no DATAINCASSO, it is half the
        ' net credit of the rows pointing back at this account and registration date. In all other
        ' cases it is SALDOAVERE minus both taxes, e.g. 122 - 22 - 0 = 100. The result is rounded
        ' to 2 places, with NULL taken as 0.
        Return "SELECT" & IIf(DataAccess.IsLocalMode, " RC.codsede,", "") &
            " Rc.CODAGENTE AS CODEAG, Rc.DOCUMENTODATAREGISTRAZIONE, Rc.DOCUMENTOTIPOREGISTRO, Rc.DocumentoRegistroNumero" &
            ", Case When Rc.DATAINCASSO>='1899-12-30' Then Rc.DATAINCASSO else Rc.DocumentoDataScadenza End As DataIncasso" &
            ", sum(isnull(Rc.IMPIVAINDETRAIBILE,0)) AS ImpIvaIndetraibile652, sum(isnull(Rc.IMPOSTA,0)) AS ImpostaContabile652, sum(isnull(Rc.NONSOGGETTOIVA,0)) AS ImponibileAttivo652" &
            " From (SELECT codsede, CODAGENTE, CONTOFIGLIO, saldodare, saldoavere, IMPIVAINDETRAIBILE, IMPOSTA, CODSOTTOBANCA" &
            ", ISNULL(ROUND((CASE WHEN (SALDOAVERE)<> 0 AND isdate(codsottobanca)>0 AND ISNULL(DATAINCASSO,'')='' THEN SALDOAVERE+ISNULL((SELECT SUM(ISNULL(IMPOSTA,0)) FROM Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)+ISNULL((SELECT SUM(ISNULL(IMPIVAINDETRAIBILE,0)) FROM Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)" &
            " when ISNULL(DATAINCASSO,'')='' then (SELECT SUM(g.saldoavere-(G.IMPIVAINDETRAIBILE+G.IMPOSTA)) FROM Rscontefig G WHERE G.codsottobanca=rscontefig.CONTOFIGLIO AND G.datascadenza=rscontefig.DataRegistrazione)/2 else SALDOAVERE-(ISNULL(IMPOSTA,0)+ISNULL(IMPIVAINDETRAIBILE,0)) END),2),0) AS 'NONSOGGETTOIVA'" &
            ", DATAINCASSO, DataRegistrazione, DocumentoDataRegistrazione, DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero, causale from " &
            DataAccess.BuildQualifiedPath("RscontefiG", "") &
            " WHERE RSCONTEFIG.DataRegistrazione BETWEEN " & AppHelper.FormatQuotedDate(DateEditZ.Text) &
            " and " & AppHelper.FormatQuotedDate(DateEditA.Text) &
            " AND rscontefiG.CONTOFIGLIO in (SELECT contoFiglio FROM rsconti where comecliente_fornitore='CO' OR CONTOMADRE='610' or contomadre='611')" &
            " GROUP BY codsede, CODAGENTE, NumeroProvvisorio, NumeroProvvisorio2, CONTOFIGLIO, CODSOTTOBANCA, SALDOAVERE, saldodare, Causale, IMPIVAINDETRAIBILE, IMPOSTA, DATAINCASSO, IMPSALDO, DataRegistrazione, DocumentoDataRegistrazione, DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero) As Rc" &
            " Where 1=1" &
            " Group By Rc.codsede, Rc.CODAGENTE, Rc.DOCUMENTODATAREGISTRAZIONE, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero" &
            ", Case When Rc.DATAINCASSO>='1899-12-30' Then Rc.DATAINCASSO else Rc.DocumentoDataScadenza End"
    End Function
    'Select Secondo Filtro
    Private Function codt_dr_coli656_sf() As String
        ' Same inner rows, account filter (CO, 610 or 611) and NONSOGGETTOIVA rule as
        ' codt_dr_coli656, for GridViewXml1. Here DataIncasso is the raw DATAINCASSO with no
        ' due-date fallback and is part of the outer grouping. An extra Esente column sums
        ' IMPIVAINDETRAIBILE, which XmlwriterEsenti reduces to 0 or 1. The outer GROUP BY keeps
        ' codsede in both modes, so different sedi stay in separate rows.
        Return "SELECT" & IIf(DataAccess.IsLocalMode, " RC.codsede,", "") &
            " Rc.CODAGENTE AS CODEAG, Rc.DOCUMENTODATAREGISTRAZIONE, Rc.DOCUMENTOTIPOREGISTRO, Rc.DocumentoRegistroNumero" &
            ", Rc.DATAINCASSO AS DataIncasso, sum(isnull(Rc.NONSOGGETTOIVA,0)) AS ImponibileAttivo652, sum(isnull(Rc.IMPIVAINDETRAIBILE,0)) AS Esente" &
            " From (SELECT codsede, CODAGENTE, CONTOFIGLIO, saldodare, saldoavere, IMPIVAINDETRAIBILE, IMPOSTA, CODSOTTOBANCA" &
            ", ISNULL(ROUND((CASE WHEN (SALDOAVERE)<> 0 AND isdate(codsottobanca)>0 AND ISNULL(DATAINCASSO,'')='' THEN SALDOAVERE+ISNULL((SELECT SUM(ISNULL(IMPOSTA,0)) FROM Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)+ISNULL((SELECT SUM(ISNULL(IMPIVAINDETRAIBILE,0)) FROM Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)" &
            " when ISNULL(DATAINCASSO,'')='' then (SELECT SUM(g.saldoavere-(G.IMPIVAINDETRAIBILE+G.IMPOSTA)) FROM Rscontefig G WHERE G.codsottobanca=rscontefig.CONTOFIGLIO AND G.datascadenza=rscontefig.DataRegistrazione)/2 else SALDOAVERE-(ISNULL(IMPOSTA,0)+ISNULL(IMPIVAINDETRAIBILE,0)) END),2),0) AS 'NONSOGGETTOIVA'" &
            ", DATAINCASSO, DataRegistrazione, DocumentoDataRegistrazione, DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero, causale from " &
            DataAccess.BuildQualifiedPath("RscontefiG", "") &
            " WHERE RSCONTEFIG.DataRegistrazione BETWEEN " & AppHelper.FormatQuotedDate(DateEditZ.Text) &
            " and " & AppHelper.FormatQuotedDate(DateEditA.Text) &
            " AND rscontefiG.CONTOFIGLIO in (SELECT contoFiglio FROM rsconti where comecliente_fornitore='CO' OR CONTOMADRE='610' or contomadre='611')" &
            " GROUP BY codsede, CODAGENTE, NumeroProvvisorio, NumeroProvvisorio2, CONTOFIGLIO, CODSOTTOBANCA, SALDOAVERE, saldodare, Causale, IMPIVAINDETRAIBILE, IMPOSTA, DATAINCASSO, IMPSALDO, DataRegistrazione, DocumentoDataRegistrazione, DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero) As Rc" &
            " Where 1=1" &
            " Group By Rc.codsede, Rc.CODAGENTE, Rc.DOCUMENTODATAREGISTRAZIONE, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero, Rc.DATAINCASSO"
    End Function
    'Select
    Private Sub Xmlwriter_Totale(ByVal objWriter As XmlTextWriter)
        ' Writes the GridView3 rows as a RigaRiepilogoIvaNonImponibile section with Tipo
        ' DocumentiAttivi; Codice_Contrattuale_Cliente is always written empty. Uses the same
        ' first-row check and aperti bookkeeping as Xmlwriter_Coli.
        Dim aperti As Integer = 0
        Try
            If GridView3.DataRowCount > 0 Then
                If GridView3.GetRowCellValue(0, "DocumentoDataRegistrazione") Is DBNull.Value Then
                    Return
                End If
                objWriter.WriteStartElement("RigaRiepilogoIvaNonImponibile")
                aperti = 1
                objWriter.WriteAttributeString("Tipo", "DocumentiAttivi")
                Dim iRow As Integer
                For iRow = 0 To GridView3.DataRowCount - 1
                    objWriter.WriteStartElement("rigagente")
                    aperti = 2
                    objWriter.WriteElementString("Codice_Contrattuale_Cliente", String.Empty)
                    objWriter.WriteElementString("Data_Documento", Format(GridView3.GetRowCellValue(iRow, "DocumentoDataRegistrazione"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Data_Incasso", Format(GridView3.GetRowCellValue(iRow, "DataIncasso"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Importo", Format(GridView3.GetRowCellValue(iRow, "ImponibileAttivo652"), "0.00"))
                    objWriter.WriteEndElement()
                    aperti = 1
                Next
                objWriter.WriteEndElement()
                aperti = 0
            End If
        Catch ex As Exception
            CloseOpenElements(objWriter, aperti)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Select
    Private Sub Xmlwriter_Gestione(ByVal objWriter As XmlTextWriter)
        ' Same section name and layout as Xmlwriter_Totale, but fed from GridView2, with the
        ' client code element carrying DenominazioneCliente. When both grids have data, the
        ' document holds two sibling RigaRiepilogoIvaNonImponibile sections, Totale's first.
        Dim aperti As Integer = 0
        Try
            If GridView2.DataRowCount > 0 Then
                If GridView2.GetRowCellValue(0, "DocumentoDataRegistrazione") Is DBNull.Value Then
                    Return
                End If
                objWriter.WriteStartElement("RigaRiepilogoIvaNonImponibile")
                aperti = 1
                objWriter.WriteAttributeString("Tipo", "DocumentiAttivi")
                Dim iRow As Integer
                For iRow = 0 To GridView2.DataRowCount - 1
                    objWriter.WriteStartElement("rigagente")
                    aperti = 2
                    ' CStr on a DBNull name, e.g. a codSottobanca with no RSCONTEF match, throws,
                    ' and the section then ends through the Catch.
                    objWriter.WriteElementString("Codice_Contrattuale_Cliente", CStr(GridView2.GetRowCellValue(iRow, "DenominazioneCliente")))
                    objWriter.WriteElementString("Data_Documento", Format(GridView2.GetRowCellValue(iRow, "DocumentoDataRegistrazione"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Data_Incasso", Format(GridView2.GetRowCellValue(iRow, "DataIncasso"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Importo", Format(GridView2.GetRowCellValue(iRow, "ImponibileAttivo652"), "0.00"))
                    objWriter.WriteEndElement()
                    aperti = 1
                Next
                objWriter.WriteEndElement()
                aperti = 0
            End If
        Catch ex As Exception
            CloseOpenElements(objWriter, aperti)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Select
    Private Function codt_dr_Gestione656() As String
        ' Query behind GridView2. Unlike the CO queries, it keeps only rows with Provenienza DR
        ' whose account is a CL client or under mother account 610. It joins RSCONTE on CODAGENTE,
        ' so rows without a matching agent drop out, and it looks up the client name in RSCONTEF
        ' by codSottobanca. The correlated Rscontefig subqueries have
        ' FormLauncher.ColorSchemeIndex prefixed to the table name, while the main FROM names
        ' RscontefiG bare. Campo1Alfa is always the first column.
        Return "SELECT Rc.Campo1Alfa," & IIf(DataAccess.IsLocalMode, " RC.codsede,", "") &
            " Rc.CodiceAgente as ContoFamiglia655, Rc.DenominazioneAgente as ContoDescrizione655, Rc.DATAINCASSO as DataIncasso" &
            ", sum(isnull(Rc.IMPIVAINDETRAIBILE,0)) as IvaIndetraibile651, sum(isnull(Rc.IMPOSTA,0)) as ImpostaContabile651, sum(isnull(Rc.NONSOGGETTOIVA,0)) as ImponibileAttivo652" &
            ", Rc.DenominazioneCliente, Rc.CodiceSottoBanca, Rc.DocumentoDataRegistrazione, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero, Rc.DocumentoDataScadenza" &
            " From (SELECT rscontefig.CODAGENTE as CodiceAgente, CONTOFIGLIO, RSCONTE.DENOMINAZIONEAGENTE as DenominazioneAgente, saldodare, saldoavere, IMPIVAINDETRAIBILE, IMPOSTA, CODSOTTOBANCA" &
            ", ISNULL(ROUND((CASE WHEN (SALDOAVERE)<> 0 AND isdate(codsottobanca)>0 AND ISNULL(DATAINCASSO,'')='' THEN SALDOAVERE+ISNULL((SELECT SUM(ISNULL(IMPOSTA,0)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)+ISNULL((SELECT SUM(ISNULL(IMPIVAINDETRAIBILE,0)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)" &
            " when ISNULL(DATAINCASSO,'')='' then (SELECT SUM(g.saldoavere-(G.IMPIVAINDETRAIBILE+G.IMPOSTA)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig G WHERE G.codsottobanca=rscontefig.CONTOFIGLIO AND G.datascadenza=rscontefig.DataRegistrazione)/2 else SALDOAVERE-(ISNULL(IMPOSTA,0)+ISNULL(IMPIVAINDETRAIBILE,0)) END),2),0) AS 'NONSOGGETTOIVA'" &
            ", CASE WHEN LEN((SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio))=0 then (SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio) else (SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio) end 'CONTOANAGGIUNTIVO'" &
            ", DATAINCASSO, DataRegistrazione, DocumentoDataRegistrazione, DocumentoTipoRegistro, DocumentoRegistroNumero" &
            ", (SELECT rscontef.denominazionecliente from RSCONTEF WHERE RSCONTEF.contofiglio=rscontefig.codSottobanca) as DenominazioneCliente" &
            ", rscontefig.codSottobanca as CodiceSottoBanca, rscontefig.DocumentoDataScadenza, rscontefig.Campo1Alfa, rscontefig.codsede" &
            " from RscontefiG INNER JOIN RSCONTE ON RSCONTE.CODAGENTE=rscontefig.CODAGENTE" &
            " WHERE RSCONTEFIG.DataRegistrazione BETWEEN " & AppHelper.FormatQuotedDate(DateEditZ.Text) &
            " and " & AppHelper.FormatQuotedDate(DateEditA.Text) &
            " AND RSCONTEFIG.CONTOFIGLIO in (SELECT contoFiglio FROM rsconti where comecliente_fornitore='CL' OR CONTOMADRE='610') and Rscontefig.Provenienza = 'DR'" &
            " GROUP BY NumeroProvvisorio, NumeroProvvisorio2, rscontefig.CODAGENTE, RSCONTE.DENOMINAZIONEAGENTE, CONTOFIGLIO, CODSOTTOBANCA, SALDOAVERE, saldodare, Causale, IMPIVAINDETRAIBILE, IMPOSTA, DATAINCASSO, IMPSALDO, DataRegistrazione, DocumentoDataRegistrazione, rscontefig.DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero, rscontefig.codSottobanca, rscontefig.Campo1Alfa, rscontefig.codsede) As Rc" &
            " Where 1=1" &
            " Group By Rc.Campo1Alfa, Rc.codsede, Rc.CodiceAgente, Rc.DenominazioneAgente, Rc.DATAINCASSO, Rc.DenominazioneCliente, Rc.CodiceSottoBanca, Rc.DocumentoDataRegistrazione, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero, Rc.DocumentoDataScadenza"
    End Function
    'Select
    Private Function codt_dr_Totale656() As String
        ' Query behind GridView3, with the same DR, CL/610 filters and agent join as
        ' codt_dr_Gestione656 but without Campo1Alfa. It adds IvaNonImponbile: IMPIVAINDETRAIBILE
        ' summed over rows of the same CONTOFIGLIO due on this row's CODSOTTOBANCA date. That
        ' column is in the outer grouping, so rows with different values stay separate.
        Return "SELECT" & IIf(DataAccess.IsLocalMode, " RC.codsede,", "") &
            " Rc.CodiceAgente as ContoFamiglia655, Rc.DenominazioneAgente as ContoDescrizione655, Rc.DATAINCASSO as DataIncasso" &
            ", sum(isnull(Rc.IMPIVAINDETRAIBILE,0)) as IvaIndetraibile651, sum(isnull(Rc.IMPOSTA,0)) as ImpostaContabile651, sum(isnull(Rc.NONSOGGETTOIVA,0)) as ImponibileAttivo652" &
            ", Rc.DenominazioneCliente, Rc.CodiceSottoBanca, Rc.DocumentoDataRegistrazione, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero, Rc.IvaNonImponbile, Rc.DocumentoDataScadenza" &
            " From (SELECT rscontefig.codsede, rscontefig.CODAGENTE as CodiceAgente, CONTOFIGLIO, RSCONTE.DENOMINAZIONEAGENTE as DenominazioneAgente, saldodare, saldoavere, IMPIVAINDETRAIBILE, IMPOSTA, CODSOTTOBANCA" &
            ", ISNULL(ROUND((CASE WHEN (SALDOAVERE)<> 0 AND isdate(codsottobanca)>0 AND ISNULL(DATAINCASSO,'')='' THEN SALDOAVERE+ISNULL((SELECT SUM(ISNULL(IMPOSTA,0)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)+ISNULL((SELECT SUM(ISNULL(IMPIVAINDETRAIBILE,0)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)" &
            " when ISNULL(DATAINCASSO,'')='' then (SELECT SUM(g.saldoavere-(G.IMPIVAINDETRAIBILE+G.IMPOSTA)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig G WHERE G.codsottobanca=rscontefig.CONTOFIGLIO AND G.datascadenza=rscontefig.DataRegistrazione)/2 else SALDOAVERE-(ISNULL(IMPOSTA,0)+ISNULL(IMPIVAINDETRAIBILE,0)) END),2),0) AS 'NONSOGGETTOIVA'" &
            ", CASE WHEN LEN((SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio))=0 then (SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio) else (SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio) end 'CONTOANAGGIUNTIVO'" &
            ", DATAINCASSO, DataRegistrazione, DocumentoDataRegistrazione, rscontefig.DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero" &
            ", (SELECT rscontef.denominazionecliente from RSCONTEF WHERE RSCONTEF.contofiglio=rscontefig.codSottobanca) as DenominazioneCliente" &
            ", rscontefig.codSottobanca as CodiceSottoBanca" &
            ", (SELECT sum(ISNULL(IMPIVAINDETRAIBILE,0)) FROM Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA) as IvaNonImponbile" &
            " from RscontefiG INNER JOIN RSCONTE ON RSCONTE.CODAGENTE=rscontefig.CODAGENTE" &
            " WHERE RSCONTEFIG.DataRegistrazione BETWEEN " & AppHelper.FormatQuotedDate(DateEditZ.Text) &
            " and " & AppHelper.FormatQuotedDate(DateEditA.Text) &
            " AND RSCONTEFIG.CONTOFIGLIO in (SELECT contoFiglio FROM rsconti where comecliente_fornitore='CL' OR CONTOMADRE='610') and rscontefig.Provenienza = 'DR'" &
            " GROUP BY rscontefig.codsede, NumeroProvvisorio, NumeroProvvisorio2, rscontefig.CODAGENTE, RSCONTE.DENOMINAZIONEAGENTE, CONTOFIGLIO, CODSOTTOBANCA, SALDOAVERE, saldodare, Causale, IMPIVAINDETRAIBILE, IMPOSTA, DATAINCASSO, IMPSALDO, DataRegistrazione, DocumentoDataRegistrazione, rscontefig.DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero, rscontefig.codSottobanca) As Rc" &
            " Where 1=1" &
            " Group By Rc.codsede, Rc.CodiceAgente, Rc.DenominazioneAgente, Rc.DATAINCASSO, Rc.DenominazioneCliente, Rc.CodiceSottoBanca, Rc.DocumentoDataRegistrazione, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero, Rc.IvaNonImponbile, Rc.DocumentoDataScadenza"
    End Function
#End Region

#Region "Grid"
    ''' <summary>
    ''' Runs the five queries in a fixed order and binds each result to its grid: coli656 to
    ''' GridExport, Totale to GridControl3, Gestione to GridControl2, coli656_sf to GridControlXml1
    ''' and esenti to GridControlXml2. Xmlwriter reads these grids, so the XML reflects the date
    ''' range as it was when this button was last pressed. A failure stops the remaining queries and
    ''' leaves their grids holding earlier data.
    ''' </summary>
    Private Sub LoadGridxml2(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            'Popolo la Grid Export  
            Dim dtGridxml As DataTable = DataAccess2.FillDataTable(codt_dr_coli656(), "ERR26")
            'Carica Griglia
            Me.GridExport.DataSource = dtGridxml
            Me.GridViewExport.OptionsView.ColumnAutoWidth = True
            GridHelper.AddFooterSummary(GridViewExport, "DocumentoDataRegistrazione", String.Empty, 2)
            GridHelper.AddFooterSummary(GridViewExport, "DataIncasso", String.Empty, 2)
            GridHelper.AddFooterSummary(GridViewExport, "DocumentoTipoRegistro", String.Empty, 2)

            dtGridxml = DataAccess2.FillDataTable(codt_dr_Totale656(), "ERR26")
            'Carica Griglia
            Me.GridControl3.DataSource = dtGridxml
            Me.GridView3.OptionsView.ColumnAutoWidth = True

            dtGridxml = DataAccess2.FillDataTable(codt_dr_Gestione656(), "ERR26")
            'Carica Griglia
            Me.GridControl2.DataSource = dtGridxml
            Me.GridView2.OptionsView.ColumnAutoWidth = True

            dtGridxml = DataAccess2.FillDataTable(codt_dr_coli656_sf(), "ERR26")
            'Carica Griglia
            Me.GridControlXml1.DataSource = dtGridxml
            Me.GridViewXml1.OptionsView.ColumnAutoWidth = True
            GridHelper.AddFooterSummary(GridViewXml1, "DocumentoDataRegistrazione", String.Empty, 2)
            GridHelper.AddFooterSummary(GridViewXml1, "DataIncasso", String.Empty, 2)
            GridHelper.AddFooterSummary(GridViewXml1, "DocumentoTipoRegistro", String.Empty, 2)

            dtGridxml = DataAccess2.FillDataTable(codt_dr_esenti656(), "ERR26")
            'Carica Griglia
            Me.GridControlXml2.DataSource = dtGridxml
            Me.GridViewXml2.OptionsView.ColumnAutoWidth = True

            ' Reached only when all five queries have been bound without an exception.
            GridHelper.ShowErrorAlert(TranslationModule.Translate("MSG660"), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Esenti"
    'Select
    Private Sub XmlwriterEsenti(ByVal objWriter As XmlTextWriter)
        ' Writes GridViewXml1 (the coli656_sf rows) as a RiepilogoCompensiEsentiDaIVA section
        ' whose rigagente rows carry the same fields as Xmlwriter_Coli plus an Esente flag.
        Dim aperti As Integer = 0
        Try
            If GridViewXml1.DataRowCount > 0 Then
                If GridViewXml1.GetRowCellValue(0, "DocumentoDataRegistrazione") Is DBNull.Value Then
                    Return
                End If
                objWriter.WriteStartElement("RiepilogoCompensiEsentiDaIVA")
                aperti = 1
                objWriter.WriteAttributeString("Tipo", "DocumentiAttivi")
                Dim iRow As Integer, esente As Integer
                For iRow = 0 To GridViewXml1.DataRowCount - 1
                    objWriter.WriteStartElement("rigagente")
                    aperti = 2
                    objWriter.WriteElementString("Codice_Agente", CStr(GridViewXml1.GetRowCellValue(iRow, "CODEAG")))
                    objWriter.WriteElementString("Data_Documento", Format(GridViewXml1.GetRowCellValue(iRow, "DocumentoDataRegistrazione"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Data_Incasso", Format(GridViewXml1.GetRowCellValue(iRow, "DataIncasso"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Numero_Protocollo", (GridViewXml1.GetRowCellValue(iRow, "DocumentoTipoRegistro")).ToString)
                    objWriter.WriteElementString("Numero_Documento", CStr(GridViewXml1.GetRowCellValue(iRow, "DocumentoRegistroNumero")))
                    objWriter.WriteElementString("Importo", Format(GridViewXml1.GetRowCellValue(iRow, "ImponibileAttivo652"), "0.00"))
                    ' Late-bound comparison: a summed IMPIVAINDETRAIBILE of 0 gives Esente 0, and
                    ' any other value, e.g. 4.40, gives 1.
                    If GridViewXml1.GetRowCellValue(iRow, "Esente") = 0 Then
                        esente = 0
                    Else
                        esente = 1
                    End If
                    objWriter.WriteElementString("Esente", CStr(esente))
                    objWriter.WriteEndElement()
                    aperti = 1
                Next
                objWriter.WriteEndElement()
                aperti = 0
            End If
        Catch ex As Exception
            CloseOpenElements(objWriter, aperti)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Select
    Private Function codt_dr_esenti656() As String
        ' Query behind GridViewXml2: rows with Provenienza DR under mother account 611 only,
        ' joined to RSCONTE by agent. The inner select has no GROUP BY, so every ledger row feeds
        ' the outer sums directly, grouped per sede, agent, collection date and document.
        ' NONSOGGETTOIVA follows the same three-way rule as the other queries.
        Return "SELECT" & IIf(DataAccess.IsLocalMode, " RC.codsede,", "") &
            " Rc.CodiceAgente as ContoFamiglia655, Rc.DenominazioneAgente as ContoDescrizione655, Rc.DATAINCASSO as DataIncasso" &
            ", sum(isnull(Rc.IMPIVAINDETRAIBILE,0)) as IvaIndetraibile651, sum(isnull(Rc.IMPOSTA,0)) as ImpostaContabile651, sum(isnull(Rc.NONSOGGETTOIVA,0)) as ImponibileAttivo652" &
            ", Rc.DocumentoDataRegistrazione, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero, Rc.DocumentoDataScadenza" &
            " From (SELECT rscontefig.codsede, rscontefig.CODAGENTE as CodiceAgente, RSCONTE.DENOMINAZIONEAGENTE as DenominazioneAgente, IMPIVAINDETRAIBILE, IMPOSTA" &
            ", ISNULL(ROUND((CASE WHEN (SALDOAVERE)<> 0 AND isdate(codsottobanca)>0 AND ISNULL(DATAINCASSO,'')='' THEN SALDOAVERE+ISNULL((SELECT SUM(ISNULL(IMPOSTA,0)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)+ISNULL((SELECT SUM(ISNULL(IMPIVAINDETRAIBILE,0)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig F WHERE F.CONTOFIGLIO=RscontefiG.CONTOFIGLIO AND F.DATASCADENZA=RscontefiG.CODSOTTOBANCA GROUP BY F.CONTOFIGLIO,F.DATASCADENZA),0)" &
            " when ISNULL(DATAINCASSO,'')='' then (SELECT SUM(g.saldoavere-(G.IMPIVAINDETRAIBILE+G.IMPOSTA)) FROM " & FormLauncher.ColorSchemeIndex &
            "Rscontefig G WHERE G.codsottobanca=rscontefig.CONTOFIGLIO AND G.datascadenza=rscontefig.DataRegistrazione)/2 else SALDOAVERE-(ISNULL(IMPOSTA,0)+ISNULL(IMPIVAINDETRAIBILE,0)) END),2),0) AS 'NONSOGGETTOIVA'" &
            ", CASE WHEN LEN((SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio))=0 then (SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio) else (SELECT F.CONTOFIGLIO FROM " & FormLauncher.ColorSchemeIndex &
            "rscontefig F WHERE F.NumeroProvvisorio=RscontefiG.NumeroProvvisorio) end 'CONTOANAGGIUNTIVO'" &
            ", DATAINCASSO, DocumentoDataRegistrazione, rscontefig.DocumentoDataScadenza, DocumentoTipoRegistro, DocumentoRegistroNumero" &
            " from RscontefiG INNER JOIN RSCONTE ON RSCONTE.CODAGENTE=rscontefig.CODAGENTE" &
            " WHERE RSCONTEFIG.DataRegistrazione BETWEEN " & AppHelper.FormatQuotedDate(DateEditZ.Text) &
            " and " & AppHelper.FormatQuotedDate(DateEditA.Text) &
            " AND RSCONTEFIG.CONTOFIGLIO in (SELECT contoFiglio FROM rsconti where CONTOMADRE='611') and rscontefig.Provenienza = 'DR') As Rc" &
            " Where 1=1" &
            " Group By Rc.codsede, Rc.CodiceAgente, Rc.DenominazioneAgente, Rc.DATAINCASSO, Rc.DocumentoDataRegistrazione, Rc.DocumentoTipoRegistro, Rc.DocumentoRegistroNumero, Rc.DocumentoDataScadenza"
    End Function
    'Select
    Private Sub XmlwriterRiepilogoCompensiEsentiDaIva(ByVal objWriter As XmlTextWriter)
        ' Writes GridViewXml2 under a second RiepilogoCompensiEsentiDaIVA element, with no Tipo
        ' attribute and no rigagente wrappers. Each row adds three loose elements straight under
        ' the section, so aperti never goes above 1.
        Dim aperti As Integer = 0
        Try
            If GridViewXml2.DataRowCount > 0 Then
                If GridViewXml2.GetRowCellValue(0, "DocumentoDataRegistrazione") Is DBNull.Value Then
                    Return
                End If
                objWriter.WriteStartElement("RiepilogoCompensiEsentiDaIVA")
                aperti = 1
                Dim iRow As Integer
                For iRow = 0 To GridViewXml2.DataRowCount - 1
                    ' Rows are delimited only by order: each Data_Documento starts a new group of
                    ' Data_Documento, Data_Incasso and Importo.
                    objWriter.WriteElementString("Data_Documento", Format(GridViewXml2.GetRowCellValue(iRow, "DocumentoDataRegistrazione"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Data_Incasso", Format(GridViewXml2.GetRowCellValue(iRow, "DataIncasso"), "dd/MM/yyyy"))
                    objWriter.WriteElementString("Importo", Format(GridViewXml2.GetRowCellValue(iRow, "ImponibileAttivo652"), "0.00"))
                Next
                objWriter.WriteEndElement()
                aperti = 0
            End If
        Catch ex As Exception
            CloseOpenElements(objWriter, aperti)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERR2"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

    'Button di Stampa Grid 
    Private Sub LabelControl5_Click(sender As Object, e As EventArgs) Handles LabelControl5.Click
        ' Each of these handlers opens the DevExpress print preview of one grid view, showing
        ' whatever that grid currently holds.
        GridViewExport.ShowPrintPreview()
    End Sub
    'Button di Stampa Grid 
    Private Sub LabelControl6_Click(sender As Object, e As EventArgs) Handles LabelControl6.Click
        Me.GridView3.ShowPrintPreview()
    End Sub
    'Button di Stampa Grid 
    Private Sub LabelControl7_Click(sender As Object, e As EventArgs) Handles LabelControl7.Click
        Me.GridView2.ShowPrintPreview()
    End Sub
    'Button di Stampa Grid 
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Me.GridViewXml1.ShowPrintPreview()
    End Sub
    'Button di Stampa Grid 
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.GridViewXml2.ShowPrintPreview()
    End Sub
    'Messaggio Nome File 
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        ' Shows the translated MSG21 text as information; any error is swallowed.
        Try
            Dim cMsg As String = TranslationModule.Translate("MSG21") & vbCrLf
            XtraMessageBox.Show(cMsg, TranslationModule.Translate("MSG22"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch

        End Try
    End Sub
End Class
