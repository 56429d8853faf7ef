' Turns the edited article rows of the second grid into price updates. BuildPriceReport reads each
' changed row, or every row while _isLocked, loads the stored price data for those articles with
' one FillDataTable call, recomputes purchase and sale prices, queues one update statement per row
' in _hiddenColumns and returns a text report of the rows it skipped or flagged. ApplyPriceUpdates
' runs a scalar check on the first lookup's value and, if it is non-zero, sends the grid's article
' ids plus _pendingNotes as one integer batch through ExportHelper. Both methods show errors in
' message boxes instead of throwing.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, BuildPriceReport subtracts the row's supplier discount percentage from the grid
    ''' purchase price before any margin or surcharge is applied.
    ''' </summary>
    Private _applySupplierDiscount As Boolean

    Private Sub ApplyPriceUpdates()
        Dim rowIndex, articleId As Integer
        Try

            ' The text stored in DataAccess.BaseUrl is built from two fixed strings around the
            ' first lookup's value and then run as a scalar query; a result of 0 ends the method
            ' without sending anything.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142689341) & FirstLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
            If DataAccess2.ExecuteScalarShort(DataAccess.BaseUrl) = 0 Then Exit Sub

            Dim articleIds As New List(Of Integer)
            Dim noteIndex, lastRow As Integer

            lastRow = _gridView2.DataRowCount - 1
            For rowIndex = 0 To lastRow
                ' Only positive ids from the grid are kept, so rows whose id cell is empty or not
                ' numeric are left out.
                articleId = AppHelper.ToInt32Safe(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))))
                If articleId > 0 Then
                    articleIds.Add(articleId)
                End If
            Next
            ' Pending notes are added without the positive-id filter used for grid rows.
            For noteIndex = 0 To _pendingNotes.Count - 1
                articleIds.Add(AppHelper.ToInt32Safe(_pendingNotes(noteIndex)))
            Next

            ' A False result from the batch send is reported to the user; nothing is retried.
            If Not ExportHelper.SendIntBatch(articleIds, False, Nothing) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142761031)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch er As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142689396) & er.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function BuildPriceReport() As String

        ' StatusCode 0 disables the whole pass. Later, 1 and 2 decide whether the secondary prices
        ' are also recalculated.
        If StatusCode = 0 Then Return String.Empty

        Dim report As String = String.Empty
        Dim idList As String
        Dim rowIndex As Integer
        Dim purchasePrice As Decimal
        Dim priceRow As DataRow
        Dim selectSql As String = String.Empty

        Dim gridPurchasePrice As Decimal

        Try

            Dim priceTable As DataTable
            Dim updateSql As String = String.Empty

            Dim rowCount, articleId As Integer
            Dim supplierDiscount, margin, newPurchasePrice, storedPrice, salePrice, newVatPrice, newSalePrice, newVatSalePrice As Decimal

            rowCount = _gridView2.DataRowCount
            idList = String.Empty

            For rowIndex = 0 To rowCount - 1
                _currentRow = _gridView2.GetDataRow(rowIndex)
                ' Not binds before Or, so a row is taken when it is not Unchanged, or in every
                ' case while _isLocked is set.
                If Not _currentRow.RowState = DataRowState.Unchanged Or _isLocked Then
                    articleId = AppHelper.ToInt32Safe(_gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144315611)))
                    If articleId > 0 Then
                        idList &= articleId.ToString & CallerVerifier.GetString2(-1144066343)
                    End If
                End If
            Next

            If idList.Length > 0 Then
                ' Drops the last character, which is the separator appended after the final id.
                idList = idList.Substring(0, idList.Length - 1)
            Else : Return String.Empty
            End If

            selectSql = (CallerVerifier.GetString2(-1142689384) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1142689415) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143164364), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142689442) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143625407), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142689498) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143625433), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142689529) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143625342), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142689055) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143625375), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142689085) & idList & CallerVerifier.GetString2(-1144051193))

            priceTable = DataAccess2.FillDataTable(selectSql, CallerVerifier.GetString2(-1144355573))
            ' The key column lets Rows.Find look up each article by its id further down.
            priceTable.PrimaryKey = New DataColumn() {priceTable.Columns((CallerVerifier.GetString2(-1144101327)))}

            _editItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' The bar counts every grid row, including rows the loop skips.
            _progressRepository1.Maximum = rowCount
            _progressRepository1.Minimum = 0
            _progressRepository1.PercentView = True

            _editItem1.EditValue = 0
            _editItem1.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142689153))

            For rowIndex = 0 To rowCount - 1

                _editItem1.EditValue = rowIndex
                _editItem1.Refresh()
                ' Processes pending window messages so the progress bar repaints during the loop.
                Application.DoEvents()

                _currentRow = _gridView2.GetDataRow(rowIndex)

                If Not _currentRow.RowState = DataRowState.Unchanged Or _isLocked Then

                    'Codice articolo
                    articleId = AppHelper.ToInt32Safe(_gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144315611)))
                    'Prezzo acquisto
                    gridPurchasePrice = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144212035)), 8)
                    'Sconto fornitore
                    supplierDiscount = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123361)), 8)

                    ' And binds before Or, so this reads Added Or (Modified And articleId > 0).
                    ' Added rows therefore reach Find even with id 0.
                    If _currentRow.RowState = DataRowState.Added Or _currentRow.RowState = DataRowState.Modified And articleId > 0 Then

                        priceRow = priceTable.Rows.Find(articleId)

                        ' Articles missing from the fetched table are reported and skipped, and no
                        ' update statement is queued for them.
                        If priceRow Is Nothing Then
                            report += TranslationModule.Translate(CallerVerifier.GetString2(-1142689248)) & _gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                            Continue For
                        End If

                        ' A conversion failure here, for example CDec on a DBNull column, is
                        ' written into the report with the row's description and the loop goes on.
                        Try

                            'Margine
                            margin = CDec(priceRow(CallerVerifier.GetString2(-1144125052)))
                            purchasePrice = CDec(priceRow(CallerVerifier.GetString2(-1143164008)))
                            'NuovoPrezzoAcquisto
                            newPurchasePrice = CDec(priceRow(CallerVerifier.GetString2(-1142689263)))
                            'NuovoPrezzoIva
                            newVatPrice = CDec(priceRow(CallerVerifier.GetString2(-1142688769)))

                            ' A zero margin is only reported; the row is still priced, and its
                            ' sale price then equals its purchase price.
                            If margin = 0 Then
                                report += TranslationModule.Translate(CallerVerifier.GetString2(-1142688826)) & _gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                            End If

                            ' Keeps the database purchase price for the increase test below before
                            ' the grid value replaces it.
                            storedPrice = purchasePrice
                            purchasePrice = gridPurchasePrice

                            If _applySupplierDiscount Then
                                purchasePrice = purchasePrice - ((purchasePrice * supplierDiscount / 100))
                            End If

                            ' Example: grid price 100 with a 10 discount gives 90; a margin of 25
                            ' gives 90 + 22.5 = 112.5, rounded to FormLauncher.RoundingDigits with
                            ' midpoints away from zero.
                            salePrice = Math.Round(purchasePrice + (((purchasePrice * margin / 100))), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                            updateSql = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144273650) & AppHelper.NormalizeDecimalPoint(CStr(purchasePrice)) & CallerVerifier.GetString2(-1144273648) & AppHelper.NormalizeDecimalPoint(CStr(salePrice)) & String.Empty

                            ' This reads StatusCode = 1 Or (StatusCode = 2 And gridPurchasePrice >
                            ' storedPrice). Mode 1 always adds the secondary prices; mode 2 adds
                            ' them only when the undiscounted grid price rose above the stored
                            ' one.
                            If StatusCode = 1 Or StatusCode = 2 And gridPurchasePrice > storedPrice Then

                                ' A zero percentage is reported and leaves that price pair out of
                                ' the statement.
                                If priceRow(CallerVerifier.GetString2(-1142688885)) = 0 Then
                                    report += TranslationModule.Translate(CallerVerifier.GetString2(-1142364080)) & _gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                                Else
                                    ' This Math.Round call passes no MidpointRounding, so
                                    ' midpoints round to even. Unlike the sale prices, 2.125 at
                                    ' two digits becomes 2.12 here.
                                    newPurchasePrice = Math.Round(purchasePrice + ((purchasePrice * priceRow(CallerVerifier.GetString2(-1142688885)) / 100)), FormLauncher.RoundingDigits)
                                    newSalePrice = Math.Round(newPurchasePrice + ((newPurchasePrice * margin / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                                    updateSql &= String.Concat(CallerVerifier.GetString2(-1144273154), AppHelper.NormalizeDecimalPoint(CStr(newPurchasePrice)), CallerVerifier.GetString2(-1144273191), AppHelper.NormalizeDecimalPoint(CStr(newSalePrice)))
                                End If

                                If priceRow(CallerVerifier.GetString2(-1142688878)) = 0 Then
                                    report += TranslationModule.Translate(CallerVerifier.GetString2(-1142363769)) & _gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                                Else
                                    ' Like the line above, but using the second percentage column
                                    ' to derive the VAT price pair from the same discounted
                                    ' purchase price.
                                    newVatPrice = Math.Round(purchasePrice + ((purchasePrice * priceRow(CallerVerifier.GetString2(-1142688878)) / 100)), FormLauncher.RoundingDigits)
                                    newVatSalePrice = Math.Round(newVatPrice + ((newVatPrice * margin / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                                    updateSql &= String.Concat(CallerVerifier.GetString2(-1144273224), AppHelper.NormalizeDecimalPoint(CStr(newVatPrice)), CallerVerifier.GetString2(-1144273276), AppHelper.NormalizeDecimalPoint(CStr(newVatSalePrice)))
                                End If

                            End If

                            ' The article id closes the statement, so every price clause must be
                            ' appended before this line.
                            updateSql = updateSql & CallerVerifier.GetString2(-1144132016) & articleId.ToString() & CallerVerifier.GetString2(-1144100262)

                            ' Statements are only collected here; this method never executes them.
                            _hiddenColumns.Add(updateSql)

                        Catch ex As Exception
                            report += _gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString() & CallerVerifier.GetString2(-1144108132)
                        End Try

                    Else
                        ' Rows taken by the outer test but not matched by the Added/Modified test
                        ' above get the same message as a missing price row. These include
                        ' unchanged rows while locked and modified rows with id 0.
                        report += TranslationModule.Translate(CallerVerifier.GetString2(-1142689248)) & _gridView2.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                    End If
                End If

            Next

            Return report

        Catch ex As Exception
            ' An error before or during the loop discards any partial report text as the return
            ' value.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142688902) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            ' Runs on every exit path, so the progress item is hidden even after an error.
            _editItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' Runs after either Return has been evaluated, so the warning shows the accumulated
            ' report even when the outer catch returned an empty string.
            If IsFlagged And report.Length > 0 Then
                XtraMessageBox.Show(report & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142688906)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End Try

    End Function

End Class
