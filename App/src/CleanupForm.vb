' Lets the user pick cleanup options on the form and runs the matching database script lists
' through DataAccess2.RunScriptsWithProgressAndSql. On load, one integer is read, and its value
' decides whether WarningLabel is shown. The Start button goes through twelve checkboxes in a
' fixed order. For each checked box it appends label strings to one shared list and passes that
' list to a DatabaseScripts method. Scan runs a single script list. Report runs a list, then reads
' TablasDtoRelated and builds one more list from any distribution tables with positive totals.
Imports DevExpress.XtraEditors

Public Class CleanupForm
    Dim servidor As String
    Dim BaseDeDatos As String

    ''' <summary>
    ''' Any exception from the license check is shown as a timed alert rather than stopping the form
    ''' from opening.
    ''' </summary>
    Private Sub CleanupForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            CheckServiceLicense()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' TranslateForm sits in Finally, so the form is translated whether or not the check
            ' throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing) 'Esto es muy importante de siempre redactarlo

        End Try

    End Sub

    ''' <summary>
    ''' Shows WarningLabel when the integer returned is below 4 and hides it otherwise, so 3 shows
    ''' it and 4 hides it. Exceptions are swallowed here, so a failed query leaves the label as it
    ''' was and never reaches the Load handler's alert.
    ''' </summary>
    Private Sub CheckServiceLicense()
        Try

            ' BaseUrl keeps this value after the method returns, so later DataAccess calls see it
            ' too.
            DataAccess.BaseUrl = "SSaloonLine"
            Dim IsXMyAdv As Integer = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
            If IsXMyAdv < 4 Then
                WarningLabel.Visible = True
            Else
                WarningLabel.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' All entries build up in one list, in checkbox order. Labels for an option come before
    ''' whatever its DatabaseScripts method adds, and an earlier option's entries come before a
    ''' later one's. If no box is checked, the empty list is still run.
    ''' </summary>
    Private Sub StartButton_Click(sender As System.Object, e As System.EventArgs) Handles StartButton.Click
        Try


            Dim Objs = New List(Of String)
            If OptionOneCheck.Checked = True Then
                Objs.Add("Liberando CashierEstationOrder")
                Objs.Add("Liberando BitacoraMoneyRecord")
                Objs.Add("Liberando TurnoBitAdvanceBack")
                Objs.Add("Liberando ByTurnAvanceTicketBack")
                Objs.Add("Liberando DayAvanceTicketBack")

                DatabaseScripts.FillScriptList(Objs)
            End If

            If OptionTwoCheck.Checked = True Then
                Objs.Add("Liberando InvoiceAddenda de Payment Inbound")
                Objs.Add("Liberando InvoiceAddenda")
                Objs.Add("Liberando InvoiceAddendaPartners")
                Objs.Add("Liberando TicketAddendaCab")
                Objs.Add("Liberando TicketAddendaLine")
                DatabaseScripts.FillAddendaScripts(Objs)
            End If

            If OptionThreeCheck.Checked = True Then
                Objs.Add("Liberando InvoiceBillTaxTraslado")
                DatabaseScripts.FillTaxTransferScripts(Objs)
            End If

            If OptionFourCheck.Checked = True Then
                Objs.Add("Liberando CxCRecord x CxCHist")
                Objs.Add("Liberando CxCRecord")
                DatabaseScripts.FillReceivableScripts(Objs)
            End If

            If OptionFiveCheck.Checked = True Then
                Objs.Add("Liberando PedidoRest")
                DatabaseScripts.FillRestaurantOrderScripts(Objs)
            End If

            If OptionSixCheck.Checked = True Then
                Objs.Add("Borrando TicketTbl")
                Objs.Add("Borrando TicketTblLine")
                Objs.Add("Borrando TicketTblAttachment")
                Objs.Add("Borrando TicketTblHist")
                DatabaseScripts.FillSupportRequestScripts(Objs)
            End If

            If OptionSevenCheck.Checked = True Then
                Objs.Add("Borrando TicketCommentsLogWin")
                Objs.Add("Borrando TicketCommentsLogAndroid")
                Objs.Add("Borrando TicketCommentsLogHist")
                DatabaseScripts.FillPosLogScripts(Objs)
            End If

            If OptionEightCheck.Checked = True Then
                Objs.Add("Liberando CFDITFDRelated PgInbound")
                DatabaseScripts.FillPaymentComplementScripts(Objs)
            End If

            If OptionNineCheck.Checked = True Then
                Objs.Add("Borrando TicketLogs")
                Objs.Add("Borrando TicketOperations")
                DatabaseScripts.FillTicketLogScripts(Objs)
            End If

            If OptionTenCheck.Checked = True Then
                Objs.Add("Borrando Productos de Catalogo")
                Objs.Add("Borrando Multiunidades")
                Objs.Add("Borrando Productos del CDC")
                DatabaseScripts.FillCatalogProductScripts(Objs)
            End If

            If OptionElevenCheck.Checked = True Then
                ' IIf chooses the word from the current mode; in local mode this gives "Depurando
                ' tablas locales de TicketCommentsSummary".
                Objs.Add("Depurando tablas " & IIf(DataAccess.IsLocalMode, "locales", "remotas") & " de TicketCommentsSummary")
                Objs.Add("Borrando TicketCommentsSummary")
                DatabaseScripts.FillCommentSummaryScripts(Objs)
            End If

            If OptionTwelveCheck.Checked = True Then
                Objs.Add("Depurando tablas " & IIf(DataAccess.IsLocalMode, "locales", "remotas") & " legacy XML")
                Objs.Add("Eliminando asi el invoice, payment y complementread del SAT")
                DatabaseScripts.FillLegacySatScripts(Objs)
            End If

            ' The whole list runs in one call. Unlike Scan and Report, this call passes
            ' ProgressBar and 1 where they pass Nothing and 3, and True where they pass False.
            DataAccess2.RunScriptsWithProgressAndSql(Me, Objs, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds its list only from FillScanScripts and runs it without the progress bar. Any
    ''' exception is dropped silently, with no alert.
    ''' </summary>
    Private Sub ScanButton_Click(sender As Object, e As EventArgs) Handles ScanButton.Click
        Try
            Dim Objs = New List(Of String)

            DatabaseScripts.FillScanScripts(Objs)

            DataAccess2.RunScriptsWithProgressAndSql(Me, Objs, 30, Nothing, 3, False, Nothing, String.Empty, Nothing, True, String.Empty)
        Catch
        End Try

    End Sub

    Private Sub ReportButton_Click(sender As System.Object, e As System.EventArgs) Handles ReportButton.Click
        Try
            Dim Dto As Integer
            Dim Objs = New List(Of String)
            DatabaseScripts.FillDistributionScripts(Objs)

            ' The related-table report only happens when this first run returns True.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, Objs, 30, Nothing, 3, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                ' Clearing the list means the second run gets only the messages built below, not
                ' the scripts that already ran.
                Objs.Clear()


                'Revizar si este dato esta relacionado con algo que tenga Dto, revizando que sean sus TablasDtoRelated
                Dim TablasDtoRelad As New DataTable
                ' A Nothing result stops the report with an alert before the key is set.
                TablasDtoRelad = DataAccess2.FillDataTable("SELECT * FROM TablasDtoRelated", "TablasDtoRelated") 'TablasDtoRelated
                If IsNothing(TablasDtoRelad) Then
                    GridHelper.ShowTimedAlert("No se encontraron tablas relacionadas", 10000)
                    Exit Sub

                End If
                ' Setting the key requires Depto values to be unique and non-null; otherwise it
                ' throws into the Catch below, which alerts the user.
                TablasDtoRelad.PrimaryKey = {TablasDtoRelad.Columns("Depto")}
                'We have to check all Secciones like multipoint control
                Dim TblRel = {"TicketDist", "CFDTicketDist", "CFDIPayDistInternet", "CFDIPayDistOutbound", "BillInbDist"} 'From CashierEstation or Dto
                Dim RelatedDto As Integer
                ' This array runs in parallel with TblRel, so index i names the table at
                ' TblRel(i). For example, "CFDTicketDist" at index 1 is reported as "Servicio
                ' Dir".
                Dim TblReeEsp = {"Multipoint DepOtros", "Servicio Dir", "Servicio Indir", "Distribucion SAT", "IEPS SAT"}
                Dim TblRec As String
                ' Dto is reused as the shared index into both five-element arrays.
                For Dto = 0 To TblRel.Length - 1
                    TblRec = TblRel(Dto)
                    RelatedDto = SqlClauseBuilder.FindIntValueByKey(TablasDtoRelad, "Total", TblRec)
                    ' Only positive values produce a message. A value of 12 for "TicketDist" gives
                    ' "Tabla Dist de: Multipoint DepOtros a Borrar 12".
                    If RelatedDto > 0 Then
                        Objs.Add(String.Format("Tabla Dist de: {0} a Borrar {1}", TblReeEsp(Dto), RelatedDto))
                    End If
                Next

                ' If no table had a positive value, this runs an empty list.
                DataAccess2.RunScriptsWithProgressAndSql(Me, Objs, 30, Nothing, 3, False, Nothing, String.Empty, Nothing, True, String.Empty)
            End If


        Catch ex As Exception
            ' This also catches a failure to set the primary key when Depto values repeat or are
            ' null.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
