' Handles an edited cell in the items grid by branching on the edited column's name. When the id
' column changes, it loads the product's data and writes it into the row: title, tax values,
' discount, notes, price and gross amount. The data comes from the in-memory TableLoader tables
' when MainMenuHelper.IsLoggedIn is set. Otherwise it comes from a query run through DataAccess
' (SqlClient) when DataAccess.IsDirty is true, or through DataAccess2 (OleDb) when it is false.
' Other columns convert between quantity and a unit factor, derive net from gross or gross from
' net, or call RecalculateRow and the other recalculation methods. Before most grid writes,
' curmassedit is set so that the next entry into this handler only clears the flag and returns.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' The shared state is form-level: curmassedit, curdiscdel, IsEnabledJ, VariantTitle, CounterA,
    ''' PercentValue and AmountE. Branches both read and overwrite these fields, so anything that
    ''' edits the row must respect the same flag protocol.
    ''' </summary>
    Private Sub HandleCellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)

        ' Every early Exit Sub below sits inside this Try, so the Finally block (and
        ' ShowRowSummary) runs on those exits too, including each suppressed re-entry.
        Try
            ' Each query path has its own reader variable. Every reader opened below is read for
            ' at most one row and is then closed and set to Nothing in the same block.
            Dim drcu As SqlDataReader
            Dim dr3 As OleDbDataReader
            ' Starts at 0 and is forced to 1 whenever a variant row supplies a quantity of 0.
            Dim variantQty As Decimal
            Dim orow As DataRow
            Dim basePrice As Decimal
            Dim xAD_IDMONAD_MIKTH As Integer
            Dim intaxopt_ As Integer
            Dim cmdstr As String
            Dim itemDiscount As Decimal
            Dim itemNotes As String
            Dim drcuVariant As SqlDataReader
            Dim dr3Variant As OleDbDataReader
            Dim drcuLinked As SqlDataReader
            Dim dr3Linked As OleDbDataReader
            Dim sitmtitl As String
            Dim xftax As Integer
            Dim linkedRow As DataRow
            Dim variantRow As DataRow
            Dim linkedItemId As Integer
            Dim xDiscount_Mer As Decimal
            Dim basePriceGross As Decimal
            Dim amountText As String
            ' Holds only 1 or -1 and multiplies the base price, so a return item is priced
            ' negative.
            Dim priceSign As Short
            Dim unitCost As Decimal

            ' Either flag aborts before Busy is touched, so nothing in the row is changed while
            ' they are set.
            If curRas Then Exit Sub
            If curRq Then Exit Sub

            ' Filled from the product data and written to its column. It stays 0 when no product
            ' row is found.
            Dim xcusid As Decimal = 0D

            If ItemCount = 0 Then
                xcusid = 0D
            End If

            ' curmassedit is a one-shot guard. A programmatic write sets it, the next entry
            ' consumes it here and returns. A flag set before a write that is then skipped stays
            ' pending and swallows the following write instead.
            If curmassedit Then
                curmassedit = False
                Exit Sub
            End If

            Busy = True

            Dim intmtrid As Integer = 0

            ' Sets IsEnabledJ and copies RowIndex into the id column of the focused row, not of
            ' e.RowHandle. No guard flag is set, so a re-entry caused by this write is not
            ' suppressed, and IsEnabledJ steers the id branch toward the scanned-code path.
            If e.Column.Name = CallerVerifier.GetString2(-1143027718) Then

                IsEnabledJ = True

                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)), RowIndex)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143027767) Then

                ' Reads the id only when the cell holds a value. An empty cell leaves intmtrid at
                ' 0, which sends control to the Else block that clears the row.
                If Not AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                    intmtrid = CInt(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))
                End If
                If intmtrid > 0 Then
                    ' Resets every product value first, so a product that cannot be found yields
                    ' an empty title, zero prices, zero discount and no unit id, instead of values
                    ' from an earlier row.
                    sitmtitl = String.Empty
                    xftax = 0
                    xAD_IDMONAD_MIKTH = 0
                    intaxopt_ = 0
                    itemDiscount = 0D
                    xDiscount_Mer = 0D
                    basePrice = 0D
                    basePriceGross = 0D
                    variantQty = 0D
                    itemNotes = String.Empty
                    IsBusy = False

                    ' Logged-in mode reads from the cached TableLoader tables. The other mode
                    ' builds SQL and runs it on one of the two providers.
                    If MainMenuHelper.IsLoggedIn Then
                        ' DataTable.Rows.Find needs a primary key on ProductTable and returns
                        ' Nothing for an unknown id. The defaults set above then remain.
                        orow = TableLoader.ProductTable.Rows.Find(intmtrid)
                        If Not orow Is Nothing Then
                            sitmtitl = CStr(orow(CallerVerifier.GetString2(-1144295887)))
                            xftax = CInt(orow(CallerVerifier.GetString2(-1144296924)))
                            intaxopt_ = CInt(orow(CallerVerifier.GetString2(-1144296947)))
                            ItemTaxRate = CDec(orow(CallerVerifier.GetString2(-1143027750)))
                            itemDiscount = CDec(orow(CallerVerifier.GetString2(-1143027803)))
                            xAD_IDMONAD_MIKTH = CInt(orow(CallerVerifier.GetString2(-1143027786)))
                            IsBusy = CBool(orow(CallerVerifier.GetString2(-1144227144)))
                            itemNotes = CStr(orow(CallerVerifier.GetString2(-1143027816)))
                            xDiscount_Mer = CDec(orow(CallerVerifier.GetString2(-1143027865)))
                            xcusid = CDec(orow(CallerVerifier.GetString2(-1143027891)))
                            AmountC = CDec(orow(CallerVerifier.GetString2(-1143027874)))
                            MaxValue = CInt(orow(CallerVerifier.GetString2(-1143021028)))
                            ' CityName is used as a column name: the net price is read from that
                            ' column, and the gross price from that name plus a suffix. An empty
                            ' CityName gives both prices 0.
                            If CityName.Length > 0 Then basePrice = CDec(orow(CityName)) Else basePrice = 0D
                            If CityName.Length > 0 Then basePriceGross = CDec(orow(CityName & CallerVerifier.GetString2(-1143027923))) Else basePriceGross = 0D
                            xFPA_KATH_minid = CInt(orow(CallerVerifier.GetString2(-1143027910)))
                            TaxCategoryFlag = CBool(orow(CallerVerifier.GetString2(-1144230262)))
                            ' A late-bound comparison with 0. Any other value is converted to text
                            ' and parsed, so DefaultVatId ends up 0 or the parsed integer.
                            If orow(CallerVerifier.GetString2(-1143027958)) = 0 Then DefaultVatId = 0 Else DefaultVatId = Integer.Parse(CStr(orow(CallerVerifier.GetString2(-1143027958))))
                            ' The category filter text is a scalar lookup keyed by the numeric
                            ' xFPA_KATH_minid. A zero id skips the query and leaves Filter empty.
                            If xFPA_KATH_minid > 0 Then Filter = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) & xFPA_KATH_minid.ToString()) Else Filter = String.Empty
                        End If
                    Else
                        ' Builds one query whose column list supplies every alias read below. Each
                        ' field reference comes from DataAccess.BuildQualifiedPath, and the price
                        ' columns depend on CityName with a fallback expression when it is empty.
                        ' The item id is appended as a number, so it needs no quoting.
                        cmdstr = CallerVerifier.GetString2(-1143027477) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) &
                            CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1144295984) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027469) &
                            IIf(CityName.Length > 0, CityName, CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1144296089) &
                            IIf(CityName.Length > 0, CityName & CallerVerifier.GetString2(-1143027923), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027492) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027545), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027583) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                            CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027607) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027640), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1144294008) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027626), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027649) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027710), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027223) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027214), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027238) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027283), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027275) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027297) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027353), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027387) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791243) & MainMenuHelper.EditionName, CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1143027393) & CallerVerifier.GetString2(-1143027427) & intmtrid.ToString() & CallerVerifier.GetString2(-1144100262)
                        ' IsDirty picks SqlClient through DataAccess or OleDb through DataAccess2.
                        ' Both branches run the same query text and read the same aliases, so any
                        ' change to the query or the field list must be made for both.
                        If DataAccess.IsDirty Then
                            drcu = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, cmdstr, True)
                            ' Only the first row is read. When there are no rows, the reset
                            ' defaults stay in place.
                            If drcu.HasRows Then
                                drcu.Read()
                                sitmtitl = CStr(drcu(CallerVerifier.GetString2(-1144295887)))
                                xftax = CInt(drcu(CallerVerifier.GetString2(-1144296924)))
                                xFPA_KATH_minid = CInt(drcu(CallerVerifier.GetString2(-1143027910)))
                                TaxCategoryFlag = CBool(drcu(CallerVerifier.GetString2(-1144230262)))
                                intaxopt_ = CInt(drcu(CallerVerifier.GetString2(-1144296947)))
                                ItemTaxRate = CDec(drcu(CallerVerifier.GetString2(-1143027750)))
                                itemDiscount = CDec(drcu(CallerVerifier.GetString2(-1143027100)))
                                ' Unlike the cached path, the discount and both prices come from
                                ' aliased query columns, not from CityName-named columns of the
                                ' product row.
                                basePrice = CDec(drcu(CallerVerifier.GetString2(-1143027133)))
                                basePriceGross = CDec(drcu(CallerVerifier.GetString2(-1143027105)))
                                xAD_IDMONAD_MIKTH = CInt(drcu(CallerVerifier.GetString2(-1143027786)))
                                IsBusy = CBool(drcu(CallerVerifier.GetString2(-1144227144)))
                                itemNotes = CStr(drcu(CallerVerifier.GetString2(-1143027816)))
                                MaxValue = CInt(drcu(CallerVerifier.GetString2(-1143021028)))
                                xDiscount_Mer = CDec(drcu(CallerVerifier.GetString2(-1143027865)))
                                xcusid = CDec(drcu(CallerVerifier.GetString2(-1143027891)))
                                AmountC = CDec(drcu(CallerVerifier.GetString2(-1143027874)))
                                If drcu(CallerVerifier.GetString2(-1143027958)) = 0 Then DefaultVatId = 0 Else DefaultVatId = Integer.Parse(CStr(drcu(CallerVerifier.GetString2(-1143027958))))
                            End If
                            drcu.Close()
                            drcu = Nothing
                        Else
                            ' Mirror of the SqlClient branch for the OleDb provider. Keep the
                            ' field list identical to the block above.
                            dr3 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, cmdstr, True)
                            If dr3.HasRows Then
                                dr3.Read()
                                sitmtitl = CStr(dr3(CallerVerifier.GetString2(-1144295887)))
                                xftax = CInt(dr3(CallerVerifier.GetString2(-1144296924)))
                                xFPA_KATH_minid = CInt(dr3(CallerVerifier.GetString2(-1143027910)))
                                TaxCategoryFlag = CBool(dr3(CallerVerifier.GetString2(-1144230262)))
                                intaxopt_ = CInt(dr3(CallerVerifier.GetString2(-1144296947)))
                                ItemTaxRate = CDec(dr3(CallerVerifier.GetString2(-1143027750)))
                                itemDiscount = CDec(dr3(CallerVerifier.GetString2(-1143027100)))
                                basePrice = CDec(dr3(CallerVerifier.GetString2(-1143027133)))
                                basePriceGross = CDec(dr3(CallerVerifier.GetString2(-1143027105)))
                                xAD_IDMONAD_MIKTH = CInt(dr3(CallerVerifier.GetString2(-1143027786)))
                                IsBusy = CBool(dr3(CallerVerifier.GetString2(-1144227144)))
                                itemNotes = CStr(dr3(CallerVerifier.GetString2(-1143027816)))
                                MaxValue = CInt(dr3(CallerVerifier.GetString2(-1143021028)))
                                xDiscount_Mer = CDec(dr3(CallerVerifier.GetString2(-1143027865)))
                                xcusid = CDec(dr3(CallerVerifier.GetString2(-1143027891)))
                                AmountC = CDec(dr3(CallerVerifier.GetString2(-1143027874)))
                                If dr3(CallerVerifier.GetString2(-1143027958)) = 0 Then DefaultVatId = 0 Else DefaultVatId = Integer.Parse(CStr(dr3(CallerVerifier.GetString2(-1143027958))))
                            End If
                            dr3.Close()
                            dr3 = Nothing
                        End If
                        ' The filter lookup runs after either provider branch, so it sees the
                        ' xFPA_KATH_minid just read from the query.
                        If xFPA_KATH_minid > 0 Then Filter = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) & xFPA_KATH_minid.ToString()) Else Filter = String.Empty
                    End If

                    ' Scanned-code path. It is taken when the first branch set IsEnabledJ and a
                    ' scanned code exists, and it fills the row from the variant that matches that
                    ' code.
                    If IsEnabledJ And Not IsNothing(ScannedCode) Then
                        If MainMenuHelper.IsLoggedIn Then
                            ' BarcodeTable is keyed by the scanned code. A missing row leaves
                            ' VariantTitle, variantQty and CounterA unchanged.
                            variantRow = TableLoader.BarcodeTable.Rows.Find(ScannedCode)
                            If Not variantRow Is Nothing Then
                                VariantTitle = CStr(variantRow(CallerVerifier.GetString2(-1144295887)))
                                variantQty = CDec(variantRow(CallerVerifier.GetString2(-1143027160)))
                                CounterA = CInt(variantRow(CallerVerifier.GetString2(-1144296924)))
                                ' A variant quantity of 0 becomes 1. For example, a barcode row
                                ' with quantity 0 puts 1 into the quantity column, not 0.
                                If variantQty = 0 Then variantQty = 1
                            End If
                        Else
                            ' The scanned code is embedded as a string literal with its single
                            ' quotes doubled. For example, A'1 becomes A''1, so the quote does not
                            ' end the literal.
                            cmdstr = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) &
                                CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144099316)) &
                                CallerVerifier.GetString2(-1143027144) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144099316)) &
                                CallerVerifier.GetString2(-1143027198) & ScannedCode.Replace("'", "''") & CallerVerifier.GetString2(-1144101318)
                            If DataAccess.IsDirty Then
                                drcuVariant = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, cmdstr, True)
                                If drcuVariant.HasRows Then
                                    drcuVariant.Read()
                                    VariantTitle = CStr(drcuVariant(CallerVerifier.GetString2(-1144295887)))
                                    variantQty = CDec(drcuVariant(CallerVerifier.GetString2(-1143027160)))
                                    CounterA = CInt(drcuVariant(CallerVerifier.GetString2(-1144296924)))
                                    If variantQty = 0 Then variantQty = 1
                                End If
                                drcuVariant.Close()
                                drcuVariant = Nothing
                            Else
                                dr3Variant = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, cmdstr, True)
                                If dr3Variant.HasRows Then
                                    dr3Variant.Read()
                                    VariantTitle = CStr(dr3Variant(CallerVerifier.GetString2(-1144295887)))
                                    variantQty = CDec(dr3Variant(CallerVerifier.GetString2(-1143027160)))
                                    CounterA = CInt(dr3Variant(CallerVerifier.GetString2(-1144296924)))
                                    If variantQty = 0 Then variantQty = 1
                                End If
                                dr3Variant.Close()
                                dr3Variant = Nothing
                            End If
                        End If
                        ' VariantTitle and CounterA are form fields that are not cleared in this
                        ' method. An empty title falls back to the product title.
                        If VariantTitle.Length = 0 Then VariantTitle = sitmtitl
                        ' Each write below is preceded by its own curmassedit, so the re-entry it
                        ' causes returns at once and does not re-run the id logic.
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753)), VariantTitle)
                        ' Zero means the variant gave no value, so the product's xftax is used
                        ' instead.
                        If CounterA = 0 Then CounterA = xftax
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212466)), CounterA)
                        curmassedit = True
                        ' The product discount is written only when DefaultAmount2 is 0. A nonzero
                        ' default is applied later in the pricing step, and the flag set just
                        ' above then stays pending for the next write.
                        If DefaultAmount2 = 0 Then ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), itemDiscount)
                        ' curdiscdel marks the quantity write that follows, so the branch that
                        ' tests curdiscdel skips RecalculateRow and the editor opening for it.
                        ' Because curmassedit from the skipped discount write may still be set,
                        ' that re-entry can instead be swallowed by the guard.
                        curdiscdel = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), variantQty)
                        curmassedit = True
                        ' A unit id of 0 is stored as DBNull, not 0, so the column stays empty
                        ' when the product has no unit.
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144747068)), IIf(xAD_IDMONAD_MIKTH = 0, DBNull.Value, xAD_IDMONAD_MIKTH))
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), itemNotes)
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648)), xcusid)
                        curmassedit = True
                        ' The filter text is passed through AppHelper.TruncateWithWarning with a
                        ' limit of 200 before it reaches the grid.
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016827)), AppHelper.TruncateWithWarning(Filter, 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty))
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144397672)), xFPA_KATH_minid)
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086)), IIf(intaxopt_ = 0, DBNull.Value, intaxopt_))
                    Else
                        ' Non-scanned path. It looks for a variant linked to VariantCode, and
                        ' linkedItemId stays 0 when none matches.
                        linkedItemId = 0
                        If MainMenuHelper.IsLoggedIn Then
                            linkedRow = TableLoader.BarcodeTable.Rows.Find(VariantCode)
                            If Not linkedRow Is Nothing Then
                                ' The cached variant row is used only when its item id equals the
                                ' edited item. A VariantCode left over from another item is
                                ' therefore ignored.
                                If linkedRow(CallerVerifier.GetString2(-1144246894)) = intmtrid Then
                                    linkedItemId = CInt(linkedRow(CallerVerifier.GetString2(-1144246894)))
                                    VariantTitle = CStr(linkedRow(CallerVerifier.GetString2(-1144295887)))
                                    variantQty = CDec(linkedRow(CallerVerifier.GetString2(-1143027160)))
                                    CounterA = CInt(linkedRow(CallerVerifier.GetString2(-1144296924)))
                                    If variantQty = 0 Then variantQty = 1
                                End If
                            End If
                        ElseIf VariantCode <> String.Empty Then
                            ' The lookup text is stored in DataAccess.ControlTypeName and then
                            ' executed as a scalar through DataAccess2. The id goes in as a number
                            ' and the code as a quote-doubled literal.
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143026750) & intmtrid.ToString() & CallerVerifier.GetString2(-1143026764) & VariantCode.Replace("'", "''") & CallerVerifier.GetString2(-1144101318)
                            linkedItemId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                        Else
                            linkedItemId = 0
                        End If
                        ' No linked variant, so the row takes the product's own title, tax value,
                        ' discount, unit, notes and filter. Its quantity comes from a stored
                        ' setting with a default value.
                        If linkedItemId = 0 Then
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753)), sitmtitl)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212466)), xftax)
                            curmassedit = True
                            If DefaultAmount2 = 0 Then ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), itemDiscount)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144747068)), IIf(xAD_IDMONAD_MIKTH = 0, DBNull.Value, xAD_IDMONAD_MIKTH))
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), itemNotes)
                            curdiscdel = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143026799), CallerVerifier.GetString2(-1144101506)))
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648)), xcusid)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016827)), AppHelper.TruncateWithWarning(Filter, 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty))
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144397672)), xFPA_KATH_minid)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086)), IIf(intaxopt_ = 0, DBNull.Value, intaxopt_))
                        Else
                            ' In logged-in mode the cached lookup above already filled
                            ' VariantTitle, variantQty and CounterA, so nothing is fetched. The
                            ' query mode only obtained linkedItemId, so it fetches those details
                            ' next.
                            If MainMenuHelper.IsLoggedIn Then
                            Else
                                ' Same column list as the scanned-code query, but filtered by the
                                ' numeric linkedItemId, not by a quoted code.
                                cmdstr = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) &
                                    CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144099316)) &
                                    CallerVerifier.GetString2(-1143027144) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144099316)) &
                                    CallerVerifier.GetString2(-1143026819) & linkedItemId.ToString() & CallerVerifier.GetString2(-1144100262)
                                If DataAccess.IsDirty Then
                                    drcuLinked = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, cmdstr, True)
                                    If drcuLinked.HasRows Then
                                        drcuLinked.Read()
                                        VariantTitle = CStr(drcuLinked(CallerVerifier.GetString2(-1144295887)))
                                        variantQty = CDec(drcuLinked(CallerVerifier.GetString2(-1143027160)))
                                        CounterA = CInt(drcuLinked(CallerVerifier.GetString2(-1144296924)))
                                        If variantQty = 0 Then variantQty = 1
                                    End If
                                    drcuLinked.Close()
                                    drcuLinked = Nothing
                                Else
                                    dr3Linked = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, cmdstr, True)
                                    If dr3Linked.HasRows Then
                                        dr3Linked.Read()
                                        VariantTitle = CStr(dr3Linked(CallerVerifier.GetString2(-1144295887)))
                                        variantQty = CDec(dr3Linked(CallerVerifier.GetString2(-1143027160)))
                                        CounterA = CInt(dr3Linked(CallerVerifier.GetString2(-1144296924)))
                                        If variantQty = 0 Then variantQty = 1
                                    End If
                                    dr3Linked.Close()
                                    dr3Linked = Nothing
                                End If
                            End If
                            ' From here the writes match the scanned-code path. A change to one
                            ' write sequence usually needs the same change in the other.
                            If VariantTitle.Length = 0 Then VariantTitle = sitmtitl
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753)), VariantTitle)
                            If CounterA = 0 Then CounterA = xftax
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212466)), CounterA)
                            curmassedit = True
                            If DefaultAmount2 = 0 Then ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), itemDiscount)
                            curdiscdel = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), variantQty)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144747068)), IIf(xAD_IDMONAD_MIKTH = 0, DBNull.Value, xAD_IDMONAD_MIKTH))
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), itemNotes)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648)), xcusid)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016827)), AppHelper.TruncateWithWarning(Filter, 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty))
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144397672)), xFPA_KATH_minid)
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086)), IIf(intaxopt_ = 0, DBNull.Value, intaxopt_))
                        End If
                    End If

                    If ItemCount = 0 Then xcusid = 0D
                    ' PercentValue comes from ReadAmountByIndex in cached mode and from
                    ' LookupAmount otherwise. Both are given the same integer id.
                    If MainMenuHelper.IsLoggedIn Then PercentValue = ReadAmountByIndex(CInt(intmtrid.ToString())) Else PercentValue = LookupAmount(CInt(intmtrid.ToString()))
                    ' When the setting is 1 (also the value used if it is absent), the net price
                    ' is derived from the gross price and ItemTaxRate through
                    ' ProcessingState.ExcludeVat. Otherwise the net price read from the data is
                    ' kept.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517303), 1) = 1 Then basePrice = ProcessingState.ExcludeVat(basePriceGross, ItemTaxRate) Else basePrice = basePrice
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052)), PercentValue)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), itemNotes)
                    ' -999 is a marker value for the product discount. The row gets the rounded
                    ' base price and a discount of exactly 0, and the later pricing rules are
                    ' skipped.
                    If itemDiscount = -999 Then
                        curmassedit = True
                        ' Rounds with MidpointRounding.AwayFromZero to
                        ' FormLauncher.RoundingDigits. With 2 digits, 2.345 becomes 2.35, where
                        ' the default to-even rounding would give 2.34.
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(basePrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
                    ElseIf FormLauncher.IsVisibleOnly Then
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(basePrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                        Dim discountAmount As Decimal = 0D
                        amountText = String.Empty
                        ExportHelper.BuildAmountDescription(DefaultAmount2, SecondaryAmount, itemDiscount, xDiscount_Mer, discountAmount, amountText, ProcessingState.PrimaryRecord.AccountId, intmtrid, PriceListId, MaxValue)
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), discountAmount)
                        ' The description text replaces the notes only when editing is allowed and
                        ' the text is non-empty. Otherwise the notes written above stay.
                        If FormLauncher.AllowEdit And amountText <> String.Empty Then
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), amountText)
                        End If
                    Else
                        ' Price-list amounts are read only when a price column or
                        ' FormLauncher.IsBusy applies, totals are shown, CountTotal is positive
                        ' and HasSelection is set. In every other case both amounts are zeroed.
                        If (CityName.Length > 0 Or FormLauncher.IsBusy) And FormLauncher.ShowTotals And CountTotal > 0 And HasSelection Then
                            If DataAccess.IsDirty Then
                                ' The SqlClient call passes FormLauncher.LineCount where the OleDb
                                ' call passes CountTotal. A Nothing typed to the provider's
                                ' command class is passed along with it.
                                ExportHelper.ReadAmounts(intmtrid, ProcessingState.PrimaryRecord.AccountId, FormLauncher.LineCount, AmountA, AmountB, ProcessingState.PrimaryRecord.DocumentDate, DirectCast(Nothing, SqlCommand), Nothing)
                            Else
                                ExportHelper.ReadAmounts(intmtrid, ProcessingState.PrimaryRecord.AccountId, CountTotal, AmountA, AmountB, ProcessingState.PrimaryRecord.DocumentDate, DirectCast(Nothing, OleDbCommand), Nothing)
                            End If
                        Else
                            AmountA = 0D
                            AmountB = 0D
                        End If
                        ' With a price column and no price-list amounts, the base price is used.
                        ' It is negated for the return item when PriorityC is positive, so a base
                        ' price of 12.50 becomes -12.50.
                        If CityName.Length > 0 And AmountA = 0 And AmountB = 0 Then
                            priceSign = 1
                            If PriorityC > 0 And intmtrid = ReturnItemId Then priceSign = -1
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(basePrice * priceSign, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                        ElseIf (CityName.Length > 0 Or FormLauncher.IsBusy) And (AmountA > 0 Or AmountB > 0) Then
                            If Not IsFlagged Then
                                curmassedit = True
                                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(AmountA, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            Else
                                curmassedit = True
                                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(basePrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            End If
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), AmountB)
                            curmassedit = True
                            ' The text from ExportHelper.BuildReportSql goes into the notes column
                            ' when DescriptionColumn names it. Otherwise it is appended to the
                            ' current title after a separator.
                            If DescriptionColumn = CallerVerifier.GetString2(-1144123118) Then
                                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), ExportHelper.BuildReportSql(intmtrid, ProcessingState.PrimaryRecord.AccountId, CountTotal, IsFlagged, ProcessingState.PrimaryRecord.DocumentDate))
                            Else
                                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753)), ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753))) + CallerVerifier.GetString2(-1144120496) & ExportHelper.BuildReportSql(intmtrid, ProcessingState.PrimaryRecord.AccountId, CountTotal, IsFlagged, ProcessingState.PrimaryRecord.DocumentDate))
                            End If
                        Else
                            ' With no price source, the price is 0 unless IsFlagged, in which case
                            ' the base price is used. DefaultAmount2 is written as the discount
                            ' only when it is nonzero.
                            If Not IsFlagged Then
                                curmassedit = True
                                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), 0.0)
                            Else
                                curmassedit = True
                                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(basePrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            End If
                            curmassedit = True
                            If DefaultAmount2 <> 0 Then ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), DefaultAmount2)
                        End If
                    End If
                    ' The gross amount is recomputed from what the grid now holds. PercentValue is
                    ' rounded to 8 digits, and the gross is the price plus price times
                    ' PercentValue/100. For example, 9.99 at 24 gives 9.99 + 2.3976 = 12.3876,
                    ' stored as 12.39 with 2 digits.
                    PercentValue = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                    AmountE = Math.Round(AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) +
                        AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) * (PercentValue / 100),
                        FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    ' Written without curmassedit, so a re-entry for the gross column is not
                    ' suppressed.
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), AmountE)
                    ' A zero percentage and an empty tax-option column select a code for another
                    ' column, in priority order: CountFinal if positive, else DefaultVatId if
                    ' positive, else the default id in InvoiceModels.Status if it has a value. For
                    ' example, CountFinal 0 and DefaultVatId 5 give 5.
                    If PercentValue = 0 And ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086))) Is DBNull.Value Then
                        If CountFinal > 0 Then
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144345480)), CountFinal)
                        ElseIf DefaultVatId > 0 Then
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144345480)), DefaultVatId)
                        Else
                            If InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.HasValue Then
                                curmassedit = True
                                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144345480)), InvoiceModels.Status.AD_FPA_EKTOS_Id_Default)
                            End If
                        End If
                    End If
                    ' The last quantity write clears curdiscdel and sets no curmassedit. Its
                    ' re-entry is therefore neither swallowed nor blocked by curdiscdel, and the
                    ' column ends with the stored setting value, replacing any variant quantity
                    ' written above.
                    curdiscdel = False
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143026799), CallerVerifier.GetString2(-1144101506)))

                Else
                    ' No valid id, so every product-derived column is cleared. Text and lookup
                    ' columns get DBNull, and numeric columns get 0.0.
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753)), DBNull.Value)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212466)), DBNull.Value)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144122903)), 0.0)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052)), 0.0)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), 0.0)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144747068)), DBNull.Value)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143018658)), 0.0)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), String.Empty)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648)), 0.0)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016827)), DBNull.Value)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144397672)), DBNull.Value)
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086)), DBNull.Value)
                    ' The gross column is cleared without curmassedit, the same as in the normal
                    ' path.
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), 0.0)
                End If
                ' IsEnabledJ is set only by the first branch and is not reset in this method. Once
                ' it has been set, this column is no longer cleared.
                If Not IsEnabledJ Then
                    curmassedit = True
                    ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144309511)), DBNull.Value)
                End If
                ' Moves focus to the quantity column, commits the row with UpdateCurrentRow and
                ' opens the in-place editor, so the user can type the quantity next.
                ItemsGridView.FocusedColumn = ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))
                ItemsGridView.UpdateCurrentRow()
                ItemsGridView.ShowEditor()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225093) Then

                ' The unit cost is a scalar lookup keyed by the row's id cell. The column written
                ' here receives unit cost times the current quantity. For example, a cost of 2.50
                ' and a quantity of 4 give 10.
                unitCost = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1143026887) & ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))
                curmassedit = True
                ItemsGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1143018658), unitCost * ItemsGridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144126548)))

                ' With unit factors enabled, the secondary quantity is the quantity divided by
                ' GetRecordAmount. For example, 12 with a factor of 6 gives 2. A factor of 0 gives
                ' 0, which avoids a division by zero.
                If UseUnitFactor Then
                    If Not AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                        intmtrid = CInt(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))
                    End If
                    AmountC = GetRecordAmount(intmtrid)
                    If AmountC = 0 Then
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839)), 0.0)
                    Else
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839)), ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))) / AmountC)
                    End If
                End If

                ' Skipped after a write flagged by curdiscdel. Otherwise the row is recalculated,
                ' and the record editor opens when the first character of FormLauncher.CodeChars
                ' matches and OpenMode is nonzero, with OpenRowEditor(-1) first if AutoOpenRow is
                ' set.
                If Not curdiscdel Then
                    RecalculateRow(e.RowHandle)
                    If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) And OpenMode <> 0 Then
                        If AutoOpenRow Then OpenRowEditor(-1)
                        OpenRecordEditor()
                    End If
                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144889558) Then

                ' The reverse conversion: quantity equals the secondary quantity times the factor,
                ' so 2 with a factor of 6 gives 12. Both conversions set curmassedit before
                ' writing, so they do not trigger each other in a loop.
                If UseUnitFactor Then
                    If Not AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                        intmtrid = CInt(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))
                    End If
                    AmountC = GetRecordAmount(intmtrid)
                    If AmountC = 0 Then
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), 0.0)
                    Else
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839))) * AmountC)
                    End If
                    RecalculateRow(e.RowHandle)
                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225143) Then
                RecalculateRow(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then

                ' A percentage edit recomputes the gross amount with the same formula and
                ' default-code rules as the id branch, then recalculates the row.
                PercentValue = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                AmountE = Math.Round(AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) +
                    AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) * (PercentValue / 100),
                    FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                curmassedit = True
                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), AmountE)
                If PercentValue = 0 And ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086))) Is DBNull.Value Then
                    If CountFinal > 0 Then
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144345480)), CountFinal)
                    ElseIf DefaultVatId > 0 Then
                        curmassedit = True
                        ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144345480)), DefaultVatId)
                    Else
                        If InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.HasValue Then
                            curmassedit = True
                            ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144345480)), InvoiceModels.Status.AD_FPA_EKTOS_Id_Default)
                        End If
                    End If
                End If
                RecalculateRow(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225173) Then
                ' ApplyMarkupToRow runs first, and RecalculateRow then works on the row as the
                ' markup left it.
                ApplyMarkupToRow(e.RowHandle)
                RecalculateRow(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225154) Then

                ' A gross edit derives the net price from e.Value as gross divided by (1 +
                ' percent/100). For example, 12.40 at 24 gives 10.00. This rounding uses
                ' Math.Round's default to-even mode, unlike the AwayFromZero rounding used
                ' elsewhere.
                PercentValue = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                AmountE = Math.Round(AppHelper.ParseRoundedDecimal(e.Value, FormLauncher.RoundingDigits) / (1 + PercentValue / 100), FormLauncher.RoundingDigits)
                curmassedit = True
                ItemsGridView.SetRowCellValue(e.RowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), AmountE)
                RecalculateRow(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886021) Then
                ' Recalculates the focused row, which is not necessarily e.RowHandle.
                RecalculateFocusedRow()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886072) Then
                RecalculateFromTotal()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143026485) Then
                RecalculatePercentage()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143026467) Then
                RecalculateRow(e.RowHandle)
            End If

        Catch ex As Exception
            ' Any exception from the branches is shown as an alert with its message and a 10000
            ' display-time argument. The exception is not re-thrown, so a partly updated row stays
            ' as it is.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143026516) & ex.Message.ToString, 10000)
        Finally
            ' Runs after every exit path, including the early returns and guard re-entries,
            ' whenever ShowSummaryOnExit is set.
            If ShowSummaryOnExit Then
                ShowRowSummary(e.RowHandle)
            End If
        End Try
    End Sub

End Class
