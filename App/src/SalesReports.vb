''' <summary>
''' Movimenta il database per inserire e modificare dati.
''' </summary>
Public NotInheritable Class SalesReports

    ''' <summary>
    ''' Builds an HTML summary of one row of the bilanci table, then either saves it to a file the
    ''' user picks or shows it through DataImporter.ShowHtmlReport. The guards run in a fixed order:
    ''' a demo-user check, then a zero id, then a missing table. Each guard shows a message and
    ''' returns with no output. Every other failure, including a result table with no rows (Rows(0)
    ''' then throws), ends in the single Catch, which shows a timed alert with the exception text.
    ''' </summary>
    Public Shared Sub ExportRecordDetails(idBilancio As Integer, modalita As Byte)
        Try

            ' The demo check runs before any database access, so a demo session never reads the
            ' row. And does not short-circuit, so both conditions are always evaluated.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "UTENTEDEMO" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Il database corrente è in uso MODELLO 2026 ONLINE!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Zero is treated as "no selection". Checking it here avoids running a lookup for id
            ' 0.
            If idBilancio = 0 Then
                GridHelper.ShowTimedAlert("Non è selezionato nessun bilancio su cui operare.", 10000)
                Exit Sub
            End If

            ' The query text is parked in the shared DataAccess.ControlTypeName before use. It
            ' stays there after this method returns, so anything that reads that property later
            ' sees this query until another method overwrites it.
            DataAccess.ControlTypeName = "SELECT * FROM bilanci WHERE id=" & idBilancio.ToString & ";"
            ' Nothing is the only "not found" result tested. A table with zero rows passes this
            ' test, fails at Rows(0) below and reaches the Catch instead.
            Dim rig As System.Data.DataTable = DataAccess2.FillDataTableWithFallback(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144743712))
            If rig Is Nothing Then
                GridHelper.ShowTimedAlert("Non esiste il bilancio con id  " & idBilancio.ToString, 10000)
                Exit Sub
            Else

                Dim dRow As System.Data.DataRow
                ' Only the first row is read; because the filter is on id, any further rows would
                ' be ignored.
                dRow = rig.Rows(0)

                ' Called before any column is read. The IIf below converts BILANCIOCONTROLLO to
                ' Boolean, and a DBNull reaching that conversion would throw InvalidCastException
                ' and end in the Catch.
                DataAccess.FillNullColumnsWithDefaults(dRow, False)
                ' Every later piece is added with AppendLine in the order written, so the output
                ' has one fragment per line in exactly this sequence.
                Dim sb As New System.Text.StringBuilder("<DOCTYPE html><body>")
                sb.AppendLine()
                sb.AppendLine(CallerVerifier.GetString2(-1141967777))
                sb.AppendLine("<div id=""cf"">Codice Fiscale:" & dRow("CODFISC"))
                ' IIf evaluates both string arguments before choosing one. Both are literals here,
                ' so the choice depends only on how BILANCIOCONTROLLO converts to Boolean.
                sb.AppendLine("<div id=""col"">" & IIf(dRow("BILANCIOCONTROLLO"), " con controllo", " bil. azienda"))
                ' Six column values from the row are joined with separator fragments; all labels,
                ' column keys and separators come from CallerVerifier.GetString2. The same column
                ' key is read first and fifth, so that value appears twice. The & operator turns
                ' each row value into text using the current culture.
                sb.AppendLine(CallerVerifier.GetString2(-1141967844) & dRow(CallerVerifier.GetString2(-1144118336)) & CallerVerifier.GetString2(-1144028248) & dRow(CallerVerifier.GetString2(-1144234784)) & CallerVerifier.GetString2(-1144028248) & dRow(CallerVerifier.GetString2(-1144118350)) & CallerVerifier.GetString2(-1144028248) & dRow(CallerVerifier.GetString2(-1143384002)) & CallerVerifier.GetString2(-1144028248) & dRow(CallerVerifier.GetString2(-1144118336)) & CallerVerifier.GetString2(-1144118488) & dRow(CallerVerifier.GetString2(-1144102885)))
                ' This line and the following eight each pair one label fragment with one column
                ' value. Several of them reuse the same label key (one key four times, another
                ' twice), so those labels repeat in the output.
                sb.AppendLine(CallerVerifier.GetString2(-1141967383) & dRow(CallerVerifier.GetString2(-1144333234)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967370) & dRow(CallerVerifier.GetString2(-1144181346)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967396) & dRow(CallerVerifier.GetString2(-1144181363)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967396) & dRow(CallerVerifier.GetString2(-1144333513)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967396) & dRow(CallerVerifier.GetString2(-1144333447)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967396) & dRow(CallerVerifier.GetString2(-1144117424)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967431) & dRow(CallerVerifier.GetString2(-1144328739)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967462) & dRow(CallerVerifier.GetString2(-1144181396)))
                sb.AppendLine(CallerVerifier.GetString2(-1141967462) & dRow(CallerVerifier.GetString2(-1144117435)))
                sb.AppendLine("</body>")
                sb.AppendLine("</html>")
                ' modalita 0 writes a file. Every other Byte value, 1 through 255, shows the
                ' report on screen instead.
                Select Case modalita
                    Case 0 'video
                        ' Suggested name: the CODFISC value with spaces turned into underscores,
                        ' passed through RemoveFormattingChars, joined to the startup folder and
                        ' followed by "*.html". It is only handed to the save dialog as its
                        ' starting value.
                        Dim xfn As String = AppHelper.CombinePathSegments(Application.StartupPath, AppHelper.RemoveFormattingChars(dRow("CODFISC").ToString.Replace(" "c, "_"c), CallerVerifier.GetString2(-1144076964))) & "*.html"

                        ' An empty result is the cancel case and skips writing entirely.
                        xfn = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1141967531), xfn)
                        If xfn.Length > 0 Then
                            ' 65001 is the UTF-8 code page, so any non-ASCII characters in the row
                            ' values are written as UTF-8.
                            AppHelper.WriteBytesWithCodePage(xfn, sb.ToString, 65001)
                            ' The confirmation includes the chosen path and goes through
                            ' ShowErrorAlert with 5000 as its duration argument.
                            GridHelper.ShowErrorAlert("File creato: " & xfn & CallerVerifier.GetString2(-1141967612), 5000)
                        End If
                    Case Else

                        ' The whole document text is passed in memory rather than as a file, with
                        ' True as the second argument.
                        DataImporter.ShowHtmlReport(sb.ToString, True)

                End Select


            End If

        Catch ex As Exception
            ' Any exception type ends here with a timed alert carrying its message; nothing is
            ' rethrown to the caller.
            GridHelper.ShowTimedAlert("Errore durante la stampa della freccia 370. Dettaglio: " & ex.Message.ToString, 10000)

        End Try

    End Sub
    ''' <summary>
    ''' Runs one query filtered by tipoSald and walks its rows. svs accumulates the product of two
    ''' columns and sns accumulates Imponibile. DataAccess.IsDirty decides whether the rows come
    ''' through an SqlDataReader from DataAccess or an OleDbDataReader from DataAccess2; the query
    ''' text is the same for both. With perivato the result is the relative difference (sns - svs) /
    ''' svs, otherwise the plain difference. Any exception, division by zero included, returns 0.
    ''' </summary>
    Public Shared Function CalculateVariance(tipoSald As Integer, perivato As Boolean) As Decimal

        ' Both readers start as Nothing so the Finally block can tell which one was opened and
        ' close only that one, even when opening itself failed.
        Dim rDr As SqlClient.SqlDataReader = Nothing
        Dim rDrC As OleDb.OleDbDataReader = Nothing
        Dim svs As Decimal
        Dim sns As Decimal
        Try
            sns = 0
            svs = 0

            ' tipoSald is an Integer turned into text with CStr, so it is spliced in without
            ' quotes.
            Dim sVsql As String = CallerVerifier.GetString2(-1141967143) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143164364), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1141967281) & CStr(tipoSald) & ";"
            ' True reads through DataAccess with its connection string, False through DataAccess2
            ' with its own. Both loops do the same arithmetic on the same column keys.
            If DataAccess.IsDirty Then

                rDr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sVsql, True)
                ' With no rows both sums stay 0. With perivato that then divides 0 by 0, which
                ' throws, and the Catch returns 0.
                If rDr.HasRows Then
                    Do While rDr.Read
                        ' Item returns Object, so the multiplication and += are late-bound. A
                        ' DBNull in any of the three columns throws, and the Catch returns 0
                        ' rather than a partial sum.
                        svs += rDr.Item(CallerVerifier.GetString2(-1144295311)) * rDr.Item(CallerVerifier.GetString2(-1144126548))
                        sns += rDr.Item("Imponibile")
                    Loop
                End If
            Else

                rDrC = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sVsql, True)
                If rDrC.HasRows Then
                    Do While rDrC.Read
                        svs += rDrC.Item(CallerVerifier.GetString2(-1144295311)) * rDrC.Item(CallerVerifier.GetString2(-1144126548))
                        sns += rDrC.Item("Imponibile")
                    Loop
                End If
            End If

            If perivato Then
                ' Worked example: sns 122 and svs 100 give 0.22 with perivato and 22 without. An
                ' svs of 0 makes Decimal division throw DivideByZeroException, which is caught
                ' below.
                CalculateVariance = (sns - svs) / svs
            Else
                CalculateVariance = (sns - svs)
            End If

        Catch
            ' A 0 produced here cannot be told apart from a genuine zero difference.
            CalculateVariance = 0
        Finally
            ' Closing in Finally releases whichever reader was opened, on the success path and the
            ' failure path alike.
            If rDr IsNot Nothing Then rDr.Close()
            If rDrC IsNot Nothing Then rDrC.Close()
        End Try
    End Function

    ''' <summary>
    ''' Performs the same accumulation as CalculateVariance but returns four values by reference.
    ''' totSaldo is the summed column product, totScorporo the summed Imponibile, ivaScorporo their
    ''' difference, and ivaSaldo that difference divided by the absolute value of totSaldo. When con
    ''' is True the query also filters by usato and the datada to dataa range, with its opening
    ''' fragment chosen by IsDirty; otherwise the qualified-path query keyed by tipoSald is used.
    ''' The Catch is empty, so on an error no message appears and the outputs keep whatever had
    ''' accumulated.
    ''' </summary>
    Public Shared Sub ComputeTotals(tipoSald As Integer, ByRef totScorporo As Decimal, ByRef totSaldo As Decimal, ByRef ivaScorporo As Decimal, ByRef ivaSaldo As Decimal, con As Boolean, datada As String, dataa As String, usato As String)

        Dim rDr As SqlClient.SqlDataReader = Nothing
        Dim rDrC As OleDb.OleDbDataReader = Nothing
        Try

            ' Outputs are reset first so earlier caller values never leak in. A query with no rows
            ' therefore leaves all four at 0.
            totSaldo = 0
            totScorporo = 0
            ivaSaldo = 0
            ivaScorporo = 0
            Dim sVsql As String
            If con Then
                If DataAccess.IsDirty Then
                    ' usato, datada and dataa are inserted exactly as given, so callers pass them
                    ' already in the form the database expects. tipoSald ends the statement.
                    sVsql = CallerVerifier.GetString2(-1141967056) & usato & CallerVerifier.GetString2(-1144790196) & datada & CallerVerifier.GetString2(-1144790235) & dataa & CallerVerifier.GetString2(-1141966401) & CStr(tipoSald) & ";"
                Else
                    sVsql = CallerVerifier.GetString2(-1141966213) & usato & CallerVerifier.GetString2(-1144790196) & datada & CallerVerifier.GetString2(-1144790235) & dataa & CallerVerifier.GetString2(-1141966401) & CStr(tipoSald) & ";"
                End If

            Else
                ' The same opening and qualified path as CalculateVariance, but with a different
                ' fragment before tipoSald.
                sVsql = CallerVerifier.GetString2(-1141967143) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143164364), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1141965593) & CStr(tipoSald) & ";"
            End If
            If DataAccess.IsDirty Then

                rDr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sVsql, True)
                If rDr.HasRows Then
                    Do While rDr.Read
                        totSaldo += rDr.Item(CallerVerifier.GetString2(-1144295311)) * rDr.Item(CallerVerifier.GetString2(-1144126548))
                        totScorporo += rDr.Item("Imponibile")
                    Loop
                End If
            Else

                ' The OleDb path mirrors the SqlClient one above; only the reader type and the
                ' helper that opens it change.
                rDrC = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sVsql, True)
                If rDrC.HasRows Then
                    Do While rDrC.Read
                        totSaldo += rDrC.Item(CallerVerifier.GetString2(-1144295311)) * rDrC.Item(CallerVerifier.GetString2(-1144126548))
                        totScorporo += rDrC.Item("Imponibile")
                    Loop
                End If
            End If

            ' Computed only after the loop finishes. An exception during reading skips both
            ' derived values, leaving them at 0 while the two totals hold partial sums.
            ivaScorporo = (totScorporo - totSaldo)
            If totSaldo <> 0 Then
                ' Dividing by the absolute value keeps the sign of the difference. Example:
                ' totScorporo 80 and totSaldo -100 give ivaScorporo 180 and ivaSaldo 1.8; 122 and
                ' 100 give 22 and 0.22. The guard leaves ivaSaldo at 0 when totSaldo is 0 instead
                ' of throwing.
                ivaSaldo = (totScorporo - totSaldo) / Math.Abs(totSaldo)
            End If

        Catch
        Finally
            If rDr IsNot Nothing Then rDr.Close()
            If rDrC IsNot Nothing Then rDrC.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Counts vendite rows with STRONCIARE=0 whose IDBILANCIOREV equals idBil. When
    ''' FormLauncher.PendingAmount is non-zero, it adds the count of STRONCIARE=0 rows whose DATA
    ''' falls in month PendingAmount of the year given by idBil. The two first-query texts differ
    ''' only in the bracketed table name used when IsDirty is False. Any error returns 0.
    ''' </summary>
    Public Shared Function GetBalanceRounded(idBil As Integer) As Decimal
        Try
            Dim tot As Decimal
            tot = 0
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = "select COUNT(NUMEROREGISTRO) from vendite WHERE  STRONCIARE=0 AND IDBILANCIOREV=" & idBil.ToString & ";"
            Else
                DataAccess.ControlTypeName = "select COUNT(NUMEROREGISTRO) from [vendite] WHERE  STRONCIARE=0 AND IDBILANCIOREV=" & idBil.ToString & ";"
            End If

            tot = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

            ' The second query uses idBil as a year number and PendingAmount as a month number;
            ' for example, PendingAmount 3 counts rows in the third month of year idBil. This
            ' query always uses the bracketed table name, whatever IsDirty holds.
            If FormLauncher.PendingAmount <> 0 Then
                'altro promiscuo
                DataAccess.ControlTypeName = "select COUNT(NUMEROREGISTRO) from [vendite] WHERE  STRONCIARE=0 AND month(DATA)=" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & " and Year(DATA)=" & idBil.ToString & ";"
                tot += DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
            End If

            ' Counts are whole numbers, so rounding to two places away from zero leaves them
            ' unchanged. The rounding matters only if ExecuteScalarDecimal returns a fraction.
            GetBalanceRounded = Math.Round(tot, 2, MidpointRounding.AwayFromZero)
        Catch
            GetBalanceRounded = 0
        End Try
    End Function

    ''' <summary>
    ''' Runs one scalar query built from two qualified paths and idBil, then rounds to two places
    ''' with MidpointRounding.AwayFromZero. So 2.345 becomes 2.35 and -2.345 becomes -2.35, whereas
    ''' the default rounding used by the methods below would give 2.34. Errors return 0.
    ''' </summary>
    Public Shared Function GetAmountRounded(idBil As Integer) As Decimal
        Try
            Dim tot As Decimal
            tot = 0
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1141980772), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144120496) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1141980816), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1141980885) & idBil.ToString & ";"

            tot = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

            GetAmountRounded = Math.Round(tot, 2, MidpointRounding.AwayFromZero)
        Catch
            GetAmountRounded = 0
        End Try

    End Function

    ''' <summary>
    ''' Shows the DevExpress wait form, reads a string list from the aziende query ordered by
    ''' CODFISC, and hands it to SendLinesWithProgress. Msg is forwarded as that method's destin
    ''' argument, so an empty Msg sends to DataAccess2.ExtraConnectionString. The Boolean result is
    ''' discarded, and the wait form is closed in Finally on every path.
    ''' </summary>
    Public Shared Sub ProcessPendingWithProgress(AreaStato As DevExpress.XtraEditors.ProgressBarControl, Msg As String, modalita As Boolean)
        Try

            ' Shown before the query so the wait form covers both the read and the send.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = "select * FROM aziende ORDER BY CODFISC;"
            Dim lista As New List(Of String)
            ' The empty list created above is replaced by this result. Each entry must later
            ' convert with CInt, or SendLinesWithProgress stops and returns False.
            lista = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
            SendLinesWithProgress(lista, modalita, AreaStato, Msg)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore durante l'invio dei dati delle aziende. Dettaglio: " & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try


    End Sub
    ''' <summary>
    ''' Loads a table and builds one statement for each row whose flag column is True, then runs all
    ''' statements as one batch. Each statement combines fragments chosen by IsDirty with an escaped
    ''' spelled-out value from one column and the row's key. With IsDirty the batch goes to
    ''' DataAccess.ExecuteBatchWithProgress, otherwise to DataAccess2.RunScriptsWithProgress with
    ''' dstMail. True is returned only when the batch helper reports success; if it returns False
    ''' the Try ends and the function returns its default False with no message.
    ''' </summary>
    Public Shared Function SendFlaggedWithProgress(debug As Boolean, AreaStato As DevExpress.XtraEditors.ProgressBarControl, destin As String) As Boolean
        Try


            Dim dstMail As String
            ' dstMail is used only on the non-IsDirty path. An empty destin falls back to
            ' DataAccess2.ExtraConnectionString.
            If destin.Length = 0 Then
                dstMail = DataAccess2.ExtraConnectionString
            Else
                dstMail = destin

            End If



            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143883895) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144226110), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1141980441)
            Dim rig As System.Data.DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "Aziende")
            If rig Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("La query non ha prodotto risultati."), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' Making this column the primary key requires its values to be unique and non-null. A
            ' duplicate makes the assignment throw, and the Catch returns False.
            rig.PrimaryKey = New DataColumn() {rig.Columns(CallerVerifier.GetString2(-1144101327))}
            ' The bar is optional. Its Maximum equals the row count, and every row, flagged or
            ' not, advances it one step, so it reaches 100 percent when the scan ends.
            If AreaStato IsNot Nothing Then
                AreaStato.Properties.Step = 1
                AreaStato.Properties.PercentView = True
                AreaStato.Properties.Maximum = rig.Rows.Count
                AreaStato.Properties.Minimum = 0
                AreaStato.EditValue = 0
            End If
            Dim indir As New List(Of String)
            For Each dRow As System.Data.DataRow In rig.Rows
                ' Comparing with True converts the column value. A DBNull there throws and ends
                ' the whole method through the Catch.
                If dRow(CallerVerifier.GetString2(-1144226110)) = True Then
                    ' IIf evaluates both GetString2 arguments each time and keeps one according to
                    ' IsDirty. The second column's value passes through
                    ' NumberToWords.SpellOutDigits and then AppHelper.EscapeQuotes before it is
                    ' placed between fragments. The key column and ";" end the statement.
                    indir.Add(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1141980500) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(dRow(CallerVerifier.GetString2(-1144102463)))) & CallerVerifier.GetString2(-1144099705) & dRow(CallerVerifier.GetString2(-1144101327)) & ";")
                End If
                If AreaStato IsNot Nothing Then
                    AreaStato.PerformStep()
                    AreaStato.Update()
                End If
                ' DoEvents lets the window repaint during the scan. It also lets other UI events
                ' run between rows, including code that may overwrite shared DataAccess state.
                Application.DoEvents()
            Next

            If DataAccess.IsDirty Then
                ' 40 and 0 are passed as given. An empty indir list, with no flagged rows, is
                ' still submitted.
                If DataAccess.ExecuteBatchWithProgress(Nothing, indir, 40, AreaStato, 0) Then
                    If debug Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Operazioni completate con successo!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Return True
                End If
            Else
                ' The same batch is routed through DataAccess2, with dstMail as its target and 300
                ' as its numeric argument.
                If DataAccess2.RunScriptsWithProgress(Nothing, indir, dstMail, String.Empty, AreaStato, 300, False) Then
                    If debug Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Operazioni completate con successo!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Return True
                End If
            End If
        Catch ex As Exception
            ' debug controls only whether messages appear; any exception returns False either way.
            If debug Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Esecuzione NON completata. Dettaglio errore: " & ex.Message.ToString(), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' For each id string in Listist, this computes GetRoundedTotal over the default range and
    ''' builds one statement holding that total and the id. All statements then run as one batch
    ''' through the provider chosen by IsDirty. modalita controls only the message boxes. An entry
    ''' that CInt cannot convert throws before any statement runs, and the method returns False.
    ''' </summary>
    Public Shared Function SendLinesWithProgress(Listist As List(Of String), modalita As Boolean, AreaStato As DevExpress.XtraEditors.ProgressBarControl, destin As String) As Boolean
        Try


            Dim dstMail As String
            If destin.Length = 0 Then
                dstMail = DataAccess2.ExtraConnectionString
            Else
                dstMail = destin

            End If



            ' Maximum is the list length, and each entry advances the bar one step.
            If AreaStato IsNot Nothing Then
                AreaStato.Properties.Step = 1
                AreaStato.Properties.PercentView = True
                AreaStato.Properties.Maximum = Listist.Count
                AreaStato.Properties.Minimum = 0
                AreaStato.EditValue = 0
            End If
            Dim indir As New List(Of String)
            For idd As Integer = 0 To Listist.Count - 1

                ' GetRoundedTotal returns 0 on its own failure, so an id whose total cannot be
                ' computed produces a statement carrying 0. CStr follows the current culture and
                ' may use a comma separator (1234.5 becomes "1234,5"), so the text goes through
                ' AppHelper.NormalizeDecimalPoint before splicing.
                indir.Add(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143955733) & AppHelper.NormalizeDecimalPoint(CStr(GetRoundedTotal(CInt(Listist(idd)), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1144132016) & Listist(idd) & ";")

                If AreaStato IsNot Nothing Then
                    AreaStato.PerformStep()
                    AreaStato.Update()
                End If
                Application.DoEvents()
            Next

            ' A False from the batch helper falls through both Ifs, and the function returns its
            ' default False silently.
            If DataAccess.IsDirty Then
                If DataAccess.ExecuteBatchWithProgress(Nothing, indir, 40, AreaStato, 0) Then
                    If modalita Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Operazioni completate con successo!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Return True
                End If
            Else
                If DataAccess2.RunScriptsWithProgress(Nothing, indir, dstMail, String.Empty, AreaStato, 300, False) Then
                    If modalita Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Operazioni completate con successo!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Return True
                End If
            End If
        Catch ex As Exception
            If modalita Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Esecuzione NON completata. Dettaglio errore: " & ex.Message.ToString(), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Writes GetRoundedTotal for idfatt into FATTUREACQUISTO.TOTFATTURA of the row whose ID
    ''' matches. GetRoundedTotal returns 0 on failure, so a failed lookup stores 0 rather than
    ''' keeping the previous value. Errors from the update itself show a timed alert.
    ''' </summary>
    Public Shared Sub SendAmountNotice(idfatt As Integer)
        Try
            Dim tot As Decimal = GetRoundedTotal(idfatt, String.Empty, String.Empty)


            Dim sVsql As String = "UPDATE FATTUREACQUISTO SET TOTFATTURA=" & AppHelper.NormalizeDecimalPoint(CStr(tot)) & " WHERE ID=" & idfatt.ToString
            ' The update runs through DataAccess2 on its ConnectionString, with 0 and 30 passed as
            ' given.
            DataAccess2.ExecuteNonQueryWithProgress(sVsql, DataAccess2.ConnectionString, 0, 30)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore durante l'aggiornamento del totale fattura. Dettaglio: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a query from five groups of fragments. Four groups carry idBil and the dataDa to
    ''' dataA range; the last places an AppHelper.WrapWithMarkers segment between the bounds. The
    ''' resulting scalar is returned converted to Date. The conversion from Object is late-bound, so
    ''' a DBNull or non-date result throws, and the empty Catch leaves the function at
    ''' Date.MinValue. GetEarliestEventDate and GetEarliestCycleDate test for that value.
    ''' </summary>
    Public Shared Function GetPeriodStartDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            ' dataA gets its default only when dataDa is also empty, so a caller who supplies
            ' dataDa alone keeps an empty upper bound. Each default puts DataAccess.LogFolderName
            ' on both sides of a fixed time text: 00:00:00 for the start, 23:59:59 for the end.
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If
            ' Every bound and id is spliced into the text as is, and the range appears once per
            ' group, so the same range applies to all five parts.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141980554) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141979998) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141979835) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141979610) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141979390) & idBil.ToString & CallerVerifier.GetString2(-1141979025) & dataDa & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141979042)) & CallerVerifier.GetString2(-1141979099) & dataA & CallerVerifier.GetString2(-1141979085)

            ' ExecuteScalarObject returns Object; assigning it to the Date result is where a
            ' DBNull fails.
            GetPeriodStartDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
        Catch

        End Try
    End Function
    ''' <summary>
    ''' Uses the same five-group shape, defaulting and failure handling as GetPeriodStartDate, but
    ''' with different connecting and closing fragments after the first group.
    ''' </summary>
    Public Shared Function GetPeriodEndDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try

            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141980554) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141979133) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141978431) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141978207) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141977972) & idBil.ToString & CallerVerifier.GetString2(-1141979025) & dataDa & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141979042)) & CallerVerifier.GetString2(-1141979099) & dataA & CallerVerifier.GetString2(-1141979085)

            GetPeriodEndDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
        Catch
            'niente da fare
        End Try
    End Function
    ''' <summary>
    ''' Shares its first four groups with GetPeriodStartDate but closes after the fourth with its
    ''' own fragment and has no WrapWithMarkers group. A failure or DBNull still yields
    ''' Date.MinValue.
    ''' </summary>
    Public Shared Function GetPeriodOpenDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try

            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141980554) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141979998) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141979835) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141979610) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141977624)

            GetPeriodOpenDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

        Catch

        End Try
    End Function
    ''' <summary>
    ''' Calls the four event-date queries with one shared range and returns the earliest result that
    ''' holds a value. A helper returning Date.MinValue, meaning no row or a failure, is skipped.
    ''' When all four return MinValue, the far-future ceiling set in tmax is returned instead, so
    ''' callers see that literal rather than MinValue for "nothing found".
    ''' </summary>
    Public Shared Function GetEarliestEventDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            ' Declared as Object, so every comparison below is a late-bound Date comparison.
            Dim tmax, tres, tre, ts, tselle As Object
            ' The bounds are filled here and passed on, so all four helpers receive identical
            ' non-empty values and skip their own defaulting.
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            tres = GetFirstEventDate(idBil, dataDa, dataA)
            tre = GetLastEventDate(idBil, dataDa, dataA)
            ts = GetOpeningDate(idBil, dataDa, dataA)
            tselle = GetClosingDate(idBil, dataDa, dataA)
            ' The starting ceiling; any real date earlier than it replaces it.
            tmax = #12/25/2999#
            ' Example: if only tre and tselle hold dates and tre is earlier, tre replaces the
            ' ceiling and tselle then fails the strict > test, so tre is returned. Ties keep the
            ' value checked first.
            If tres <> Date.MinValue Then
                If tmax > tres Then
                    tmax = tres
                End If
            End If
            If tre <> Date.MinValue Then
                If tmax > tre Then
                    tmax = tre
                End If
            End If
            If ts <> Date.MinValue Then
                If tmax > ts Then
                    tmax = ts
                End If
            End If
            If tselle <> Date.MinValue Then
                If tmax > tselle Then
                    tmax = tselle
                End If
            End If
            ' A late-bound conversion back to Date; tmax always holds either the ceiling or one of
            ' the four results.
            GetEarliestEventDate = tmax
        Catch

        End Try

    End Function
    ''' <summary>
    ''' Runs a one-group query over idBil and the range and returns its scalar as Date. A DBNull or
    ''' an error gives Date.MinValue. It shares its opening fragment with GetCycleStartDate; only
    ''' the closing fragment differs.
    ''' </summary>
    Public Shared Function GetFirstEventDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141977718) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141977537)

            GetFirstEventDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
        Catch

        End Try
    End Function

    ''' <summary>
    ''' Uses the alternate pair of range fragments that the longer queries use in their second
    ''' group. It shares its opening with GetCycleMidDate and differs only in the closing fragment.
    ''' </summary>
    Public Shared Function GetLastEventDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try


            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141977105) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141976837)

            GetLastEventDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

        Catch

        End Try
    End Function

    ''' <summary>
    ''' Shares its opening fragment with GetCycleReviewDate and differs only in the closing
    ''' fragment. Failures give Date.MinValue.
    ''' </summary>
    Public Shared Function GetOpeningDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141976920) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141976616)

            GetOpeningDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

        Catch

        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query with its own opening and closing fragments. A DBNull or an error
    ''' gives Date.MinValue, which GetEarliestEventDate skips.
    ''' </summary>
    Public Shared Function GetClosingDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141976735) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141976432)

            GetClosingDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

        Catch

        End Try
    End Function
    ''' <summary>
    ''' Shares its first four groups with GetPeriodEndDate and closes with its own fragment after
    ''' the fourth, with no WrapWithMarkers group.
    ''' </summary>
    Public Shared Function GetCycleEndDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141980554) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141979133) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141978431) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141978207) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141976518)

            GetCycleEndDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
        Catch

        End Try
    End Function
    ''' <summary>
    ''' Applies the same minimum-under-a-ceiling logic as GetEarliestEventDate to the four cycle
    ''' queries. Date.MinValue results are skipped, and the ceiling is returned when none of the
    ''' four holds a value.
    ''' </summary>
    Public Shared Function GetEarliestCycleDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            Dim tmax, tres, tre, ts, tselle As Object
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            tres = GetCycleStartDate(idBil, dataDa, dataA)
            tre = GetCycleMidDate(idBil, dataDa, dataA)
            ts = GetCycleReviewDate(idBil, dataDa, dataA)
            tselle = GetCycleAuditDate(idBil, dataDa, dataA)
            ' With all four helpers at MinValue, this ceiling is the returned value.
            tmax = #12/25/2999#
            If tres <> Date.MinValue Then
                If tmax > tres Then
                    tmax = tres
                End If
            End If
            If tre <> Date.MinValue Then
                If tmax > tre Then
                    tmax = tre
                End If
            End If
            If ts <> Date.MinValue Then
                If tmax > ts Then
                    tmax = ts
                End If
            End If
            If tselle <> Date.MinValue Then
                If tmax > tselle Then
                    tmax = tselle
                End If
            End If
            GetEarliestCycleDate = tmax
        Catch

        End Try

    End Function
    ''' <summary>
    ''' Shares its opening fragment with GetFirstEventDate but ends with a different closing
    ''' fragment. A DBNull or an error gives Date.MinValue.
    ''' </summary>
    Public Shared Function GetCycleStartDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141977718) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141976101)

            GetCycleStartDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
        Catch

        End Try
    End Function

    ''' <summary>
    ''' Uses the alternate range pair, like GetLastEventDate, with its own closing fragment.
    ''' </summary>
    Public Shared Function GetCycleMidDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try


            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141977105) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141976183)

            GetCycleMidDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

        Catch

        End Try
    End Function

    ''' <summary>
    ''' Shares its opening with GetOpeningDate; only the closing fragment differs.
    ''' </summary>
    Public Shared Function GetCycleReviewDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141976920) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141976195)

            GetCycleReviewDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

        Catch

        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query with its own opening and closing fragments. Failure gives
    ''' Date.MinValue.
    ''' </summary>
    Public Shared Function GetCycleAuditDate(idBil As Integer, dataDa As String, dataA As String) As Date
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141976315) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141976011)

            GetCycleAuditDate = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

        Catch

        End Try
    End Function

    ''' <summary>
    ''' Reads max(data) from appoggiorevisione, filtering both anno and BILANCO by idBilancioRev
    ''' plus a closing fragment, and returns the result capped at the far-future ceiling. A DBNull
    ''' result, meaning no matching rows, returns Nothing, which for DateTime is DateTime.MinValue.
    ''' An exception is swallowed and also leaves MinValue.
    ''' </summary>
    Public Shared Function GetLatestDate(idBilancioRev As Integer) As DateTime
        Try


            Dim tp1 As Object

            ' tp1 is the ceiling; the stored value replaces it only when it is earlier.
            tp1 = #12/25/2999#
            DataAccess.ControlTypeName = "SELECT max(data) FROM appoggiorevisione where anno=" & idBilancioRev.ToString & " and BILANCO=" & idBilancioRev.ToString & CallerVerifier.GetString2(-1141975320)


            Dim tp2 As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            ' Tested with IsNot against DBNull.Value because an empty max() comes back as DBNull
            ' rather than Nothing.
            If tp2 IsNot DBNull.Value Then
                ' Late-bound comparison of two Objects; a stored date later than the ceiling is
                ' returned as the ceiling.
                If tp2 < tp1 Then tp1 = tp2

                GetLatestDate = tp1

            Else
                ' Nothing converts to DateTime.MinValue.
                GetLatestDate = Nothing
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Runs the same query as GetLatestDate but reads the value as text and keeps its first ten
    ''' characters. An empty string is returned as it is. A non-empty string shorter than ten
    ''' characters makes Substring throw, and the Catch returns an empty string. Which characters
    ''' end up in the result depends on how ExecuteScalarString formats the value.
    ''' </summary>
    Public Shared Function GetDateText(idBilancioRev As Integer) As String
        Try
            Dim tp1 As String
            tp1 = String.Empty
            DataAccess.ControlTypeName = "SELECT max(data) FROM appoggiorevisione where anno=" & idBilancioRev.ToString & " and BILANCO=" & idBilancioRev.ToString & CallerVerifier.GetString2(-1141975320)


            ' Whatever ExecuteScalarString returns for a null maximum decides whether the Length
            ' test below is reached or the Catch fires.
            tp1 = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            If tp1.Length > 0 Then
                ' Example: a fourteen-character result keeps its first ten characters; a
                ' five-character one throws here.
                tp1 = tp1.Substring(0, 10)
            End If
            GetDateText = tp1
        Catch
            GetDateText = String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Builds and runs a statement only when DataAccess.IsDirty is True; otherwise it returns
    ''' having done nothing. The statement is a fixed chain of fragments, identical to the one
    ''' SendTextMessage builds except for its final fragment. Errors show a timed alert.
    ''' </summary>
    Public Shared Sub SubmitDailyJob()
        Try
            If DataAccess.IsDirty Then
                ' Inside this If, IsDirty is already True, so the IIf always keeps its first
                ' fragment.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1141975304) & CallerVerifier.GetString2(-1141975355) & CallerVerifier.GetString2(-1141975442) & CallerVerifier.GetString2(-1141975233) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141975266) & CallerVerifier.GetString2(-1141974713) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141974746) & CallerVerifier.GetString2(-1141974713) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141974095) & CallerVerifier.GetString2(-1141974713) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141974013) & CallerVerifier.GetString2(-1141973681)

                ' Runs on the shared DataAccess.Connection object, with 30, True and False passed
                ' as given.
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, False)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143863573) & ex.Message.ToString, 10000)

        End Try
    End Sub
    ''' <summary>
    ''' Builds the same fragment chain as SubmitDailyJob, with a different final fragment followed
    ''' by db, and runs it only when IsDirty is True. A db that is empty or only whitespace exits
    ''' before anything is built. acc selects the runner and is also forwarded, with msg, to
    ''' ExecuteNonQueryReport.
    ''' </summary>
    Public Shared Sub SendTextMessage(db As String, acc As Boolean, msg As Boolean)
        ' Declared up front so the Catch clause reuses this variable instead of declaring its own.
        Dim ex As Exception
        Try
            ' Trim makes whitespace count as blank. A Nothing db throws NullReferenceException
            ' here, which the Catch reports.
            If db.Trim.Length = 0 Then
                Exit Sub
            End If
            If DataAccess.IsDirty Then
                ' db is appended straight after the final fragment; the trailing String.Empty adds
                ' nothing.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1141975304) & CallerVerifier.GetString2(-1141975355) & CallerVerifier.GetString2(-1141975442) & CallerVerifier.GetString2(-1141975233) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141975266) & CallerVerifier.GetString2(-1141974713) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141974746) & CallerVerifier.GetString2(-1141974713) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141974095) & CallerVerifier.GetString2(-1141974713) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1141974013) & CallerVerifier.GetString2(-1141973722) & db & String.Empty

                ' True runs the statement on DataAccess.Connection through ExecuteNonQueryReport.
                ' False runs it through ExecuteNonQueryTransactionAt on
                ' DataAccess.ConnectionString.
                If acc Then

                    DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, acc, msg)

                Else
                    DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
                End If
            End If
        Catch ex

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141973737) & ex.Message.ToString, 10000)

        End Try
    End Sub
    ''' <summary>
    ''' Builds a five-group query over idBil and the range and rounds the scalar to
    ''' FormLauncher.ColorSchemeIndex decimal places. Math.Round(Decimal, Integer) rounds midpoints
    ''' to even, so with two places 2.345 gives 2.34 and 2.355 gives 2.36. A place count outside 0
    ''' to 28 makes Math.Round throw, which returns 0 like any other failure. SendLinesWithProgress
    ''' and SendAmountNotice write this value.
    ''' </summary>
    Public Shared Function GetRoundedTotal(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String
            ' IsDirty changes only the opening and connecting fragments. The range separators and
            ' the WrapWithMarkers segment are the same in both texts.
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141973277) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141973208) & idBil.ToString & CallerVerifier.GetString2(-1141988999) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141989026) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141988475) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141987902) & idBil.ToString & CallerVerifier.GetString2(-1141988071) & dataDa & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141979042)) & CallerVerifier.GetString2(-1141979099) & dataA & CallerVerifier.GetString2(-1141987587)
            Else
                sVsql = CallerVerifier.GetString2(-1141987636) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141987569) & idBil.ToString & CallerVerifier.GetString2(-1141988999) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141987023) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141986473) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141985930) & idBil.ToString & CallerVerifier.GetString2(-1141988071) & dataDa & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141979042)) & CallerVerifier.GetString2(-1141979099) & dataA & CallerVerifier.GetString2(-1141987587)
            End If

            ' The rounding happens on the client after ExecuteScalarDecimal returns.
            GetRoundedTotal = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Also a five-group query over idBil and the range, but returned without rounding. Errors
    ''' return 0.
    ''' </summary>
    Public Shared Function GetTotalValue(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String
            ' Both branches build identical text, so IsDirty does not change this query.
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141985649) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141985485) & idBil.ToString & CallerVerifier.GetString2(-1141988999) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141984911) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141984298) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141984246) & idBil.ToString & CallerVerifier.GetString2(-1141988071) & dataDa & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141979042)) & CallerVerifier.GetString2(-1141979099) & dataA & CallerVerifier.GetString2(-1141987587)
            Else
                sVsql = CallerVerifier.GetString2(-1141985649) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141985485) & idBil.ToString & CallerVerifier.GetString2(-1141988999) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141984911) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141984298) & idBil.ToString & CallerVerifier.GetString2(-1141973135) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141984246) & idBil.ToString & CallerVerifier.GetString2(-1141988071) & dataDa & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141979042)) & CallerVerifier.GetString2(-1141979099) & dataA & CallerVerifier.GetString2(-1141987587)
            End If

            GetTotalValue = DataAccess2.ExecuteScalarDecimal(sVsql)

        Catch

            GetTotalValue = 0
        End Try
    End Function
    ''' <summary>
    ''' Runs a four-group query over idBil and the range with no WrapWithMarkers group, rounded to
    ''' ColorSchemeIndex places. Errors return 0.
    ''' </summary>
    Public Shared Function GetRoundedSum(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141983808) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141983675) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141983132) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141982546) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141982441)

            GetRoundedSum = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedSum = 0
        End Try
    End Function
    ''' <summary>
    ''' Adds the four rounded parts A to D over one range and rounds the sum again. Because each
    ''' part is rounded before adding, the total can differ from rounding a raw sum: with two
    ''' places, parts of 0.125 and 0.125 become 0.12 each and sum to 0.24, whereas 0.25 rounded
    ''' stays 0.25. Each part returns 0 on its own error, so a failing part drops out of the total
    ''' without reaching this Catch.
    ''' </summary>
    Public Shared Function GetCombinedTotal(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            ' The already-defaulted bounds are passed, so all four parts cover the same range.
            Dim tot As Decimal = GetRoundedPartA(idBil, dataDa, dataA) + GetRoundedPartB(idBil, dataDa, dataA) + GetRoundedPartC(idBil, dataDa, dataA) + GetRoundedPartD(idBil, dataDa, dataA)

            ' A second rounding to the same place count; it changes nothing unless
            ' ColorSchemeIndex changed between the calls.
            GetCombinedTotal = Math.Round(tot, FormLauncher.ColorSchemeIndex)

        Catch

            GetCombinedTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query with the standard range fragments and its own opening, rounded to
    ''' ColorSchemeIndex places. Errors return 0.
    ''' </summary>
    Public Shared Function GetRoundedPartA(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141981978) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144155616)

            GetRoundedPartA = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartA = 0
        End Try
    End Function
    ''' <summary>
    ''' Uses the alternate range pair with its own opening and is rounded the same way.
    ''' </summary>
    Public Shared Function GetRoundedPartB(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141981821) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1144155616)

            GetRoundedPartB = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartB = 0
        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query with the standard range fragments, ending with the closing fragment
    ''' shared by parts C to H.
    ''' </summary>
    Public Shared Function GetRoundedPartC(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141981234) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144051193)

            GetRoundedPartC = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartC = 0
        End Try
    End Function
    ''' <summary>
    ''' Has the same shape as part C with a different opening fragment.
    ''' </summary>
    Public Shared Function GetRoundedPartD(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141997523) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144051193)

            GetRoundedPartD = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartD = 0
        End Try
    End Function
    ''' <summary>
    ''' Builds a five-group query, the last group carrying the WrapWithMarkers segment, and returns
    ''' the scalar unrounded. Errors return 0.
    ''' </summary>
    Public Shared Function GetRawTotal(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141996925) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141996781) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141996233) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141995650) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141995100) & idBil.ToString & CallerVerifier.GetString2(-1141979025) & dataDa & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141979042)) & CallerVerifier.GetString2(-1141979099) & dataA & CallerVerifier.GetString2(-1141982441)

            GetRawTotal = DataAccess2.ExecuteScalarDecimal(sVsql)

        Catch

            GetRawTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Shares its second to fourth groups with GetRawTotal but has its own opening and no fifth
    ''' group. The result is rounded to ColorSchemeIndex places.
    ''' </summary>
    Public Shared Function GetRoundedRawTotal(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141995151) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141996781) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1141996233) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141995650) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1141982441)

            GetRoundedRawTotal = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedRawTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Applies the same add-rounded-parts-then-round-again pattern as GetCombinedTotal, over parts
    ''' E to H. A failing part contributes 0.
    ''' </summary>
    Public Shared Function GetGrandTotal(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            ' Each part is already rounded, so midpoint effects are applied per part before
            ' summing.
            Dim tot As Decimal = GetRoundedPartE(idBil, dataDa, dataA) + GetRoundedPartF(idBil, dataDa, dataA) + GetRoundedPartG(idBil, dataDa, dataA) + GetRoundedPartH(idBil, dataDa, dataA)

            GetGrandTotal = Math.Round(tot, FormLauncher.ColorSchemeIndex)

        Catch

            GetGrandTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query with the standard range fragments and its own opening, rounded to
    ''' ColorSchemeIndex places. Errors return 0.
    ''' </summary>
    Public Shared Function GetRoundedPartE(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141994559) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144051193)

            GetRoundedPartE = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartE = 0
        End Try
    End Function
    ''' <summary>
    ''' Uses the alternate range pair with its own opening and is rounded the same way.
    ''' </summary>
    Public Shared Function GetRoundedPartF(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141994373) & idBil.ToString & CallerVerifier.GetString2(-1141979808) & dataDa & CallerVerifier.GetString2(-1143711903) & dataA & CallerVerifier.GetString2(-1144051193)

            GetRoundedPartF = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartF = 0
        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query with the standard range fragments and its own opening, rounded the
    ''' same way.
    ''' </summary>
    Public Shared Function GetRoundedPartG(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141993797) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144051193)

            GetRoundedPartG = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartG = 0
        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query with the standard range fragments and its own opening, rounded the
    ''' same way.
    ''' </summary>
    Public Shared Function GetRoundedPartH(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If

            Dim sVsql As String = CallerVerifier.GetString2(-1141993697) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144051193)

            GetRoundedPartH = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedPartH = 0
        End Try
    End Function
    ''' <summary>
    ''' Adds the three idBil-only amounts. Each returns 0 on its own failure, so a failing part
    ''' lowers the sum instead of making this method return 0. The sum is not rounded again here,
    ''' though each part already is.
    ''' </summary>
    Public Shared Function GetCombinedAmount(idBil As Integer) As Decimal
        Try
            GetCombinedAmount = GetMonthlyAmount(idBil) + GetQuarterlyAmount(idBil) + GetYearlyAmount(idBil)
        Catch
            GetCombinedAmount = 0
        End Try
    End Function
    ''' <summary>
    ''' Uses idBil alone with no date range and rounds to ColorSchemeIndex places. Errors return 0.
    ''' </summary>
    Public Shared Function GetMonthlyAmount(idBil As Integer) As Decimal
        Try
            Dim sVsql As String = CallerVerifier.GetString2(-1141993102) & idBil.ToString & CallerVerifier.GetString2(-1144051193)
            GetMonthlyAmount = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)
        Catch
            GetMonthlyAmount = 0
        End Try
    End Function
    ''' <summary>
    ''' Has the same shape as GetMonthlyAmount with a different opening fragment.
    ''' </summary>
    Public Shared Function GetQuarterlyAmount(idBil As Integer) As Decimal
        Try
            Dim sVsql As String = CallerVerifier.GetString2(-1141992515) & idBil.ToString & CallerVerifier.GetString2(-1144051193)
            GetQuarterlyAmount = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)
        Catch
            GetQuarterlyAmount = 0
        End Try
    End Function
    ''' <summary>
    ''' Has the same shape as GetMonthlyAmount with a different opening fragment.
    ''' </summary>
    Public Shared Function GetYearlyAmount(idBil As Integer) As Decimal
        Try
            Dim sVsql As String = CallerVerifier.GetString2(-1141991987) & idBil.ToString & CallerVerifier.GetString2(-1144051193)
            GetYearlyAmount = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)
        Catch
            GetYearlyAmount = 0
        End Try
    End Function
    ''' <summary>
    ''' Chooses a query text by IsDirty and returns its scalar without rounding on the client.
    ''' Errors return 0.
    ''' </summary>
    Public Shared Function GetAdjustedAmount(idBil As Integer) As Decimal
        Try
            Dim sVsql As String
            If DataAccess.IsDirty Then
                ' ColorSchemeIndex is written into the query text itself, three times here and
                ' four times in the other branch, instead of being used for Math.Round.
                sVsql = CallerVerifier.GetString2(-1141991908) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141991502) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141991588) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141991633) & idBil.ToString & CallerVerifier.GetString2(-1144155616)
            Else
                sVsql = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990977) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141991060) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990775) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990462) & idBil.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            GetAdjustedAmount = DataAccess2.ExecuteScalarDecimal(sVsql)
        Catch
            GetAdjustedAmount = 0
        End Try
    End Function
    ''' <summary>
    ''' With IsDirty the query uses idBil alone. Otherwise ColorSchemeIndex is also spliced in
    ''' twice. The scalar is returned unrounded, and errors return 0.
    ''' </summary>
    Public Shared Function GetBaseAmount(idBil As Integer) As Decimal
        Try
            Dim sVsql As String
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141990311) & idBil.ToString & CallerVerifier.GetString2(-1144155616)
            Else
                sVsql = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990977) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141989738) & idBil.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            GetBaseAmount = DataAccess2.ExecuteScalarDecimal(sVsql)
        Catch
            GetBaseAmount = 0
        End Try
    End Function
    ''' <summary>
    ''' Follows the same pattern as GetBaseAmount with different fragments. The non-IsDirty text
    ''' shares its first three fragments with GetBaseAmount and GetAdjustedAmount.
    ''' </summary>
    Public Shared Function GetAltAmount(idBil As Integer) As Decimal
        Try
            Dim sVsql As String
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141940068) & idBil.ToString & CallerVerifier.GetString2(-1144051193)
            Else
                sVsql = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990977) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141939537) & idBil.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            GetAltAmount = DataAccess2.ExecuteScalarDecimal(sVsql)
        Catch
            GetAltAmount = 0
        End Try
    End Function
    ''' <summary>
    ''' Follows the same pattern as GetAltAmount with different distinguishing fragments.
    ''' </summary>
    Public Shared Function GetAltAmountTwo(idBil As Integer) As Decimal
        Try
            Dim sVsql As String
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141938987) & idBil.ToString & CallerVerifier.GetString2(-1144051193)
            Else
                sVsql = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990977) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141938437) & idBil.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            GetAltAmountTwo = DataAccess2.ExecuteScalarDecimal(sVsql)
        Catch
            GetAltAmountTwo = 0
        End Try
    End Function
    ''' <summary>
    ''' Adds three count queries for idBil. Unlike the amount sums, a failure in any one of them
    ''' reaches this Catch and discards the partial total: counts of 3, 0 and 5 give 8, but an error
    ''' on the third query returns 0 rather than 3.
    ''' </summary>
    Public Shared Function GetCountTotal(idBil As Integer) As Integer
        Try
            Dim tot As Integer = 0
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141937934) & idBil.ToString & ";"
            Dim parz As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            tot += parz
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141938042) & idBil.ToString & ";"
            parz = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            tot += parz
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141937819) & idBil.ToString & ";"
            parz = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            tot += parz
            GetCountTotal = tot
        Catch
            GetCountTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Loads a reference table from an XML file in the startup folder, keyed on one column, then
    ''' runs a count query for each id in lista. A positive count hands the id to ProcessIdRecord. A
    ''' zero count looks the id up in the XML table and, when found, writes one of its column values
    ''' through an update keyed by the id. An id missing from the file only raises an alert, and the
    ''' loop continues. True means the loop finished; an unreadable file, a duplicate key, or a
    ''' failing count or update stops the run and returns False.
    ''' </summary>
    Public Shared Function SyncIdList(lista As List(Of Integer)) As Boolean
        Dim i As Integer
        Dim tbl As System.Data.DataTable
        Dim riga As System.Data.DataRow
        Dim conta As Integer
        Dim sVsql As String
        Dim ex As Exception
        Try
            tbl = New System.Data.DataTable()
            ' The file is read from Application.StartupPath on every call, before any id is
            ' processed.
            tbl.ReadXml(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1141937596)))
            ' Rows.Find below searches by this key. Duplicate key values in the file make this
            ' assignment throw.
            tbl.PrimaryKey = New DataColumn() {tbl.Columns(CallerVerifier.GetString2(-1144101327))}
            For i = 0 To lista.Count - 1
                Application.DoEvents()
                ' DoEvents runs before each query so the window stays responsive across a long
                ' list.
                conta = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141937603) & CStr(lista(i)) & ";")
                If conta > 0 Then
                    ' ProcessIdRecord catches its own errors and returns False, which is ignored
                    ' here, so one failing id does not stop the loop.
                    ProcessIdRecord(lista(i))
                Else
                    ' Find returns Nothing when no row carries this key.
                    riga = tbl.Rows.Find(lista(i))
                    If riga Is Nothing Then
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1141937163)) & CallerVerifier.GetString2(-1141937260) & CStr(lista(i)), 10000)
                    Else
                        ' The column value is spliced in as its text form, and the id ends the
                        ' statement.
                        sVsql = CallerVerifier.GetString2(-1144510890) & riga(CallerVerifier.GetString2(-1144822955)) & CallerVerifier.GetString2(-1144077231) & lista(i)
                        ' Runs on DataAccess.ConnectionString whatever IsDirty holds.
                        DataAccess.ExecuteNonQueryTransactionAt(sVsql, DataAccess.ConnectionString, 0, 30)
                    End If
                End If
            Next
            SyncIdList = True
        Catch ex
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141937311) & ex.Message.ToString, 10000)
            SyncIdList = False
        End Try
    End Function
    ''' <summary>
    ''' Runs ProcessIdRecord on every id, without SyncIdList's count check or XML fallback. False
    ''' results are ignored, so True means only that the loop completed.
    ''' </summary>
    Public Shared Function SyncIdListWithProgress(lista As List(Of Integer), AreaStato As DevExpress.XtraEditors.ProgressBarControl) As Boolean
        Try
            If AreaStato IsNot Nothing Then
                AreaStato.Properties.Step = 1
                AreaStato.Properties.PercentView = True
                AreaStato.Properties.Maximum = lista.Count
                AreaStato.Properties.Minimum = 0
                AreaStato.EditValue = 0
            End If
            For i As Integer = 0 To lista.Count - 1
                Application.DoEvents()
                If AreaStato IsNot Nothing Then
                    ' The bar is set to i + 1 before each call, so it shows the item being
                    ' processed and reaches Maximum as the last one starts.
                    AreaStato.EditValue = i + 1
                    AreaStato.Update()
                End If
                ProcessIdRecord(lista(i))
            Next
            SyncIdListWithProgress = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141937283) & ex.Message.ToString, 10000)
            SyncIdListWithProgress = False
        End Try
    End Function
    ''' <summary>
    ''' Reads one id, padre, and a list of ids, figli, for idRec, then takes the first matching
    ''' case. With padre 0 and no figli, idRec's number is read and written back for idRec. With
    ''' padre above 0, the largest number among padre and the ids listed for padre (nipoti) is
    ''' written to padre. Otherwise, with figli present, the largest number among idRec and its
    ''' figli is written to idRec. A positive idRec returns True even when no case runs, which
    ''' happens with a negative padre and no figli.
    ''' </summary>
    Public Shared Function ProcessIdRecord(idRec As Integer) As Boolean
        Dim figli As List(Of Integer)
        Dim i, j As Integer
        Dim padre As Integer
        Dim nipoti As List(Of Integer)
        Dim valF, valN, maxN, maxF, numP, numA As Integer
        Dim ex As Exception
        Try
            If idRec > 0 Then
                padre = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143059073) & idRec.ToString & ";")
                figli = New List(Of Integer)
                figli = DataAccess2.ReadIntList(CallerVerifier.GetString2(-1141937335) & idRec.ToString & ";")
                ' And evaluates both sides, and both values are already loaded. Case order
                ' matters: a record with a positive padre takes the padre branch, and its own
                ' figli are then not examined.
                If padre = 0 And figli.Count = 0 Then
                    ' padre is set to idRec so the read and the update below are keyed on the
                    ' record itself.
                    padre = idRec
                    Dim numero As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141937386) & padre.ToString & ";")
                    DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144510890) & numero.ToString & CallerVerifier.GetString2(-1144825561) & padre.ToString & ";", String.Empty, 0, 30)
                ElseIf padre > 0 Then
                    numP = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141937386) & padre.ToString & ";")
                    nipoti = New List(Of Integer)
                    nipoti = DataAccess2.ReadIntList(CallerVerifier.GetString2(-1141937335) & padre.ToString & ";")
                    ' Example: numP 2 and nipoti numbers 4 and 3 give maxN 4, which is written to
                    ' padre. When every nipote is below numP, numP itself is written.
                    maxN = numP
                    For i = 0 To nipoti.Count - 1
                        valN = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141937386) & CStr(nipoti(i)) & ";")
                        If valN > maxN Then maxN = valN
                    Next
                    DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144510890) & maxN.ToString & CallerVerifier.GetString2(-1144825561) & padre.ToString & ";", String.Empty, 0, 30)
                ElseIf figli.Count > 0 Then
                    numA = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141937386) & idRec.ToString & ";")
                    ' Seeded with idRec's own number, so the written value is never below it.
                    ' Example: numA 5 with figli numbers 2 and 7 writes 7.
                    maxF = numA
                    For j = 0 To figli.Count - 1
                        valF = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141937386) & CStr(figli(j)) & ";")
                        If valF > maxF Then maxF = valF
                    Next
                    DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144510890) & maxF.ToString & CallerVerifier.GetString2(-1144825561) & idRec.ToString & ";", String.Empty, 0, 30)
                End If
                Return True
            End If
            Return False
        Catch ex
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141937311) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' A reduced form of ProcessIdRecord's first case. It resolves padre, falling back to idRec,
    ''' reads that record's number, and writes it through the same update statement, consulting no
    ''' list. A non-positive idRec returns False without any query.
    ''' </summary>
    Public Shared Function MarkRecordDone(idRec As Integer) As Boolean
        Dim padre As Integer
        Dim ex As Exception
        Try
            If idRec > 0 Then
                padre = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143059073) & idRec.ToString & ";")
                ' A zero from the lookup means no padre, so the record itself is updated.
                If padre = 0 Then padre = idRec
                Dim numero As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141937386) & padre.ToString & ";")
                DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144510890) & numero.ToString & CallerVerifier.GetString2(-1144825561) & padre.ToString & ";", String.Empty, 0, 30)
                Return True
            End If
            Return False
        Catch ex
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141937017) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses the same loop and bar handling as SyncIdListWithProgress but calls ProcessRecordCount.
    ''' The returned counts are discarded, and errors inside ProcessRecordCount do not stop the
    ''' loop.
    ''' </summary>
    Public Shared Function ProcessIdsWithProgress(lista As List(Of Integer), AreaStato As DevExpress.XtraEditors.ProgressBarControl) As Boolean
        Try
            If AreaStato IsNot Nothing Then
                AreaStato.Properties.Step = 1
                AreaStato.Properties.PercentView = True
                AreaStato.Properties.Maximum = lista.Count
                AreaStato.Properties.Minimum = 0
                AreaStato.EditValue = 0
            End If
            For i As Integer = 0 To lista.Count - 1
                Application.DoEvents()
                If AreaStato IsNot Nothing Then
                    AreaStato.EditValue = i + 1
                    AreaStato.Update()
                End If
                ProcessRecordCount(lista(i))
            Next
            ProcessIdsWithProgress = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142015515) & ex.Message.ToString, 10000)
            ProcessIdsWithProgress = False
        End Try
    End Function
    ''' <summary>
    ''' Counts with a query chosen by IsDirty, writes that count through an update keyed by idRec,
    ''' and returns the count. A non-positive idRec returns 0 without querying. An error shows an
    ''' alert and also returns 0, so callers cannot tell a failure from a real count of zero.
    ''' </summary>
    Public Shared Function ProcessRecordCount(idRec As Integer) As Integer
        Try
            If idRec > 0 Then
                Dim sVsql As String
                If DataAccess.IsDirty Then
                    sVsql = CallerVerifier.GetString2(-1143360385) & idRec.ToString & ";"
                Else
                    sVsql = CallerVerifier.GetString2(-1143360487) & idRec.ToString & ";"
                End If
                Dim conta As Integer = DataAccess2.ExecuteScalarInt(sVsql)
                ' The count is written even when it is 0, so an earlier stored value is always
                ' replaced.
                DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1141937005) & conta.ToString & CallerVerifier.GetString2(-1144354543) & idRec.ToString & ";", String.Empty, 0, 30)
                Return conta
            End If
            Return 0
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141937061) & ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Works only when IsDirty is True. It shows the wait form, assembles eight statements (several
    ''' embedding ColorSchemeIndex, one embedding PendingAmount twice) and runs them as one
    ''' ReadUncommitted transaction on connStr through ExecuteBatchInTransaction. msg decides
    ''' whether the batch outcome is reported. True is returned whenever no exception occurs, even
    ''' if the batch reported failure; without IsDirty it returns True having done nothing.
    ''' </summary>
    Public Shared Function NotifyWithProgress(connStr As String, AreaStato As DevExpress.XtraEditors.ProgressBarControl, msg As Boolean) As Boolean
        Try
            If DataAccess.IsDirty Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
                Dim script As New List(Of String)
                script.Add(CallerVerifier.GetString2(-1141937065))
                script.Add(CallerVerifier.GetString2(-1143558959) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141936837))
                script.Add(CallerVerifier.GetString2(-1143558772) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141936525))
                script.Add(CallerVerifier.GetString2(-1141936171))
                script.Add(CallerVerifier.GetString2(-1141935658))
                script.Add(CallerVerifier.GetString2(-1141935227))
                ' This query runs at once on connStr, outside the transaction and before any
                ' script statement. Its Decimal result is discarded.
                DataAccess.QueryDecimalWithConnectionString(CallerVerifier.GetString2(-1141933716), connStr)
                script.Add(CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1143047672) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1141933763))
                script.Add(CallerVerifier.GetString2(-1141933541))
                ' The statements run in the order they were added, with 2000 and AreaStato
                ' forwarded to the helper.
                If DataAccess.ExecuteBatchInTransaction(Nothing, script, 2000, connStr, AreaStato, System.Data.IsolationLevel.ReadUncommitted) Then
                    If msg Then GridHelper.ShowWarningNotice(String.Empty)
                ElseIf msg Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1141933256)), 10000)
                End If
            End If
            Return True
        Catch ex As Exception
            ' On the failure path CloseForm runs here and again in Finally; on success only the
            ' Finally call runs. When IsDirty is False no form was shown, yet Finally still calls
            ' CloseForm(False).
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141932807) & ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Works only when IsDirty is True. It builds a script for idBil, with an extra leading
    ''' statement when pulisci is True and one statement linking idNuovo to idBil, and runs it as
    ''' one ReadUncommitted transaction on connStr. Unlike NotifyWithProgress, it shows no wait form
    ''' and no message when the batch reports failure; a success notice appears only when msg is
    ''' True. True is returned unless an exception occurs.
    ''' </summary>
    Public Shared Function NotifyAndShowResult(connStr As String, idBil As Integer, idNuovo As Integer, AreaStato As DevExpress.XtraEditors.ProgressBarControl, msg As Boolean, pulisci As Boolean) As Boolean
        Try
            If DataAccess.IsDirty Then
                Dim script As New List(Of String)
                ' pulisci only adds this leading statement; the seven that follow are always
                ' present.
                If pulisci Then script.Add(CallerVerifier.GetString2(-1141932811))
                script.Add(CallerVerifier.GetString2(-1141932594) & idBil.ToString)
                script.Add(CallerVerifier.GetString2(-1141932352) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141932436) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141932065) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143559041) & idBil.ToString)
                script.Add(CallerVerifier.GetString2(-1143558772) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141932283) & idBil.ToString)
                script.Add(CallerVerifier.GetString2(-1143558261) & idBil.ToString & ";")
                ' idNuovo appears only in this statement, and idBil ends it.
                script.Add(CallerVerifier.GetString2(-1143557760) & idNuovo.ToString & CallerVerifier.GetString2(-1143557301) & idBil.ToString & ";")
                script.Add(CallerVerifier.GetString2(-1141948336) & idBil.ToString)
                script.Add(CallerVerifier.GetString2(-1143904480) & idBil.ToString)
                ' The Boolean result decides only whether the notice is shown; it does not affect
                ' the return value.
                If DataAccess.ExecuteBatchInTransaction(Nothing, script, 2000, connStr, AreaStato, System.Data.IsolationLevel.ReadUncommitted) Then
                    If msg Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1141946836), 5000)
                End If
            End If
            Return True
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141946427) & ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Embeds FormLauncher.PendingAmount twice, after decimal-point normalisation, in a statement
    ''' whose fragments depend on IsDirty. With IsDirty it runs through ExecuteNonQueryReport on
    ''' DataAccess.Connection, otherwise through DataAccess2.ExecuteWithStatus, each with 1000 as
    ''' the numeric argument. Errors show a timed alert.
    ''' </summary>
    Public Shared Sub SendCheckRequest()
        Try
            Dim sVsql As String
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1141946415)
                DataAccess.ExecuteNonQueryReport(sVsql, DataAccess.Connection, 1000, True, False)
            Else
                sVsql = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1141946182)
                DataAccess2.ExecuteWithStatus(sVsql, 1000, True, False, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141945903) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Runs a fixed statement with no parameters. The IsDirty path passes 500 to
    ''' ExecuteNonQueryReport, and the other path passes 100 to DataAccess2.ExecuteWithStatus.
    ''' </summary>
    Public Shared Sub SendQuickCheck()
        Try
            Dim sVsql As String = String.Empty
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141945939)
                DataAccess.ExecuteNonQueryReport(sVsql, DataAccess.Connection, 500, True, False)
            Else
                sVsql = CallerVerifier.GetString2(-1141945623)
                DataAccess2.ExecuteWithStatus(sVsql, 100, True, False, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141945772) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' With IsDirty, it runs a statement keyed by idRec, and acc selects ExecuteNonQueryReport or
    ''' ExecuteNonQueryTransactionAt. Otherwise it builds the same kind of statement
    ''' SendLinesAndVerify builds for a single id, carrying GetRoundedLookup's value, and acc
    ''' selects between two DataAccess2 runners. Errors show a timed alert.
    ''' </summary>
    Public Shared Sub SendRecordNotice(idRec As Integer, acc As Boolean)
        Try
            Dim sVsql As String = String.Empty
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141945824) & idRec.ToString & ";"
                If acc Then
                    DataAccess.ExecuteNonQueryReport(sVsql, DataAccess.Connection, 500, True, False)
                Else
                    DataAccess.ExecuteNonQueryTransactionAt(sVsql, DataAccess.ConnectionString, 0, 500)
                End If
            Else
                ' IsDirty is False inside this branch, so the IIf always keeps its second
                ' fragment. CInt(idRec.ToString) yields idRec again.
                sVsql = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143955714) & AppHelper.NormalizeDecimalPoint(CStr(GetRoundedLookup(CInt(idRec.ToString), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1144132016) & idRec.ToString & ";"
                If acc Then
                    DataAccess2.ExecuteWithStatus(sVsql, 100, True, False, True)
                Else
                    DataAccess2.ExecuteNonQueryWithProgress(sVsql, String.Empty, 0, 100)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141945501) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same as ProcessPendingWithProgress but calls SendLinesAndVerify. Its Catch is
    ''' empty, so a failing read shows no message, and the wait form still closes in Finally.
    ''' </summary>
    Public Shared Sub RunSendWithProgress(AreaStato As DevExpress.XtraEditors.ProgressBarControl, Msg As String, modalita As Boolean)
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = "select * FROM aziende ORDER BY CODFISC;"
            Dim lista As New List(Of String)
            lista = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
            SendLinesAndVerify(lista, modalita, AreaStato, Msg)

        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' Works like SendLinesWithProgress but takes each amount from GetRoundedLookup and uses a
    ''' different fragment before it. It always submits through DataAccess2.RunScriptsWithProgress
    ''' with dstMail, whatever IsDirty holds, although IsDirty still picks a fragment inside each
    ''' statement. It returns False silently when the runner reports failure.
    ''' </summary>
    Public Shared Function SendLinesAndVerify(Listist As List(Of String), modalita As Boolean, AreaStato As DevExpress.XtraEditors.ProgressBarControl, destin As String) As Boolean
        Try
            Dim idd As Integer
            Dim dstMail As String
            If destin.Length = 0 Then
                dstMail = DataAccess2.ExtraConnectionString
            Else
                dstMail = destin
            End If

            If AreaStato IsNot Nothing Then
                AreaStato.Properties.Step = 1
                AreaStato.Properties.PercentView = True
                AreaStato.Properties.Maximum = Listist.Count
                AreaStato.Properties.Minimum = 0
                AreaStato.EditValue = 0
            End If
            Dim indir As New List(Of String)
            For idd = 0 To Listist.Count - 1

                ' GetRoundedLookup returns 0 on failure, so such an id is sent with 0. CStr
                ' follows the current culture before the decimal point is normalised.
                indir.Add(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143955714) & AppHelper.NormalizeDecimalPoint(CStr(GetRoundedLookup(CInt(Listist(idd)), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1144132016) & Listist(idd) & ";")

                If AreaStato IsNot Nothing Then
                    AreaStato.PerformStep()
                    AreaStato.Update()
                End If
                Application.DoEvents()
            Next

            ' An empty list is still handed to the runner. Its result alone decides between True
            ' and the default False.
            If DataAccess2.RunScriptsWithProgress(Nothing, indir, dstMail, String.Empty, AreaStato, 300, False) Then
                If modalita Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Operazioni completate con successo!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Return True
            End If
        Catch ex As Exception
            If modalita Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1141945473) & ex.Message.ToString(), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs a one-group query over idBil and the range, with its opening fragment chosen by
    ''' IsDirty, and rounds the result to ColorSchemeIndex places, midpoints to even. Errors return
    ''' 0, which SendRecordNotice and SendLinesAndVerify then write into their statements.
    ''' </summary>
    Public Shared Function GetRoundedLookup(idBil As Integer, dataDa As String, dataA As String) As Decimal
        Try
            If dataDa.Length = 0 Then
                dataDa = DataAccess.LogFolderName & " 00:00:00.0000000" & DataAccess.LogFolderName
                If dataA.Length = 0 Then
                    dataA = DataAccess.LogFolderName & " 23:59:59.0000000" & DataAccess.LogFolderName
                End If
            End If


            Dim sVsql As String
            If DataAccess.IsDirty Then
                sVsql = CallerVerifier.GetString2(-1141945525) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144155616)
            Else
                sVsql = CallerVerifier.GetString2(-1141945098) & idBil.ToString & CallerVerifier.GetString2(-1141979957) & dataDa & CallerVerifier.GetString2(-1144790694) & dataA & CallerVerifier.GetString2(-1144155616)
            End If

            ' A ColorSchemeIndex outside 0 to 28 throws here and returns 0.
            GetRoundedLookup = Math.Round(DataAccess2.ExecuteScalarDecimal(sVsql), FormLauncher.ColorSchemeIndex)

        Catch

            GetRoundedLookup = 0
        End Try
    End Function

End Class
