' Prints grouped reports from the items grid and runs the closing step of an entry on this form.
' RunProcess disables the panel and calls PrintReports when a code character matches and NeoStone
' is set. It then opens an amount keypad or writes Balance and TotalAmount into
' ProcessingState.PrimaryRecord before calling ShowDifference and CompleteEntry. PrintReports
' builds a one-row header table and copies the grid's table. It reads report definitions through
' SqlClient or OleDb, filters rows for each definition through BuildRowTable, prints, and on
' success calls SyncRowValues to update the grid. The remaining handlers refresh totals, check
' edited values against the database and number the row indicators.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set at the start of RunProcess and read in its Finally block to compute _elapsed for the
    ''' timing log.
    ''' </summary>
    Private mStarTime As DateTime
    ''' <summary>
    ''' While True, OnFocusedRowChanged returns at once and does no totals, pricing or
    ''' selection-form work.
    ''' </summary>
    Public PerformAction As Boolean
    ''' <summary>
    ''' When True, PrintReports writes each report dataset with its schema to an XML file under the
    ''' startup folder before every print call.
    ''' </summary>
    Private WriteXmlFiles As Boolean
    ''' <summary>
    ''' Holds the find-box text of the last SearchLookUpEdit that closed, as set by CaptureFindText.
    ''' </summary>
    Private mFindFilterText As String
    ''' <summary>
    ''' PrintReports reads this through ServiceRegistry.GetMainForm2() rather than Me; together with
    ''' CodeChars(8) it selects ImportService lookups over scalar queries.
    ''' </summary>
    Public UseLookupNames As Boolean
    ''' <summary>
    ''' Written into the first row of the header copy in daePoleis, and that cell then feeds the
    ''' first name lookup.
    ''' </summary>
    Public StoneNum As Integer
    ''' <summary>
    ''' RunProcess calls PrintReports only when this is True and one of the two code characters
    ''' matches.
    ''' </summary>
    Private NeoStone As Boolean
    ''' <summary>
    ''' Rebuilt on each PrintReports call; it holds the header table as first loaded (plus StoneNum)
    ''' and a null-filled copy of the grid rows.
    ''' </summary>
    Private daePoleis As DataSet
    ''' <summary>
    ''' Last value that ValidateEditor accepted for its first checked column.
    ''' </summary>
    Private mValidatedCode As String
    ''' <summary>
    ''' When True, a change of focused row also calls ShowRowSummary for the new row.
    ''' </summary>
    Public pelatologio As Boolean

    ''' <summary>
    ''' LoadTotals errors are swallowed, and the Finally block makes pricing and the selection-form
    ''' refresh run even when LoadTotals throws.
    ''' </summary>
    Private Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)

        If PerformAction Then Exit Sub

        Try
            Try
                LoadTotals()
            Catch
            End Try
        Finally
            ApplyQuantityPrice(ItemsGridView.FocusedRowHandle, False)
            If pelatologio Then
                ShowRowSummary(ItemsGridView.FocusedRowHandle)
            End If
            ' When the item selection form is open, the focused row's product id is pushed to it
            ' and its items are reloaded; if that cell is Nothing and the grid has rows, a
            ' 4-second alert is shown instead.
            If ServiceRegistry.GetItemSelectionForm2() Is Nothing = False Then
                If ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))) Is Nothing Then
                    If ItemsGridView.DataRowCount > 0 Then
                        GridHelper.ShowAlertIfEnabled(CallerVerifier.GetString2(-1143024134), 4000)
                    End If
                Else
                    ServiceRegistry.GetItemSelectionForm2().ProductId = AppHelper.ToInt32Safe(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))
                    ServiceRegistry.GetItemSelectionForm2().LoadItems()
                End If
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Elapsed time is measured across the whole method, printing included, and is written to
    ''' ReportContext.PrintJobRunner.TimingLog in the Finally block.
    ''' </summary>
    Private Sub RunProcess()

        mStarTime = Now()

        Try

            ' The panel stays disabled while processing runs and is re-enabled in Finally on every
            ' exit, so input is blocked only during the work.
            ContentPanel.Enabled = False

            ' Print errors are caught here on their own, so a failed print still lets the amount
            ' and completion steps below run.
            Try
                ' VB Or and And do not short-circuit, so both code characters are read even when
                ' NeoStone is False.
                If (FormLauncher.CodeChars(7) = CallerVerifier.GetString2(-1144101506) Or FormLauncher.CodeChars(8) = CallerVerifier.GetString2(-1144101506)) And NeoStone Then
                    PrintReports()
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

            ' Keypad path: the starting amount is the open Balance once something is paid,
            ' otherwise the NameEdit value; for example, PaidAmount 5 with Balance 12.40 starts
            ' the keypad at 12.40.
            If OptionA Then

                If ProcessingState.PrimaryRecord.PaidAmount > 0 Then
                    AmountE = ProcessingState.PrimaryRecord.Balance
                Else
                    AmountE = CDec(NameEdit.EditValue)
                End If

                ' A new keypad is created and owned by this form only when ActivateOwnedForm
                ' returns False.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143023892)) Then
                    Dim keypad As New AmountKeypadForm(AmountE)

                    MyBase.AddOwnedForm(keypad)
                    keypad.Show()
                End If

            ElseIf ProcessingState.PrimaryRecord.CustomerId > 0 Then

                ' Balance is the entered total minus what is already paid, rounded to 2 places
                ' away from zero; for example, 20.125 - 5 = 15.125 becomes 15.13.
                ProcessingState.PrimaryRecord.Balance = CDec(Math.Round(CodeEdit.EditValue - ProcessingState.PrimaryRecord.PaidAmount, 2, MidpointRounding.AwayFromZero))
                ProcessingState.PrimaryRecord.TotalAmount = CDec(CodeEdit.EditValue)
                ShowDifference()
                CompleteEntry(False)

            Else

                ' Without a customer, the whole entered total is treated as the open balance.
                ProcessingState.PrimaryRecord.Balance = CDec(CodeEdit.EditValue)
                ProcessingState.PrimaryRecord.TotalAmount = CDec(CodeEdit.EditValue)
                ShowDifference()
                CompleteEntry(False)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ContentPanel.Enabled = True
            SearchEdit.Select()
            _elapsed = Now.Subtract(mStarTime)
            ' Seconds are rounded to 3 decimals before concatenation; for example, 1.23456 s is
            ' logged as 1.235.
            ReportContext.PrintJobRunner.TimingLog = CallerVerifier.GetString2(-1143024299) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)
        End Try

    End Sub

    ''' <summary>
    ''' Each definition row read from the database names a key, a value, a copy count, a printer and
    ''' a report file. For each one, the matching grid rows are turned into a dataset and printed,
    ''' and the grid is synced when printing succeeds.
    ''' </summary>
    Private Sub PrintReports()

        Dim dtPoleis As DataTable
        Dim dr As SqlDataReader = Nothing
        Dim drOle As OleDbDataReader = Nothing
        Dim PRNT As AlnoLin.Printing.PrintReport
        Dim cntPrint As Integer
        Dim dsn As DataSet
        Dim dtMembers As DataTable
        Dim dtOrder As DataTable
        Dim cnt As Integer
        Dim dtTemp As DataTable
        Dim dtVersionMitroo As DataTable
        Dim statusPrint As Boolean
        Dim dtMika As DataTable

        Try
            ' An empty grid ends the method before any query runs or any alert is shown.
            If ItemsGridView.DataRowCount = 0 Then Exit Sub

            daePoleis = New DataSet()
            ' A copy is added to daePoleis before dtPoleis is renamed and widened, so daePoleis
            ' keeps only the original columns while dtPoleis gains the added ones.
            dtPoleis = DataAccess2.FillDataTable(BuildHeaderText(), CallerVerifier.GetString2(-1144747002))
            daePoleis.Tables.Add(dtPoleis.Copy)
            dtPoleis.TableName = CallerVerifier.GetString2(-1144110655)

            daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0).BeginEdit()
            daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144118778)) = StoneNum
            daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0).EndEdit()

            ' One integer column and eleven string columns are added to the header table and
            ' filled below from lookups, the date and the time.
            DataAccess.AddIntColumn(dtPoleis, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144099841), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144046671), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144184623), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144118336), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144342076), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144745207), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144745198), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144258423), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144744709), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144099425), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtPoleis, CallerVerifier.GetString2(-1144744764), False, 0, String.Empty, String.Empty, -1)

            dtPoleis.Rows(0).BeginEdit()
            ' The first added column gets a fixed value here, and that value is copied into
            ' another added column just before EndEdit.
            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144101327)) = CallerVerifier.GetString2(-1144099316)

            ' Names come from ImportService only when the MainForm2 slot enables it and code character 8
            ' matches. Otherwise each name is read with a scalar query.
            If ServiceRegistry.GetMainForm2().UseLookupNames And FormLauncher.CodeChars(8) = CallerVerifier.GetString2(-1144101506) Then
                dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144099841)) = ImportService.GetPeriodName(CInt(daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144118778))))
                dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144342076)) = ImportService.GetCustomerName(CInt(daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144396810))))
                dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144745207)) = ImportService.GetSupplierName(CInt(daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144226630))))
            Else
                CachedText = CallerVerifier.GetString2(-1144744745) & daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144100262)
                dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144099841)) = DataAccess2.ExecuteScalarString(CachedText)
                CachedText = CallerVerifier.GetString2(-1144744858) & daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144396810)) & CallerVerifier.GetString2(-1144100262)
                dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144342076)) = DataAccess2.ExecuteScalarString(CachedText)
                CachedText = CallerVerifier.GetString2(-1144744924) & daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144226630)) & CallerVerifier.GetString2(-1144100262)
                dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144745207)) = DataAccess2.ExecuteScalarString(CachedText)
            End If

            ' This name is always read with a scalar query, whichever branch filled the three
            ' names above.
            CachedText = CallerVerifier.GetString2(-1144744461) & daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144216835)) & CallerVerifier.GetString2(-1144100262)
            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144046671)) = DataAccess2.ExecuteScalarString(CachedText)

            dtTemp = Nothing
            ' A failed load shows a translated alert but does not stop printing; dtTemp then stays
            ' Nothing and is left out of every dataset.
            Try
                CachedText = CallerVerifier.GetString2(-1144744516) & daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144216835)) & CallerVerifier.GetString2(-1144100262)
                dtTemp = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144743712))
            Catch
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144743733)), 10000)
            End Try

            CachedText = CallerVerifier.GetString2(-1144743852) & daePoleis.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144397593)) & CallerVerifier.GetString2(-1144100262)
            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144745198)) = DataAccess2.ExecuteScalarString(CachedText)
            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144099425)) = AppHelper.GetTodayShortDate()
            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144744764)) = AppHelper.GetTimeOfDayText()
            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144744709)) = dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144101327))
            dtPoleis.Rows(0).EndEdit()
            ' Runs after EndEdit so that any lookup that returned null is replaced with a column
            ' default before the header is copied.
            DataAccess.FillNullColumnsWithDefaults(dtPoleis.Rows(0), False)

            dtMika = DirectCast(ItemsGridView.DataSource, DataView).Table
            ' The grid's own table is copied, so the null filling and row filtering below never
            ' touch the bound data.
            dtMembers = dtMika.Copy
            dtMembers.TableName = CallerVerifier.GetString2(-1144746991)

            For Each row As DataRow In dtMembers.Rows
                DataAccess.FillNullColumnsWithDefaults(row, False)
            Next

            ' daePoleis gets yet another copy, which leaves dtMembers free to be filtered by
            ' BuildRowTable.
            daePoleis.Tables.Add(dtMembers.Copy)

            ' Loaded once and copied into every dataset.
            dtVersionMitroo = DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252))
            cnt = 0
            cntPrint = 0

            CachedText = CallerVerifier.GetString2(-1144743453) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)

            ' IsDirty selects the SqlClient reader from DataAccess, otherwise an OleDb reader from
            ' DataAccess2; both loops below do the same work, so a change to one must be mirrored
            ' in the other.
            If DataAccess.IsDirty Then
                ' Sql
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, CachedText, True)

                If dr.HasRows Then

                    While dr.Read

                        ' cnt counts every definition read, including those skipped because
                        ' BuildRowTable returned Nothing.
                        cnt += 1

                        ' A definition whose key matches no member rows, or whose row build
                        ' throws, is skipped and is not counted as printed.
                        dtOrder = BuildRowTable(CInt(dr(CallerVerifier.GetString2(-1144101327))), dtMembers)
                        If dtOrder IsNot Nothing Then
                            dsn = New DataSet
                            ' The shared header row is stamped with this definition's value before
                            ' being copied, so each dataset carries its own value while later
                            ' stamps leave earlier copies unchanged.
                            dtPoleis.Rows(0).BeginEdit()
                            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144258423)) = dr(CallerVerifier.GetString2(-1144747068))
                            dtPoleis.Rows(0).EndEdit()

                            dsn.Tables.Add(dtPoleis.Copy)
                            If dtTemp IsNot Nothing Then dsn.Tables.Add(dtTemp.Copy)
                            dsn.Tables.Add(dtOrder.Copy)
                            dsn.Tables.Add(dtVersionMitroo.Copy)

                            'Set print
                            PRNT = New AlnoLin.Printing.PrintReport

                            ' Reset per definition; a copy count of zero or less runs no
                            ' iterations, leaves statusPrint True, and the definition is counted
                            ' and synced as printed.
                            statusPrint = True

                            'Στοιχεία εκτύπωσης
                            For nn = 1 To dr(CallerVerifier.GetString2(-1144743607))

                                'Εκτύπωση
                                PRNT.PrintToFile = False
                                ' Each iteration prints one copy, and the copy description is the
                                ' value followed by the iteration number; for example, value A on
                                ' pass 2 gives A2.
                                PRNT.FileNameToPrint = String.Empty
                                PRNT.PrintToPrinter1 = True
                                PRNT.NoPrintingAnyReport = False
                                PRNT.NumberΟfCopies = 1
                                PRNT.PrintingPrinters = {dr(CallerVerifier.GetString2(-1144743612))}
                                PRNT.ReportFileNames = {dr(CallerVerifier.GetString2(-1144743638))}
                                PRNT.CopyDescriptions = {dr(CallerVerifier.GetString2(-1144747068)) & nn.ToString}

                                ' The file name joins the key, the value and the pass number, so
                                ' each copy gets its own file; WriteSchema stores column types
                                ' with the data.
                                If WriteXmlFiles Then dsn.WriteXml(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144743622) & dr(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144076964) & dr(CallerVerifier.GetString2(-1144747068)).ToString & nn.ToString & CallerVerifier.GetString2(-1144109581)), System.Data.XmlWriteMode.WriteSchema)

                                ' Only the last pass's result survives, so an earlier failed copy
                                ' followed by a successful one still counts as printed.
                                statusPrint = PRNT.Print(dsn)

                            Next

                            ' After a successful print, the grid rows for this definition's key
                            ' are synced.
                            If statusPrint Then
                                cntPrint += 1
                                SyncRowValues(ItemsGridView, CInt(dr(CallerVerifier.GetString2(-1144101327))))
                            End If
                        End If

                    End While
                Else
                    ' No definitions: an alert is shown and the method exits, and Finally still
                    ' closes the reader.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144743627)), 10000)
                    Exit Sub
                End If

            Else

                ' OleDb
                drOle = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, CachedText, True)

                If drOle.HasRows Then

                    While drOle.Read

                        cnt += 1

                        dtOrder = BuildRowTable(CInt(drOle(CallerVerifier.GetString2(-1144101327))), dtMembers)
                        If dtOrder IsNot Nothing Then
                            dsn = New DataSet
                            ' Same per-definition steps as the SqlClient loop, reading from the
                            ' OleDb reader.
                            dtPoleis.Rows(0).BeginEdit()
                            dtPoleis.Rows(0)(CallerVerifier.GetString2(-1144258423)) = drOle(CallerVerifier.GetString2(-1144747068))
                            dtPoleis.Rows(0).EndEdit()

                            dsn.Tables.Add(dtPoleis.Copy)
                            If dtTemp IsNot Nothing Then dsn.Tables.Add(dtTemp.Copy)
                            dsn.Tables.Add(dtOrder.Copy)
                            dsn.Tables.Add(dtVersionMitroo.Copy)

                            'Set print
                            PRNT = New AlnoLin.Printing.PrintReport

                            statusPrint = True

                            'Στοιχεία εκτύπωσης
                            For nn = 1 To drOle(CallerVerifier.GetString2(-1144743607))

                                'Εκτύπωση
                                PRNT.PrintToFile = False
                                PRNT.FileNameToPrint = String.Empty
                                PRNT.PrintToPrinter1 = True
                                PRNT.NoPrintingAnyReport = False
                                PRNT.NumberΟfCopies = 1
                                PRNT.PrintingPrinters = {drOle(CallerVerifier.GetString2(-1144743612))}
                                PRNT.ReportFileNames = {drOle(CallerVerifier.GetString2(-1144743638))}
                                PRNT.CopyDescriptions = {drOle(CallerVerifier.GetString2(-1144747068)) & nn.ToString}

                                If WriteXmlFiles Then dsn.WriteXml(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144743622) & drOle(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144076964) & drOle(CallerVerifier.GetString2(-1144747068)).ToString & nn.ToString & CallerVerifier.GetString2(-1144109581)), System.Data.XmlWriteMode.WriteSchema)

                                ' As in the SqlClient loop, statusPrint keeps only the last copy's
                                ' result.
                                statusPrint = PRNT.Print(dsn)

                            Next

                            If statusPrint Then
                                cntPrint += 1
                                SyncRowValues(ItemsGridView, CInt(drOle(CallerVerifier.GetString2(-1144101327))))
                            End If
                        End If

                    End While
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144743627)), 10000)
                    Exit Sub
                End If

            End If

            ' Any printed definition gives a success alert with an image; otherwise a timed
            ' message is shown, chosen by whether any definitions were read.
            If cntPrint > 0 Then
                GridHelper.ShowAlert(Me, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144743340)), ImageResources.LoadBitmap044())
            ElseIf cntPrint = 0 And cnt = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144743421)), 10000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144742994)), 10000)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Both readers are closed here on every exit, including the early Exit Sub paths and
            ' exceptions.
            If dr IsNot Nothing Then dr.Close()
            If drOle IsNot Nothing Then drOle.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sets RowFilter on the table's shared DefaultView, so the filter stays on dtMembers after
    ''' return; each call replaces it. The filtered rows are copied to a new table, which is widened
    ''' and filled per row. Any exception returns Nothing, and PrintReports then skips that
    ''' definition without an alert.
    ''' </summary>
    Private Function BuildRowTable(ByVal InputNumf As Integer, ByVal dtbl As DataTable) As DataTable
        Try
            Dim DvwData As DataView = dtbl.DefaultView
            DvwData.RowFilter = CallerVerifier.GetString2(-1144745252) & CStr(InputNumf) & CallerVerifier.GetString2(-1144745309)
            ' No matching rows returns Nothing, so the caller prints nothing for this key.
            If DvwData.Count > 0 Then
                Dim dtbl1v = DvwData.ToTable.Copy
                dtbl1v.TableName = CallerVerifier.GetString2(-1144745337)

                DataAccess.AddStringColumn(dtbl1v, CallerVerifier.GetString2(-1144246835), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbl1v, CallerVerifier.GetString2(-1144745368), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbl1v, CallerVerifier.GetString2(-1144234618), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbl1v, CallerVerifier.GetString2(-1144745347), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDecimalColumn(dtbl1v, CallerVerifier.GetString2(-1144745406), True, String.Empty, 0D, -1)

                Dim query As String
                For Each row As DataRow In dtbl1v.Rows
                    row.BeginEdit()
                    ' Two names are read with one scalar query per row each, so the number of
                    ' queries grows with the number of matching rows.
                    query = CallerVerifier.GetString2(-1144745417) & row(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                    row(CallerVerifier.GetString2(-1144246835)) = DataAccess2.ExecuteScalarString(query)
                    query = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144744964), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144745011) & row(CallerVerifier.GetString2(-1144212466)) & CallerVerifier.GetString2(-1144100262)
                    row(CallerVerifier.GetString2(-1144745368)) = DataAccess2.ExecuteScalarString(query)
                    row(CallerVerifier.GetString2(-1144234618)) = CallerVerifier.GetString2(-1144234618)
                    ' The separator is a fixed line of 50 dashes.
                    row(CallerVerifier.GetString2(-1144745347)) = New String("-"c, 50)
                    ' The decimal column is the difference of the same two grid columns that
                    ' SyncRowValues equalizes; for example, 10 and 4 give 6.
                    row(CallerVerifier.GetString2(-1144745406)) = row(CallerVerifier.GetString2(-1144126548)) - row(CallerVerifier.GetString2(-1144746541))
                    row.EndEdit()
                Next

                Return dtbl1v
            Else
                Return Nothing
            End If
        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Walks every data row and, for rows whose key equals VoucherNum and whose second amount is
    ''' below the first, copies the first amount into the second, so the difference that
    ''' BuildRowTable prints becomes zero. An error shows an alert and ends the loop at the failing
    ''' row.
    ''' </summary>
    Public Sub SyncRowValues(ByVal view As GridView, ByVal VoucherNum As Integer)

        Try

            For dr As Integer = 0 To view.DataRowCount - 1

                ' Rows with DBNull in the key column are skipped before the comparisons, which are
                ' late-bound on Object values.
                If Not view.GetRowCellValue(dr, view.Columns(CallerVerifier.GetString2(-1144747068))) Is DBNull.Value Then

                    If view.GetRowCellValue(dr, view.Columns(CallerVerifier.GetString2(-1144746541))) < view.GetRowCellValue(dr, view.Columns(CallerVerifier.GetString2(-1144126548))) And view.GetRowCellValue(dr, view.Columns(CallerVerifier.GetString2(-1144747068))) = VoucherNum Then

                        ' The write is wrapped in Begin/EndUpdate, then the editor is closed and
                        ' the row update is pushed to the data source.
                        view.BeginUpdate()
                        view.SetRowCellValue(dr, view.Columns(CallerVerifier.GetString2(-1144746541)), view.GetRowCellValue(dr, view.Columns(CallerVerifier.GetString2(-1144126548))))
                        view.EndUpdate()
                        view.CloseEditor()
                        view.UpdateCurrentRow()

                    End If

                End If

            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the difference display whenever a refresh is requested.
    ''' </summary>
    Private Sub OnRefreshRequested(sender As Object, e As EventArgs)
        ShowDifference()
    End Sub

    ''' <summary>
    ''' Keeps the lookup view's find text when the popup closes, so it is still available after the
    ''' editor loses it.
    ''' </summary>
    Private Sub CaptureFindText(ByVal sender As Object, ByVal e As CloseUpEventArgs)
        mFindFilterText = DirectCast(sender, SearchLookUpEdit).Properties.View.FindFilterText
    End Sub

    ''' <summary>
    ''' Two separate checks. The first column is accepted only when a scalar count for the value is
    ''' above zero; single quotes are doubled first. For the product column, and only when
    ''' CodeChars(0) matches, an id whose flag is set is rejected. Any exception is swallowed,
    ''' leaving the value as validated so far.
    ''' </summary>
    Private Sub ValidateEditor(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs)
        Try
            Dim id As Integer
            Dim view As GridView = DirectCast(sender, GridView)

            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144309511) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143023874) & e.Value.ToString.Replace("'", "''") & CallerVerifier.GetString2(-1144101318)
                RowIndex = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                ' A count of zero or less marks the value invalid with a translated message; a
                ' positive count stores it in mValidatedCode.
                If RowIndex > 0 Then
                    mValidatedCode = CStr(e.Value)
                Else
                    e.Valid = False
                    e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1143023942))
                End If
            Else
                ' Any other focused column clears IsEnabledJ.
                IsEnabledJ = False
            End If

            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144315611) And FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then
                IsBusy = False
                id = 0
                ' Null or empty input leaves id at 0, and e is then left untouched.
                If Not AppHelper.IsNullOrEmptyValue(e.Value) Then id = CInt(e.Value)
                If id > 0 Then
                    ' When logged in, the flag comes from the cached ProductTable through
                    ' Rows.Find on its key; otherwise it comes from a scalar query.
                    If MainMenuHelper.IsLoggedIn Then
                        Dim row As DataRow = TableLoader.ProductTable.Rows.Find(id)
                        If row IsNot Nothing Then IsBusy = CBool(row(CallerVerifier.GetString2(-1144227144)))
                    Else
                        IsBusy = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1143023669) & CStr(id) & CallerVerifier.GetString2(-1144100262))
                    End If
                    If IsBusy Then
                        e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1143019506))
                        e.Valid = False
                    Else
                        e.ErrorText = String.Empty
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub DrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs)
        ' Only data rows are numbered; negative handles, such as group rows, keep their default
        ' text. Handles are 0-based, so handle 0 shows 1.
        If e.Info.IsRowIndicator And (e.RowHandle >= 0) Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

End Class
