' Collects one document's data from the database into a single DataSet and then prints or exports
' one output per configured copy. PrintReports fills named tables through SQL Server when
' DataAccess.IsDirty is True and through OleDb otherwise. Both branches use the same table names
' in the same order, because every later step reads row 0 of those tables by name. The parameter
' row then chooses between a PrintReport object that prints to file or printer and a loaded
' XtraReport layout that is printed and possibly exported. BuildReportFileName supplies the export
' path for that second route.
Imports System.IO
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' Shared row field that PrintReports reuses as the For Each variable over the "lines" table,
    ''' so after that loop it still refers to the last line row.
    ''' </summary>
    Private row As DataRow

    ''' <summary>
    ''' Returns the result of the last copy printed or exported, or False when there is no document,
    ''' the impex path is empty, the parameters reject printing, the layout is not found or an
    ''' exception is caught. colno selects the document in every query builder. noprinting also
    ''' saves the DataSet as XML for each copy. printingerrors decides whether the inner handlers
    ''' show their messages.
    ''' </summary>
    Private Function PrintReports(ByVal colno As Integer, ByVal noprinting As Boolean, ByVal printingerrors As Boolean) As Boolean
        Dim res As Boolean
        ' Created before the Try so the Finally at the end can dispose it even when the first Fill
        ' fails.
        Dim ds As New DataSet
        Try
            Try
                Dim pr As AlnoLin.Printing.PrintReport
                If DataAccess.IsDirty = True Then
                    Dim adapter As System.Data.SqlClient.SqlDataAdapter = Nothing
                    Call DataAccess.ReopenConnection(DataAccess.Connection)
                    ' The adapter is built from a connection string, so each Fill opens and closes
                    ' its own connection, separately from the shared connection reopened above.
                    adapter = New System.Data.SqlClient.SqlDataAdapter(BuildSummaryStatement(colno), DataAccess.ConnectionString)
                    ds = New DataSet
                    ' Row 0 of this header table is read straight after this fill, so an empty
                    ' result throws and the inner Catch turns it into False.
                    adapter.Fill(ds, "xeirografesb")

                    ' Reusing one adapter and changing only CommandText makes each Fill add a new
                    ' named table to the same DataSet.
                    adapter.SelectCommand.CommandText = BuildLinkedStatement(CType(ds.Tables("xeirografesb").Rows(0).Item("ekdotisid"), Integer), CType(ds.Tables("xeirografesb").Rows(0).Item("elldskod"), Integer))
                    adapter.Fill(ds, "ekdotis")
                    ' The post-centre table is filled only when the header has that id, and no
                    ' later step refers to it, so its absence does not affect the relations below.
                    If Not AppHelper.IsNullOrEmptyValue(ds.Tables("xeirografesb").Rows(0).Item("taxidromikokentroid")) Then
                        adapter.SelectCommand.CommandText = BuildLinkedStatement(CType(ds.Tables("xeirografesb").Rows(0).Item("taxidromikokentroid"), Integer), 0)
                        adapter.Fill(ds, "taxidromikokentra")
                    End If

                    ' The parameter table is keyed by the header's parametroikodikos, and its row
                    ' 0 drives every printing decision below.
                    adapter.SelectCommand.CommandText = BuildDetailQuery(CType(ds.Tables("xeirografesb").Rows(0).Item("parametroikodikos"), Integer))
                    adapter.Fill(ds, "parametroi")

                    adapter.SelectCommand.CommandText = BuildBalanceQuery(colno)
                    adapter.Fill(ds, "lines")

                    ' The settings query does not depend on colno, so it is the same for every
                    ' document.
                    adapter.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
                    adapter.Fill(ds, "gprodukta")

                    ' Lets the UI process pending messages between the blocking fills.
                    System.Windows.Forms.Application.DoEvents()
                    ' The two error tables exist only when the first CodeChars entry equals this
                    ' fixed string. The same test guards their cleaning and their relations
                    ' further down, so the three checks must stay in step, or the later lookups by
                    ' table name find no table.
                    If CStr(FormLauncher.CodeChars(0)) = "61e5a8562db05dec77562a2f" Then
                        adapter.SelectCommand.CommandText = BuildItemQuery(colno)
                        adapter.Fill(ds, "lineerrors")
                        adapter.SelectCommand.CommandText = BuildRateQuery(colno)
                        adapter.Fill(ds, "lineerrordescription")
                    End If
                Else
                    ' Mirrors the SQL Server branch line for line through OleDb, so the code after
                    ' the If sees identical tables whichever provider was used.
                    Dim adapter As OleDb.OleDbDataAdapter = Nothing
                    Call DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                    adapter = New OleDbDataAdapter(BuildSummaryStatement(colno), DataAccess2.ConnectionString)
                    ds = New DataSet
                    adapter.Fill(ds, "xeirografesb")

                    adapter.SelectCommand.CommandText = BuildLinkedStatement(CType(ds.Tables("xeirografesb").Rows(0).Item("ekdotisid"), Integer), CType(ds.Tables("xeirografesb").Rows(0).Item("elldskod"), Integer))
                    adapter.Fill(ds, "ekdotis")
                    If Not AppHelper.IsNullOrEmptyValue(ds.Tables("xeirografesb").Rows(0).Item("taxidromikokentroid")) Then
                        adapter.SelectCommand.CommandText = BuildLinkedStatement(CType(ds.Tables("xeirografesb").Rows(0).Item("taxidromikokentroid"), Integer), 0)
                        adapter.Fill(ds, "taxidromikokentra")
                    End If

                    adapter.SelectCommand.CommandText = BuildDetailQuery(CType(ds.Tables("xeirografesb").Rows(0).Item("parametroikodikos"), Integer))
                    adapter.Fill(ds, "parametroi")

                    adapter.SelectCommand.CommandText = BuildBalanceQuery(colno)
                    adapter.Fill(ds, "lines")

                    adapter.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
                    adapter.Fill(ds, "gprodukta")

                    System.Windows.Forms.Application.DoEvents()
                    If CStr(FormLauncher.CodeChars(0)) = "61e5a8562db05dec77562a2f" Then
                        adapter.SelectCommand.CommandText = BuildItemQuery(colno)
                        adapter.Fill(ds, "lineerrors")
                        adapter.SelectCommand.CommandText = BuildRateQuery(colno)
                        adapter.Fill(ds, "lineerrordescription")
                    End If
                End If

                ' Stops with a message when no header row exists.
                If ds.Tables("xeirografesb").Rows.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Δεν υπάρχει παραστατικό για εκτύπωση!"), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' Applied only to row 0 of the single-row tables that are read below by direct
                ' casts and Length checks. The optional post-centre table is not processed.
                DataAccess.FillNullColumnsWithDefaults(ds.Tables("xeirografesb").Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(ds.Tables("ekdotis").Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(ds.Tables("parametroi").Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(ds.Tables("gprodukta").Rows(0), False)

                ' Each line row is processed through the class field row, not through a local
                ' variable.
                For Each row In ds.Tables("lines").Rows
                    DataAccess.FillNullColumnsWithDefaults(row, False)
                Next

                If CStr(FormLauncher.CodeChars(0)) = "61e5a8562db05dec77562a2f" Then
                    For Each errorRow As DataRow In ds.Tables("lineerrors").Rows
                        DataAccess.FillNullColumnsWithDefaults(errorRow, False)
                    Next

                    For Each descriptionRow As DataRow In ds.Tables("lineerrordescription").Rows
                        DataAccess.FillNullColumnsWithDefaults(descriptionRow, False)
                    Next

                    System.Windows.Forms.Application.DoEvents()
                End If

                ' Relations.Add creates constraints by default. Each parent value must be unique
                ' and each child value must match a parent value, otherwise Add throws and the
                ' inner Catch returns False. Here the header is the parent of the issuer row.
                ds.Relations.Add("FK_gproduktaseirografou", _
                              New DataColumn() {ds.Tables("xeirografesb").Columns("ekdotisid")}, _
                              New DataColumn() {ds.Tables("ekdotis").Columns(CallerVerifier.GetString2(-1144101327))})

                ds.Relations.Add("FK_parametroiseirografou", _
                    New DataColumn() {ds.Tables("xeirografesb").Columns("parametroikodikos")}, _
                    New DataColumn() {ds.Tables("parametroi").Columns("parametroikodikos")})

                ' Links the header to its lines by xeirografoId so report bands can navigate from
                ' the document to its lines.
                ds.Relations.Add("FK_seirestonxeirografon", _
                    New DataColumn() {ds.Tables("xeirografesb").Columns("xeirografoId")}, _
                    New DataColumn() {ds.Tables("lines").Columns("xeirografoId")})

                System.Windows.Forms.Application.DoEvents()
                If CStr(FormLauncher.CodeChars(0)) = "61e5a8562db05dec77562a2f" Then
                    ' Makes lines the parent of both error tables by GrammiXeirografoletsErrors,
                    ' so that column must be unique across the lines for Add to succeed.
                    ds.Relations.Add("FK_higraferrors", _
                        New DataColumn() {ds.Tables("lines").Columns("GrammiXeirografoletsErrors")}, _
                        New DataColumn() {ds.Tables("lineerrors").Columns("GrammiXeirografoletsErrors")})

                    ds.Relations.Add("FK_higraferrorsdescription", _
                        New DataColumn() {ds.Tables("lines").Columns("GrammiXeirografoletsErrors")}, _
                        New DataColumn() {ds.Tables("lineerrordescription").Columns("GrammiXeirografoletsErrors")})
                    System.Windows.Forms.Application.DoEvents()
                End If

                Dim setup As Boolean = False
                Dim tempfolderPath As String = String.Empty
                ' These assignments from Object to String and Boolean rely on implicit conversion.
                ' The issuer value is used later only by the export.
                Dim xorosproswrinou As String = ds.Tables("ekdotis").Rows(0).Item("xorosproswrinosaxonas")
                Dim impexgirofilepath As String = ds.Tables("parametroi").Rows(0).Item("impexgirofilepath")
                Dim setupnoprint As Boolean = CType(ds.Tables("parametroi").Rows(0).Item("setupnoprint"), Boolean)

                ' An empty impex path ends the call before any copy is produced.
                If impexgirofilepath.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Δεν αναγράφεται αρχείο εκτύπωσης (impex) στις παραμέτρους!") & ControlChars.NewLine & TranslationModule.Translate("Ενημερώστε τον διαχειριστή."), TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' When the setup route is not selected and the issuing flag is False, the
                ' configured error is shown and nothing is printed.
                If impexgirofilepath.Length > 0 And setupnoprint = False And ds.Tables("parametroi").Rows(0).Item("efarmogiekdosis") = False Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142701248)) & ControlChars.NewLine & TranslationModule.Translate("Ενημερώστε τον διαχειριστή."), TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' The layout route is chosen only when setupnoprint is True and the path ends with
                ' the exact upper-case text "XRREPORT". For example, "C:\r\inv.XRREPORT" selects
                ' it, while "C:\r\inv.xrreport" falls through to the PrintReport route.
                If impexgirofilepath.Length > 0 And setupnoprint = True Then
                    If impexgirofilepath.EndsWith("XRREPORT") Then
                        setup = True
                    End If
                End If

                If setup = False Then
                    ' NumberOfCopies stays 1 because copies are produced by the loop below, with
                    ' one Print call per copy.
                    pr = New AlnoLin.Printing.PrintReport()
                    pr.NumberΟfCopies = 1
                    ' With efarmogiekdosis set, output goes to the file in diadromifileekdosis.
                    ' The first printer flag follows setupnoprint, and a single printer and report
                    ' file are fixed for all copies.
                    If CType(ds.Tables("parametroi").Rows(0).Item("efarmogiekdosis"), Boolean) = True Then
                        pr.PrintToFile = CType(ds.Tables("parametroi").Rows(0).Item("efarmogiekdosis"), Boolean)
                        pr.FileNameToPrint = CType(ds.Tables("parametroi").Rows(0).Item("diadromifileekdosis"), String)
                        pr.PrintToPrinter1 = CType(ds.Tables("parametroi").Rows(0).Item("setupnoprint"), Boolean)
                        pr.PrintToPrinter2 = False
                        ' NoPrintingAnyReport is the inverse of ektipwseteroimera1.
                        pr.NoPrintingAnyReport = Not ds.Tables("parametroi").Rows(0).Item("ektipwseteroimera1")
                        pr.PrintingPrinters = New String() {AppHelper.ResolveAlias(CType(ds.Tables("parametroi").Rows(0).Item("stamparismenoektipotiri1"), String))}
                        pr.ReportFileNames = New String() {CType(ds.Tables("parametroi").Rows(0).Item("impexgirofilepath"), String)}

                        ' Runs from 1 to the configured copy count. A count of 0 runs no iteration
                        ' and leaves res False. With a count of 3, copies 1, 2 and 3 read
                        ' perigrafiantigrafwn1 to perigrafiantigrafwn3, so a column must exist for
                        ' every index up to the count or Item throws.
                        For colnoo As Object = 1 To ds.Tables("parametroi").Rows(0).Item("arithmobantigrafwnekdoseis")
                            ' Copy 1 passes False and every later copy passes True, both here and
                            ' to BuildCodeString below.
                            WriteRowValues(ds, IIf(colnoo = 1, False, True))

                            Call DataAccess.FillNullColumnsWithDefaults(ds.Tables("xeirografesb").Rows(0), False)
                            ' The edit is closed and AcceptChanges is called so the DataSet handed
                            ' to Print holds the new values as current, with no pending changes.
                            ds.Tables("xeirografesb").Rows(0).BeginEdit()
                            ds.Tables("xeirografesb").Rows(0).Item("xeirografocopiablename") = BuildCodeString(ds, IIf(colnoo = 1, False, True))
                            ds.Tables("xeirografesb").Rows(0).Item("sxesiparametroicopieskodikos") = ds.Tables("parametroi").Rows(0).Item("perigrafiantigrafwn" & colnoo.ToString.Trim())
                            ds.Tables("xeirografesb").Rows(0).EndEdit()
                            ds.AcceptChanges()

                            System.Windows.Forms.Application.DoEvents()

                            pr.CopyDescriptions = New String() {CType(ds.Tables("parametroi").Rows(0).Item("perigrafiantigrafwn" & colnoo.ToString), String)}
                            If noprinting = True Then
                                ' With noprinting, a snapshot named after the copy number (for
                                ' example Setup\2.XML under the startup path) is written before
                                ' printing.
                                AppHelper.SaveDataSetAsXml(ds, AppHelper.CombinePathSegments(Application.StartupPath, "\Setup\" & colnoo.ToString & ".XML"), False)
                            End If

                            ' res is overwritten on every pass, so only the last copy's result is
                            ' returned.
                            res = pr.Print(ds)

                        Next

                    Else
                        ' Printer route: output always goes to the first printer, with no file,
                        ' and the printer and layout are chosen per copy below.
                        pr.PrintToFile = False
                        pr.FileNameToPrint = String.Empty
                        pr.PrintToPrinter1 = True
                        pr.PrintToPrinter2 = False
                        pr.NoPrintingAnyReport = Not ds.Tables("parametroi").Rows(0).Item("ektipwseteroimera1")


                        For printid As Object = 1 To ds.Tables("parametroi").Rows(0).Item("arithmobantigrafwnekdoseis")
                            WriteRowValues(ds, IIf(printid = 1, False, True))

                            Call DataAccess.FillNullColumnsWithDefaults(ds.Tables("xeirografesb").Rows(0), False)
                            ds.Tables("xeirografesb").Rows(0).BeginEdit()
                            ds.Tables("xeirografesb").Rows(0).Item("xeirografocopiablename") = BuildCodeString(ds, IIf(printid = 1, False, True))
                            ds.Tables("xeirografesb").Rows(0).Item("sxesiparametroicopieskodikos") = ds.Tables("parametroi").Rows(0).Item("perigrafiantigrafwn" & printid.ToString.Trim())
                            ds.Tables("xeirografesb").Rows(0).EndEdit()
                            ds.AcceptChanges()

                            System.Windows.Forms.Application.DoEvents()

                            ' Starts from the impex path. It is replaced by the copy's
                            ' diadromigirofilepathantigrafwnN only when that value is set and the
                            ' file exists. For copy 2 with a missing override file, a 10-second
                            ' alert shows the configured path and the impex layout is used.
                            tempfolderPath = ds.Tables("parametroi").Rows(0).Item("impexgirofilepath")
                            If Not AppHelper.IsNullOrEmptyValue(ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim())) Then
                                If File.Exists(ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim())) Then
                                    tempfolderPath = ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim())
                                Else
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Διαδρομή αρχείου εκτύπωσης (impex) για αντίγραφο:") & ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim()), 10000)
                                End If
                            End If

                            pr.ReportFileNames = New String() {tempfolderPath}

                            ' An empty printer name for this copy only raises a 10-second alert.
                            ' The copy is still sent to Print.
                            If ds.Tables("parametroi").Rows(0).Item("stamparismenoektipotiriantigrafwn" & printid.ToString.Trim()).ToString.Length = 0 Then
                                GridHelper.ShowTimedAlert(TranslationModule.Translate("Δεν υπάρχει στο παραστατικό ρύθμιση εκτυπωτή (Πεδίο:Πίνακας Παραμέτρων=>Ονομασία εκτυπωτή αντιγράφου"), 10000)
                            End If

                            pr.PrintingPrinters = New String() {AppHelper.ResolveAlias(CType(ds.Tables("parametroi").Rows(0).Item("stamparismenoektipotiriantigrafwn" & printid.ToString.Trim()), String))}
                            pr.CopyDescriptions = New String() {CType(ds.Tables("parametroi").Rows(0).Item("perigrafiantigrafwn" & printid.ToString.Trim()), String)}
                            If noprinting = True Then
                                AppHelper.SaveDataSetAsXml(ds, AppHelper.CombinePathSegments(Application.StartupPath, "\Setup\" & printid.ToString & ".XML"), False)
                            End If

                            res = pr.Print(ds)

                        Next
                    End If
                Else
                    ' Layout route, which prints through the report engine and may also export
                    ' each copy.
                    Dim report As DevExpress.XtraReports.UI.XtraReport
                    ' This first load only confirms that the impex layout can be found. Each copy
                    ' reloads its own layout at the loop's report assignment, replacing this
                    ' instance.
                    report = GridHelper.LoadReportLayout(impexgirofilepath, False)

                    If Not report Is Nothing Then

                        For printid As Object = 1 To ds.Tables("parametroi").Rows(0).Item("arithmobantigrafwnekdoseis")
                            WriteRowValues(ds, IIf(printid = 1, False, True))

                            Call DataAccess.FillNullColumnsWithDefaults(ds.Tables("xeirografesb").Rows(0), False)
                            ds.Tables("xeirografesb").Rows(0).BeginEdit()
                            ds.Tables("xeirografesb").Rows(0).Item("xeirografocopiablename") = BuildCodeString(ds, IIf(printid = 1, False, True))
                            ds.Tables("xeirografesb").Rows(0).Item("sxesiparametroicopieskodikos") = ds.Tables("parametroi").Rows(0).Item("perigrafiantigrafwn" & printid.ToString.Trim())
                            ds.Tables("xeirografesb").Rows(0).EndEdit()
                            ds.AcceptChanges()

                            System.Windows.Forms.Application.DoEvents()

                            ' Here the XML snapshot is taken before the layout path is chosen. The
                            ' data saved is the same as on the other routes.
                            If noprinting = True Then
                                AppHelper.SaveDataSetAsXml(ds, AppHelper.CombinePathSegments(Application.StartupPath, "\Setup\" & printid.ToString & ".XML"), False)
                            End If

                            tempfolderPath = impexgirofilepath
                            If Not AppHelper.IsNullOrEmptyValue(ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim())) Then
                                If File.Exists(ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim())) Then
                                    tempfolderPath = ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim())
                                Else
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Διαδρομή αρχείου εκτύπωσης (impex) για αντίγραφο:") & ds.Tables("parametroi").Rows(0).Item("diadromigirofilepathantigrafwn" & printid.ToString.Trim()), 10000)
                                End If
                            End If

                            ' A fresh report is loaded and bound to the whole DataSet for each
                            ' copy, so per-copy layout overrides do not leak into later copies.
                            report = GridHelper.LoadReportLayout(tempfolderPath, False)
                            report.DataSource = ds

                            ' The printer and the export folder both come from columns suffixed
                            ' with the copy number.
                            Dim stampria As String = AppHelper.ResolveAlias(CType(ds.Tables("parametroi").Rows(0).Item("stamparismenoektipotiriantigrafwn" & printid.ToString.Trim()), String))
                            Dim proswrini As String = CType(ds.Tables("parametroi").Rows(0).Item("proswrinosaxonas" & printid.ToString.Trim()), String)

                            ' Printing is skipped when the printer name is empty. A print
                            ' exception is caught per copy, so later copies still run, and that
                            ' copy's res becomes False.
                            If stampria.Length > 0 Then
                                Try
                                    res = ReportHelper.PrintReport(report, stampria, False)
                                Catch ex As Exception
                                    If printingerrors = True Then
                                        XtraMessageBox.Show("Σφάλμα κατά την εκτύπωση: " & ex.Message.ToString, TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If

                                    res = False
                                End Try
                            End If

                            ' Export is gated on the second CodeChars entry. When it does not
                            ' match, each copy shows a 10-second alert instead. When the export
                            ' runs, its result replaces the print result in res.
                            If CStr(FormLauncher.CodeChars(1)) = "61e5a8562db05dec77562a2f" Then
                                If proswrini.Length > 0 Then
                                    Try
                                        ' A missing folder only produces a warning. The export is
                                        ' still attempted, and any resulting exception is handled
                                        ' by this Try.
                                        If System.IO.Directory.Exists(proswrini) = False Then
                                            If printingerrors = True Then
                                                XtraMessageBox.Show(
                                                    String.Format(TranslationModule.Translate("{0} δεν είναι έγκυρη θέση εξαγωγής σε μορφή excel!"), proswrini), TranslationModule.Translate("Σφάλμα"),
                                                    MessageBoxButtons.OK,
                                                    MessageBoxIcon.Error
                                                )
                                            End If
                                        End If

                                        ' CByte limits copy numbers to 255. A larger number fails
                                        ' the conversion inside this Try.
                                        Dim masterFilePath As String = BuildReportFileName(ds, proswrini, CByte(printid))
                                        Dim cellMaxValueOrDescrtyteId As String = String.Empty

                                        ' The alternate path is built only when IsExpired is True
                                        ' and the issuer folder value is non-empty. It replaces
                                        ' the upper-case ".XLSX" that BuildReportFileName always
                                        ' appends. Otherwise it stays empty.
                                        If MainMenuHelper.IsExpired And xorosproswrinou.Length > 0 Then
                                            cellMaxValueOrDescrtyteId = masterFilePath.Replace(".XLSX", CallerVerifier.GetString2(-1144173060))
                                        End If

                                        ' allcolumnsN decides whether an issuer column value is
                                        ' passed as the column option or an empty string is
                                        ' passed.
                                        Dim includeAllColumns As Boolean = CType(ds.Tables("parametroi").Rows(0).Item("allcolumns" & printid.ToString.Trim()), Boolean)
                                        Dim optAllColumnsofTable As String

                                        If includeAllColumns = True Then
                                            optAllColumnsofTable = CType(ds.Tables("ekdotis").Rows(0).Item(CallerVerifier.GetString2(-1144181396)), String)
                                        Else
                                            optAllColumnsofTable = String.Empty
                                        End If

                                        Dim copiablenamefiltro As String = CType(ds.Tables("parametroi").Rows(0).Item("filtrogiacopiablenamekodikone" & printid.ToString.Trim()), String)
                                        ' The form, the path, the per-copy filter and the issuer
                                        ' folder value all go to the helper, and its Boolean
                                        ' result becomes this copy's res.
                                        res = ReportHelper.ExportReportToPdf(Me, report, masterFilePath, False, optAllColumnsofTable, copiablenamefiltro, True, cellMaxValueOrDescrtyteId, xorosproswrinou, Nothing)
                                    Catch ex As Exception
                                        If printingerrors = True Then
                                            XtraMessageBox.Show("Σφάλμα κατά την εξαγωγή αρχείου σε μορφή Excel:" & ex.Message.ToString, TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If

                                        res = False
                                    End Try
                                End If
                            Else
                                GridHelper.ShowTimedAlert(TranslationModule.Translate("Δεν υποστηρίζεται η εξαγωγή αυτού του τύπου εγγράφου"), 10000)
                            End If
                        Next

                    Else

                        ' A layout that cannot be loaded ends the call with False. The message
                        ' appears only when printingerrors is set.
                        If printingerrors = True Then
                            XtraMessageBox.Show(TranslationModule.Translate("Δεν βρέθηκε η διαδρομή του REPORT") & impexgirofilepath, TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        Return False

                    End If

                End If

                ' Returned before the Finally runs. res is a plain Boolean, so disposing ds does
                ' not change it.
                Return res

            Catch ex As Exception
                ' Any exception from fills, relations, casts or printing ends up here. It is shown
                ' only when printingerrors is True, and the call returns False.
                If printingerrors = True Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142700935) & ex.Message.ToString, TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            Finally
                ' Runs on every exit path, including the early Returns above.
                ds.Dispose()
            End Try
        Catch ex As Exception
            ' Reached only by exceptions raised inside the inner Catch or Finally. The message is
            ' shown regardless of printingerrors, and the function then ends without a Return, so
            ' it yields the Boolean default False.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142700939) & ex.Message.ToString, TranslationModule.Translate("Σφάλμα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Builds "EAA", the header date, the series, the padded copiable name, the recipient, the copy
    ''' description and the issuer code, then adds ".XLSX" and places the result in folder. Any
    ''' exception returns an empty string instead of a path.
    ''' </summary>
    Private Function BuildReportFileName(ByVal ds As DataSet, ByVal folder As String, ByVal ncopie As Byte) As String
        Try
            Dim filename As String = "EAA"

            ' The header date is written as yyyyMMdd, giving eight digits.
            filename = filename & Format(ds.Tables("xeirografesb").Rows(0).Item("imerominia"), "yyyyMMdd")
            ' Dots are removed from the series and an underscore follows it. For example, "A.1"
            ' becomes "A1_".
            filename = filename & CType(ds.Tables("xeirografesb").Rows(0).Item("sirakatallilou").ToString.Replace(".", String.Empty), String) & "_"
            ' PadRight only lengthens. "INV" becomes "INV_________", 12 characters, while longer
            ' names are kept whole. ReplaceKnownTokens runs on the padded text.
            filename = filename & AppHelper.ReplaceKnownTokens(CType(ds.Tables("parametroi").Rows(0).Item("copiablename").ToString.PadRight(12, "_"c), String), "_")
            ' The recipient value is left-padded with zeros to at least 6 characters, so "42"
            ' becomes "000042", followed by "_".
            filename = filename & CType(ds.Tables("xeirografesb").Rows(0).Item("onomateponimolioparaliptismil").ToString.PadLeft(6, "0"c), String) & "_"

            ' Spaces in the copy description become underscores before token replacement.
            Dim cname As String = AppHelper.ReplaceKnownTokens(CType(ds.Tables("parametroi").Rows(0).Item("perigrafiantigrafwn" & ncopie.ToString.Trim()).ToString.Replace(" "c, "_"c), String), "_")

            ' The description is cut to 20 characters and then padded, so this part is always
            ' exactly 20 characters. For example, "Copy_one" becomes "Copy_one" followed by 12
            ' underscores.
            If cname.Length > 20 Then
                cname = cname.Substring(0, 20)
            End If

            cname = cname.PadRight(20, "_"c)

            filename = filename & cname
            ' The issuer code ends the name, with its spaces turned into underscores.
            filename = filename & AppHelper.RemoveFormattingChars(CType(ds.Tables("ekdotis").Rows(0).Item("arxiokwdikosxeflora").ToString.Replace(" "c, "_"c), String), "_")

            ' Assigning to the function name sets the return value. The ".XLSX" suffix is always
            ' upper case, which the alternate-path Replace in PrintReports relies on.
            BuildReportFileName = AppHelper.CombinePathSegments(folder, filename & ".XLSX")

        Catch ex As Exception
            ' An empty string is returned on any failure while reading or formatting the row
            ' values.
            Return String.Empty
        End Try

    End Function

End Class
