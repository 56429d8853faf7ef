' Fills and reshapes the rows of the offers details table in a DataSet through a fixed chain of
' passes over the same rows. Early passes clear fields, compute rounded totals and pick column
' sets from each row's Series1. A header pass copies twelve values from the first row of one of
' three header tables. Two passes run a query per row and spread its result rows into numbered
' columns. Later passes read columns written by earlier ones, so the order of the passes is part
' of the logic; each pass reports its own failure as a timed alert, and the next pass still runs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataSetLoader
    Inherits Object


    ''' <summary>
    ''' Changes the DataSet in place: every edit lands in the tables of sourceData, and the
    ''' reference itself is never reassigned. Expects the table
    ''' OffersFromPurchaseOrders_Details_UpTr and, depending on the rows' Series1 values,
    ''' OffersFromPurchaseOrders_Header, PosSalesHeader or CustomerSupplier_Data, each with at least
    ''' one row. Returns early, skipping all later passes, when a per-row query yields Nothing.
    ''' </summary>
    Private Shared Sub ProcessDataSet(ByRef sourceData As System.Data.DataSet)
        ' This outer handler only catches what escapes the per-pass handlers, and it shows just
        ' the exception message with no prefix to say which pass failed.
        Try

            Dim detailsTable As System.Data.DataTable
            ' The row variables are typed Object, so column reads, arithmetic and comparisons on
            ' them are late bound and resolved at run time from the stored values.
            Dim deleteRow As Object
            Dim quantityRow As Object
            Dim seriesRow As Object
            Dim headerRow As Object
            Dim balanceRow As Object
            Dim swapRow As Object
            Dim sumRow As Object
            Dim productionRow As Object
            Dim columnPrefix As String
            Dim dsapologion As DataTable


            ' Every later pass loops over this same table; if the name is not in the DataSet this
            ' yields Nothing and the loops below fail through their handlers.
            detailsTable = sourceData.Tables("OffersFromPurchaseOrders_Details_UpTr")

            Try
                ' Pass 1: a row whose ForDelete is 0 has ForDelete, PDAID, ProductID,
                ' poreqdetailid and Serials cleared to DBNull; other rows are left as they are.
                For Each deleteRow In detailsTable.Rows
                    ' The comparison is late bound, so ForDelete must hold a value comparable with
                    ' 0; for example, 0 clears the row's fields and 1 keeps them.
                    If deleteRow("ForDelete") = 0 Then
                        ' Each edit block in this method follows the same order: Delete on the
                        ' row, then the assignments, then AcceptChanges and, in most blocks,
                        ' RejectChanges. Keep that order when adding a block so the row ends in
                        ' the same state as in the other passes.
                        deleteRow.Delete()
                        deleteRow("ForDelete") = DBNull.Value
                        deleteRow("PDAID") = DBNull.Value
                        deleteRow("ProductID") = DBNull.Value
                        deleteRow("poreqdetailid") = DBNull.Value
                        deleteRow("Serials") = DBNull.Value
                        deleteRow.AcceptChanges()
                        deleteRow.RejectChanges()
                    End If
                Next

            Catch ex As Exception
                ' A failure stops this pass for the remaining rows, shows the alert for 10000 ms
                ' and lets the next pass run.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144505385) & ex.Message.ToString, 10000)
            End Try

            Try

                ' Pass 2: on every row, three total columns are each recomputed as the sum of four
                ' other columns of the same row.
                For Each quantityRow In detailsTable.Rows

                    quantityRow.Delete()
                    ' Rounds to 2 decimals with midpoint away from zero: parts 1, 0.5, 0.5 and
                    ' 0.125 sum to 2.125 and store 2.13, where the default banker's rounding would
                    ' give 2.12.
                    quantityRow(CallerVerifier.GetString2(-1143968882)) = Math.Round(quantityRow(CallerVerifier.GetString2(-1143968903)) + quantityRow(CallerVerifier.GetString2(-1143968936)) + quantityRow(CallerVerifier.GetString2(-1143968961)) + quantityRow(CallerVerifier.GetString2(-1143968994)), 2, MidpointRounding.AwayFromZero)
                    quantityRow(CallerVerifier.GetString2(-1143968515)) = Math.Round(quantityRow(CallerVerifier.GetString2(-1143968608)) + quantityRow(CallerVerifier.GetString2(-1143968609)) + quantityRow(CallerVerifier.GetString2(-1143968650)) + quantityRow(CallerVerifier.GetString2(-1143968723)), 2, MidpointRounding.AwayFromZero)
                    quantityRow(CallerVerifier.GetString2(-1143968764)) = Math.Round(quantityRow(CallerVerifier.GetString2(-1143968311)) + quantityRow(CallerVerifier.GetString2(-1143968350)) + quantityRow(CallerVerifier.GetString2(-1143968357)) + quantityRow(CallerVerifier.GetString2(-1143968388)), 2, MidpointRounding.AwayFromZero)
                    quantityRow.AcceptChanges()
                    quantityRow.RejectChanges()


                Next

            Catch ex As Exception
                ' The alert texts differ per pass (ΔΕΛΟΙΠΑ, ΔΕΛΟΙΠΑ1, ΔΕΛΟΙΠΑ3, ΔΕΛΟΙΠΑ4), so the
                ' pass that failed can be told from the message.
                GridHelper.ShowTimedAlert("Πρόβλημα στο ΔΕΛΟΙΠΑ" & ex.Message.ToString, 10000)
            End Try

            Try


                ' Pass 3: Series1 decides which of two column sets receives the same three source
                ' values; Series1 = 2 fills one set, and any other value fills the other. The sum
                ' pass later reads the third column of whichever set was filled.
                For Each seriesRow In detailsTable.Rows

                    ' Only the value 2 selects this branch; 1, 0 or any other number goes to the
                    ' Else branch.
                    If seriesRow("Series1") = 2 Then

                        seriesRow.Delete()
                        ' In this branch both marker columns get the same value, while the Else
                        ' branch writes a different value into the first marker column.
                        seriesRow(CallerVerifier.GetString2(-1143968456)) = CallerVerifier.GetString2(-1143968491)
                        seriesRow(CallerVerifier.GetString2(-1143968014)) = CallerVerifier.GetString2(-1143968491)
                        seriesRow(CallerVerifier.GetString2(-1143968087)) = seriesRow(CallerVerifier.GetString2(-1143968136))
                        seriesRow(CallerVerifier.GetString2(-1143968203)) = seriesRow(CallerVerifier.GetString2(-1143967806))
                        seriesRow(CallerVerifier.GetString2(-1143967867)) = seriesRow(CallerVerifier.GetString2(-1143967914))
                        seriesRow.AcceptChanges()
                        seriesRow.RejectChanges()
                    Else

                        seriesRow.Delete()
                        seriesRow(CallerVerifier.GetString2(-1143968456)) = CallerVerifier.GetString2(-1143967268)
                        seriesRow(CallerVerifier.GetString2(-1143967299)) = CallerVerifier.GetString2(-1143968491)
                        seriesRow(CallerVerifier.GetString2(-1143967340)) = seriesRow(CallerVerifier.GetString2(-1143968136))
                        seriesRow(CallerVerifier.GetString2(-1143967429)) = seriesRow(CallerVerifier.GetString2(-1143967806))
                        seriesRow(CallerVerifier.GetString2(-1143966992)) = seriesRow(CallerVerifier.GetString2(-1143967914))
                        seriesRow.AcceptChanges()
                        ' Unlike the Series1 = 2 branch, this branch also accepts changes on the
                        ' whole DataSet, not only on this row.
                        sourceData.AcceptChanges()


                    End If

                    ' Runs for every row after either branch, passing the row and its current
                    ' Series1.
                    ResetRowValues(seriesRow, seriesRow("Series1"))

                Next

            Catch ex As Exception
                GridHelper.ShowTimedAlert("Πρόβλημα στο ΔΕΛΟΙΠΑ1" & ex.Message.ToString, 10000)
            End Try

            Try
                ' Pass 4: copies the same twelve columns into the row from row 0 of a table chosen
                ' by Series1. A value of 2 takes OffersFromPurchaseOrders_Header, 1 takes
                ' PosSalesHeader, and anything else takes CustomerSupplier_Data. Only the first
                ' row of that table is read, so every detail row with the same Series1 receives
                ' identical values.
                For Each headerRow In detailsTable.Rows

                    If headerRow("Series1") = 2 Then

                        headerRow.Delete()
                        ' Rows(0) must exist in the chosen table; an empty table throws here, the
                        ' alert shows, and this pass is skipped for all remaining rows.
                        headerRow(CallerVerifier.GetString2(-1143966759)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1143966796))
                        headerRow(CallerVerifier.GetString2(-1143966871)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1144105735))
                        headerRow(CallerVerifier.GetString2(-1143966910)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1144106143))
                        headerRow(CallerVerifier.GetString2(-1143966931)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1144118419))
                        headerRow(CallerVerifier.GetString2(-1143966968)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1144118279))
                        headerRow(CallerVerifier.GetString2(-1143966489)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1143966550))
                        headerRow(CallerVerifier.GetString2(-1143966579)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1143966604))
                        headerRow(CallerVerifier.GetString2(-1143966685)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1143966702))
                        headerRow(CallerVerifier.GetString2(-1143966223)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1143966300))
                        headerRow(CallerVerifier.GetString2(-1143966305)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1144118336))
                        headerRow(CallerVerifier.GetString2(-1143966346)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1144118350))
                        headerRow(CallerVerifier.GetString2(-1143966377)) = sourceData.Tables("OffersFromPurchaseOrders_Header").Rows(0)(CallerVerifier.GetString2(-1143384002))
                        headerRow.AcceptChanges()
                        sourceData.AcceptChanges()
                    ElseIf headerRow("Series1") = 1 Then

                        ' This branch, unlike the other two, does not call AcceptChanges on the
                        ' whole DataSet.
                        headerRow.Delete()
                        headerRow(CallerVerifier.GetString2(-1143966759)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1143966796))
                        headerRow(CallerVerifier.GetString2(-1143966871)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1144105735))
                        headerRow(CallerVerifier.GetString2(-1143966910)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1144106143))
                        headerRow(CallerVerifier.GetString2(-1143966931)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1144118419))
                        headerRow(CallerVerifier.GetString2(-1143966968)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1144118279))
                        headerRow(CallerVerifier.GetString2(-1143966489)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1143966550))
                        headerRow(CallerVerifier.GetString2(-1143966579)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1143966604))
                        headerRow(CallerVerifier.GetString2(-1143966685)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1143966702))
                        headerRow(CallerVerifier.GetString2(-1143966223)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1143966300))
                        headerRow(CallerVerifier.GetString2(-1143966305)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1144118336))
                        headerRow(CallerVerifier.GetString2(-1143966346)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1144118350))
                        headerRow(CallerVerifier.GetString2(-1143966377)) = sourceData.Tables("PosSalesHeader").Rows(0)(CallerVerifier.GetString2(-1143384002))
                        headerRow.AcceptChanges()
                    Else
                        headerRow.Delete()
                        headerRow(CallerVerifier.GetString2(-1143966759)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1143966796))
                        headerRow(CallerVerifier.GetString2(-1143966871)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1144105735))
                        headerRow(CallerVerifier.GetString2(-1143966910)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1144106143))
                        headerRow(CallerVerifier.GetString2(-1143966931)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1144118419))
                        headerRow(CallerVerifier.GetString2(-1143966968)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1144118279))
                        headerRow(CallerVerifier.GetString2(-1143966489)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1143966550))
                        headerRow(CallerVerifier.GetString2(-1143966579)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1143966604))
                        headerRow(CallerVerifier.GetString2(-1143966685)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1143966702))
                        headerRow(CallerVerifier.GetString2(-1143966223)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1143966300))
                        headerRow(CallerVerifier.GetString2(-1143966305)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1144118336))
                        headerRow(CallerVerifier.GetString2(-1143966346)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1144118350))
                        headerRow(CallerVerifier.GetString2(-1143966377)) = sourceData.Tables("CustomerSupplier_Data").Rows(0)(CallerVerifier.GetString2(-1143384002))
                        headerRow.AcceptChanges()
                        sourceData.AcceptChanges()

                    End If

                Next


            Catch ex As Exception
                GridHelper.ShowTimedAlert("Πρόβλημα στο ΔΕΛΟΙΠΑ3" & ex.Message.ToString, 10000)
            End Try

            ' Counter that numbers the columns written from query results; it is reset to 0 before
            ' each row, so the numbering starts at 1 for every row.
            Dim doy As Integer = 0
            ' Pass 5: the Try sits inside this loop, so a failure on one row shows an alert and
            ' the loop moves on to the next row instead of ending the pass.
            For Each balanceRow In detailsTable.Rows
                Try

                    ' The query key comes from the current row, so each row receives its own
                    ' result set. The SQL text is stored in
                    ' AppHelper.LastReportPath before it is run.
                    If balanceRow("Series1") = 2 Then
                        ' The prefix picked here only affects the string copies written below, not
                        ' the plain numbered columns.
                        columnPrefix = CallerVerifier.GetString2(-1143968477)
                    Else
                        columnPrefix = CallerVerifier.GetString2(-1143967289)
                    End If
                    AppHelper.LastReportPath = CallerVerifier.GetString2(-1143966454) & balanceRow("FromPPR_ID") & "  "
                    dsapologion = DataAccess.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1143416030), DataAccess.Connection)

                    ' A Nothing result is treated as a lost server connection: the splash form is
                    ' closed, an error box is shown, and the whole method returns, so the
                    ' remaining rows and passes are not processed.
                    If dsapologion Is Nothing = True Then
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show(TranslationModule.Translate("Αποτυχία σύνδεσης στο Server-Παρακαλώ ξαναδοκιμάστε"), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub

                    End If

                    doy = 0
                    ' Result rows are numbered 1, 2, 3 and so on, and each is written into columns
                    ' whose names end with that number; three result rows give the suffixes 1, 2
                    ' and 3. The details table needs a column for each number reached, otherwise
                    ' the lookup throws and this row's remaining results are skipped. An empty
                    ' result leaves the row unchanged.
                    For Each balanceSource As DataRow In dsapologion.Rows
                        doy = doy + 1
                        balanceRow.Delete()
                        balanceRow(CallerVerifier.GetString2(-1143966023) & doy.ToString) = balanceSource("PsrID")

                        balanceRow(CallerVerifier.GetString2(-1143966078) & doy.ToString & CallerVerifier.GetString2(-1143966051)) = balanceSource(CallerVerifier.GetString2(-1144010416))

                        balanceRow(CallerVerifier.GetString2(-1143966078) & doy.ToString & CallerVerifier.GetString2(-1143966100)) = balanceSource(CallerVerifier.GetString2(-1144110079))

                        balanceRow(CallerVerifier.GetString2(-1143966078) & doy.ToString & CallerVerifier.GetString2(-1143966133)) = balanceSource("Code")



                        ' The same three values are written again as strings, into columns named
                        ' with the prefix chosen for this row from its Series1.
                        balanceRow(columnPrefix & CallerVerifier.GetString2(-1143966122) & doy.ToString & CallerVerifier.GetString2(-1143966051)) = balanceSource(CallerVerifier.GetString2(-1144010416)).ToString

                        balanceRow(columnPrefix & CallerVerifier.GetString2(-1143966122) & doy.ToString & CallerVerifier.GetString2(-1143966100)) = balanceSource(CallerVerifier.GetString2(-1144110079)).ToString

                        balanceRow(columnPrefix & CallerVerifier.GetString2(-1143966122) & doy.ToString & CallerVerifier.GetString2(-1143966133)) = balanceSource("Code").ToString


                        ' This column is overwritten on each result row, so it ends up holding the
                        ' value from the last result row.
                        balanceRow(CallerVerifier.GetString2(-1143966169)) = balanceSource(CallerVerifier.GetString2(-1144125052))
                        balanceRow.AcceptChanges()
                        balanceRow.RejectChanges()

                    Next

                Catch ex As Exception
                    GridHelper.ShowTimedAlert("Πρόβλημα στο ΔΕΛΟΙΠΑ4" & ex.Message.ToString, 10000)
                End Try

            Next

            Try
                ' Pass 6: depending on whether this column equals 2, three source values go into
                ' the first set of three columns and the second set is cleared, or the reverse.
                ' Afterwards only one set holds values.
                For Each swapRow In detailsTable.Rows

                    If swapRow(CallerVerifier.GetString2(-1143430110)) = 2 Then
                        swapRow.Delete()
                        swapRow(CallerVerifier.GetString2(-1143966190)) = swapRow(CallerVerifier.GetString2(-1143965755))
                        swapRow(CallerVerifier.GetString2(-1143965818)) = swapRow(CallerVerifier.GetString2(-1143965833))
                        swapRow(CallerVerifier.GetString2(-1143965890)) = swapRow(CallerVerifier.GetString2(-1143965469))
                        ' Clearing the other set matters because the sum pass adds a set's third
                        ' column only when it is not DBNull.
                        swapRow(CallerVerifier.GetString2(-1143965522)) = DBNull.Value
                        swapRow(CallerVerifier.GetString2(-1143965551)) = DBNull.Value
                        swapRow(CallerVerifier.GetString2(-1143965630)) = DBNull.Value
                        swapRow.AcceptChanges()
                        swapRow.RejectChanges()
                    Else

                        swapRow.Delete()
                        swapRow(CallerVerifier.GetString2(-1143965522)) = swapRow(CallerVerifier.GetString2(-1143965755))
                        swapRow(CallerVerifier.GetString2(-1143965551)) = swapRow(CallerVerifier.GetString2(-1143965833))
                        swapRow(CallerVerifier.GetString2(-1143965630)) = swapRow(CallerVerifier.GetString2(-1143965469))
                        swapRow(CallerVerifier.GetString2(-1143966190)) = DBNull.Value
                        swapRow(CallerVerifier.GetString2(-1143965818)) = DBNull.Value
                        swapRow(CallerVerifier.GetString2(-1143965890)) = DBNull.Value
                        swapRow.AcceptChanges()
                        swapRow.RejectChanges()


                    End If
                Next

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143965641) & ex.Message.ToString, 10000)
            End Try

            Try
                ' Pass 7: adds the values placed by passes 3 and 6 into two running totals, so it
                ' must run after them. Because it uses +=, the existing total is kept, and running
                ' this pass a second time would add the same values again.
                For Each sumRow In detailsTable.Rows

                    If sumRow(CallerVerifier.GetString2(-1143967867)) Is DBNull.Value = False Then
                        sumRow.Delete()
                        ' Example: a total of 5, with 3 here and the next checked column DBNull,
                        ' becomes 8; only non-null addends are added.
                        sumRow(CallerVerifier.GetString2(-1143965683)) += sumRow(CallerVerifier.GetString2(-1143967867))
                        sumRow.AcceptChanges()
                    End If
                    If sumRow(CallerVerifier.GetString2(-1143965890)) Is DBNull.Value = False Then
                        sumRow.Delete()
                        sumRow(CallerVerifier.GetString2(-1143965683)) += sumRow(CallerVerifier.GetString2(-1143965890))
                        sumRow.AcceptChanges()
                    End If
                    ' A total that ends at 0 is stored as DBNull; for example, 2 plus -2 leaves
                    ' the column empty rather than showing 0.
                    If sumRow(CallerVerifier.GetString2(-1143965683)) = 0 Then
                        sumRow.Delete()
                        sumRow(CallerVerifier.GetString2(-1143965683)) = DBNull.Value
                        sumRow.AcceptChanges()
                    End If
                    ' The second total mirrors the first: it takes the Else-branch copy from pass
                    ' 3 and the third column of the second set from pass 6.
                    If sumRow(CallerVerifier.GetString2(-1143966992)) Is DBNull.Value = False Then
                        sumRow.Delete()
                        sumRow(CallerVerifier.GetString2(-1143965230)) += sumRow(CallerVerifier.GetString2(-1143966992))
                        sumRow.AcceptChanges()
                    End If
                    If sumRow(CallerVerifier.GetString2(-1143965630)) Is DBNull.Value = False Then
                        sumRow.Delete()
                        sumRow(CallerVerifier.GetString2(-1143965230)) += sumRow(CallerVerifier.GetString2(-1143965630))
                        sumRow.AcceptChanges()
                    End If
                    If sumRow(CallerVerifier.GetString2(-1143965230)) = 0 Then
                        sumRow.Delete()
                        sumRow(CallerVerifier.GetString2(-1143965230)) = DBNull.Value
                        sumRow.AcceptChanges()
                    End If

                Next

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143965337) & ex.Message.ToString, 10000)
            End Try

            Try
                ' Pass 8: for each row with a usable key, production order lines are loaded and
                ' spread into numbered ProductionOrdersTr columns, in the same way as pass 5.
                For Each productionRow In detailsTable.Rows
                    Dim hasKey = True

                    ' DBNull is tested first so that the zero comparison in the ElseIf only runs
                    ' on a real value; both DBNull and 0 mean no lookup is made.
                    If productionRow(CallerVerifier.GetString2(-1144749988)) Is DBNull.Value = True Then
                        hasKey = False
                    ElseIf productionRow(CallerVerifier.GetString2(-1144749988)) = 0 Then
                        hasKey = False
                    End If


                    If hasKey = True Then
                        ' hasKey and the query key are both taken from the current row.
                        AppHelper.LastReportPath = "select * from ProductionOrdersTr where PredID = " & productionRow(CallerVerifier.GetString2(-1144749988)) & "  "
                        dsapologion = DataAccess.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1143964981), DataAccess.Connection)

                        ' Unlike pass 5, a Nothing result here ends the method silently, with no
                        ' splash close or message, and later rows get no production columns.
                        If dsapologion Is Nothing = True Then
                            Exit Sub

                        End If


                        doy = 0
                        For Each productionSource As System.Data.DataRow In dsapologion.Rows
                            doy = doy + 1
                            productionRow.Delete()
                            productionRow("ProductionOrdersTr_PsrID_" & doy.ToString) = productionSource("PsrID")
                            productionRow("ProductionOrdersTr_ItemCode_" & doy.ToString) = productionSource("ItemCode")
                            ' The numbered OrderedQty column is filled from the result's Code
                            ' field.
                            productionRow("ProductionOrdersTr_OrderedQty_" & doy.ToString) = productionSource("Code")
                            productionRow.AcceptChanges()
                            productionRow.RejectChanges()
                        Next

                    End If

                Next

            Catch ex As Exception
                ' This is the last pass, so after its alert nothing else runs except the return
                ' from the method.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143973275) & ex.Message.ToString, 10000)
            End Try


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
