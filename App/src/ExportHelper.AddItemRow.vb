' Adds one item line to a DevExpress grid and prices it, and ReadAmounts supplies the price-list
' amounts for that pricing. AddItemRow first looks the item up with GetMaterialInfo, using the SQL
' or the OLE DB path depending on DataAccess.IsDirty. It rejects items whose category comes back 0
' and, under one code-character setting, items whose category is flagged. It can fetch price-list
' amounts through ReadAmounts, then appends a grid row, fills its cells, picks a VAT value and one
' of four pricing outcomes, and commits the row. For document kind 1, the main form's
' recalculation flags are off between the cell writes and the commit, and they must be restored on
' every path after that.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ExportHelper

    ''' <summary>
    ''' Returns True only when the row was added and committed. Returns False when the lookup yields
    ''' category 0, when the flagged-category check blocks the item, or when any exception is
    ''' caught. The ByRef isNew, lineNumber, notes, lineRef and defaultVatId go straight to
    ''' GetMaterialInfo, so the values they hold afterwards come from it; lineNumber, notes and
    ''' lineRef are then written into the new row.
    ''' </summary>
    Public Shared Function AddItemRow(ByVal grid As GridControl, ByVal view As GridView, ByVal itemCode As String, ByVal itemField As String, ByVal searchText As String,
                                ByVal useNetPrice As Boolean, ByVal showMessages As Boolean, ByVal applyPriceList As Boolean,
                                ByVal headerId As Integer, ByVal lineId As Integer, ByVal extraId As Integer, ByVal documentKind As Byte,
                                ByVal useBasePrice As Boolean, ByVal categoryColumn As String, Optional ByVal documentDate As DateTime = Nothing,
                                Optional ByVal presetAmount As Decimal = 0, Optional ByVal presetAmount2 As Decimal = 0, Optional ByVal value1 As Integer = 0, Optional ByVal value2 As Integer = 0,
                                Optional ByRef isNew As Boolean = False, Optional ByRef lineNumber As Integer = 0, Optional ByRef notes As String = "", Optional ByRef lineRef As Integer = 0,
                                Optional ByVal soundFile As String = "", Optional ByVal kind As Byte = 0, Optional ByVal vatId As Byte = 0, Optional ByRef defaultVatId As Integer = 0) _
                                As Boolean

        ' Start time read in the Finally block, so the elapsed time is shown on every exit,
        ' including the early returns.
        Dim mDate1 As DateTime = Now
        ' Tells the outer Catch whether the main form's recalculation flags were switched off and
        ' must be switched back on.
        Dim mRecalcOff As Boolean = False

        Try

            ' These locals are filled by reference in GetMaterialInfo. A category still 0 after
            ' the lookup is treated below as item not found.
            Dim mUnitMeasure As String = String.Empty
            Dim mCategory As Integer = 0
            Dim mSubCategory As Integer = 0
            Dim mMDescription As String = String.Empty
            Dim mMaterials As String = String.Empty
            Dim mListPrice As Decimal = 0
            Dim mBasePrice As Decimal = 0
            Dim mPriceWithVat As Decimal = 0
            ' A special price of -999 is a marker that the pricing cases below check for first.
            Dim mSpecialPrice As Decimal = 0
            Dim mDiscountR As Decimal = 0
            Dim mVatRate As Decimal = 0
            Dim mNotes As String = String.Empty
            Dim mMustTile As Boolean = False
            Dim mNodiscount As Boolean = False
            Dim mUsePricingPolicy As Integer = 0
            Dim mDiscount As Decimal = 0
            Dim mNpaPlafon As Decimal = 0

            searchText = TranslationModule.Translate(searchText)

            ' An omitted DateTime arrives as Nothing (DateTime.MinValue), so callers that leave
            ' out the date get today's date for the price-list lookups.
            If documentDate = Nothing Then
                documentDate = Today.Date
            End If

            ' Both branches pass the same arguments; only the typed null command differs, which
            ' selects the SqlCommand or the OleDbCommand overload.
            If DataAccess.IsDirty = True Then  ' SQL

                GetMaterialInfo(itemCode, itemField, searchText, mCategory, mSubCategory, mMDescription, mMaterials, mListPrice, mBasePrice, mPriceWithVat,
                                mUnitMeasure, False, False, mSpecialPrice, mMustTile, mNodiscount,
                                String.Empty, False, False, False, CType(Nothing, SqlCommand), Nothing, False, mNotes, mDiscountR, mUsePricingPolicy, mDiscount, mNpaPlafon,
                                value1, value2, isNew, lineNumber, notes, lineRef, defaultVatId, mVatRate)

            Else ' OLE_DB

                GetMaterialInfo(itemCode, itemField, searchText, mCategory, mSubCategory, mMDescription, mMaterials, mListPrice, mBasePrice, mPriceWithVat,
                                mUnitMeasure, False, False, mSpecialPrice, mMustTile, mNodiscount,
                                String.Empty, False, False, False, CType(Nothing, OleDbCommand), Nothing, False, mNotes, mDiscountR, mUsePricingPolicy, mDiscount, mNpaPlafon,
                                value1, value2, isNew, lineNumber, notes, lineRef, defaultVatId, mVatRate)

            End If

            ' The grid column that receives the unit price in the pricing cases below.
            Dim mPriceColumn As String

            ' When mMustTile is set, the net-price column is used whatever useNetPrice says, and
            ' applyPriceList is cleared, so ReadAmounts is skipped and the price-list pricing case
            ' cannot be taken.
            If mMustTile = True Then
                mPriceColumn = CallerVerifier.GetString2(-1144212110)
                applyPriceList = False
            Else
                If useNetPrice = True Then
                    mPriceColumn = CallerVerifier.GetString2(-1144212110)
                Else
                    mPriceColumn = CallerVerifier.GetString2(-1144212035)
                End If
            End If

            ' Returns before any row is added, so the grid is left unchanged; the sound and the
            ' window holding the item code appear only when showMessages is True.
            If mCategory = 0 Then

                If showMessages = True Then
                    AppHelper.PlaySoundFile(soundFile, True)
                    FormLauncher.ShowTitledWindow(TranslationModule.Translate(CallerVerifier.GetString2(-1143883586)) & itemCode, TranslationModule.Translate(CallerVerifier.GetString2(-1143883707)))
                End If
                Return False

            End If

            ' Runs only when the first entry of FormLauncher.CodeChars matches a fixed value. The
            ' item's category is then checked for a flag, from the cached ProductTable when logged
            ' in or by a scalar query otherwise. A True flag shows an error and aborts before any
            ' row exists.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then

                Dim mExists As Boolean = False
                If MainMenuHelper.IsLoggedIn Then
                    Dim mDtRow As DataRow
                    ' Rows.Find needs a primary key on ProductTable. A category with no row leaves
                    ' mExists False, so the item passes.
                    mDtRow = TableLoader.ProductTable.Rows.Find(mCategory)
                    If Not mDtRow Is Nothing Then
                        mExists = CBool(mDtRow(CallerVerifier.GetString2(-1144227144)))
                    End If
                Else
                    ' The query text is built by placing the category number between two fixed
                    ' pieces.
                    mExists = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1143883550) & mCategory & CallerVerifier.GetString2(-1144100262))
                End If

                If mExists Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143019506)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

            End If

            ' Both amounts stay 0 unless ReadAmounts finds a row. With both at 0, the price-list
            ' pricing case is skipped and the default case runs.
            Dim mNPA1_HM As Decimal = 0
            Dim mNPA2_HM As Decimal = 0

            ' With IsVisibleOnly set, no price-list amounts are read; that mode prices through
            ' BuildAmountDescription instead.
            If Not FormLauncher.IsVisibleOnly Then
                If applyPriceList = True Then
                    If DataAccess.IsDirty = True Then
                        ReadAmounts(mCategory, headerId, FormLauncher.LineCount, mNPA1_HM, mNPA2_HM, documentDate, CType(Nothing, SqlCommand), Nothing)
                    Else
                        ReadAmounts(mCategory, headerId, FormLauncher.LineCount, mNPA1_HM, mNPA2_HM, documentDate, CType(Nothing, OleDbCommand), Nothing)
                    End If
                End If
            End If

            ' Commits any pending edit on the current row before AddNewRow. Every SetRowCellValue
            ' after this targets FocusedRowHandle, which is the new row.
            view.CloseEditor()
            view.UpdateCurrentRow()

            view.AddNewRow()

            ' Holds the document form for kinds 1 to 3 and Nothing otherwise; it is read by
            ' CallByName and passed to TrySetFlagProperty.
            Dim mSynergatou As Object

            ' For kinds 1 to 3, a form whose PartnerId is 0 zeroes the looked-up discount. For
            ' example, a discount of 10 with PartnerId 0 is written to the row as 0.
            Select Case documentKind
                Case 1
                    mSynergatou = ServiceRegistry.GetMainForm2()
                    If ServiceRegistry.GetMainForm2().PartnerId = 0 Then
                        mDiscount = 0
                    End If
                Case 2
                    mSynergatou = ServiceRegistry.GetRecordEditForm5()
                    If ServiceRegistry.GetRecordEditForm5().PartnerId = 0 Then
                        mDiscount = 0
                    End If
                Case 3
                    mSynergatou = ServiceRegistry.GetRecordEditForm2()
                    If ServiceRegistry.GetRecordEditForm2().PartnerId = 0 Then
                        mDiscount = 0
                    End If
                Case Else
                    mSynergatou = Nothing
            End Select

            ' Reads a form property by name through late binding and copies it into a column. Any
            ' failure is swallowed so that filling the row continues.
            If documentKind > 0 Then
                Try
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144746504)), CallByName(mSynergatou, CallerVerifier.GetString2(-1143883766), CallType.Get))
                Catch
                End Try
            End If

            TrySetFlagProperty(documentKind, mSynergatou)
            ' Starting values for the new row: one column cleared to DBNull, one set to a fixed
            ' string, and the others set to 0.0 or False.
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144506837)), System.DBNull.Value)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144745529)), CallerVerifier.GetString2(-1143014879))

            TrySetFlagProperty(documentKind, mSynergatou)
            ' A pricing-policy value of 0 is stored as DBNull, not as 0.
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144747068)), IIf(mUsePricingPolicy = 0, System.DBNull.Value, mUsePricingPolicy))

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144746541)), 0.0)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144745687)), False)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144745651)), 0.0)

            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144309511)), itemCode)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(categoryColumn), mCategory)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123753)), mMDescription)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144212466)), mSubCategory)

            TrySetFlagProperty(documentKind, mSynergatou)
            ' A lineRef of 0 is stored as DBNull. That DBNull is what the VAT fallback check
            ' further down tests for.
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144127086)), IIf(lineRef = 0, System.DBNull.Value, lineRef))

            TrySetFlagProperty(documentKind, mSynergatou)
            ' The special price is pre-filled only when no presetAmount is given; the pricing
            ' cases below may overwrite it.
            If presetAmount = 0 Then
                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123361)), mSpecialPrice)
            End If

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144126548)), mListPrice)

            TrySetFlagProperty(documentKind, mSynergatou)
            ' The plafon amount is written only when a warehouse code is set.
            If FormLauncher.WarehouseCode.Length > 0 Then
                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1143016839)), mNpaPlafon)
                TrySetFlagProperty(documentKind, mSynergatou)
            End If

            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144229648)), mDiscount)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123118)), mNotes)

            TrySetFlagProperty(documentKind, mSynergatou)
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144397672)), lineNumber)

            TrySetFlagProperty(documentKind, mSynergatou)
            ' Notes are cut to 200 characters through TruncateWithWarning before being stored.
            view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1143016827)), AppHelper.TruncateWithWarning(notes, 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty))

            TrySetFlagProperty(documentKind, mSynergatou)

            ' Each document kind asks a different form for the VAT value; kind 1 picks the
            ' grid-based or the plain lookup by login state. For kinds 2 and 3, a failure shows a
            ' 10-second alert and leaves the VAT cell unwritten. Other kinds write nothing here.
            Dim mVatPercent As Decimal = 0

            If documentKind = 1 Then
                If MainMenuHelper.IsLoggedIn Then
                    mVatPercent = ServiceRegistry.GetMainForm2().GetVatPercentFromGrid(CInt(mCategory.ToString))
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144125052)), mVatPercent)
                Else
                    mVatPercent = ServiceRegistry.GetMainForm2().GetVatPercent(CInt(mCategory.ToString))
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144125052)), mVatPercent)
                End If
            ElseIf documentKind = 2 Then
                Try
                    mVatPercent = ServiceRegistry.GetRecordEditForm5().QuerySourcePrice(CInt(mCategory.ToString))
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144125052)), mVatPercent)
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143883769) & ex.Message.ToString, 10000)
                End Try
            ElseIf documentKind = 3 Then
                Try
                    mVatPercent = ServiceRegistry.GetRecordEditForm2().QueryRowValue(CInt(mCategory.ToString))
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144125052)), mVatPercent)
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143883769) & ex.Message.ToString, 10000)
                End Try
            End If

            ' A fallback VAT id is written only when the VAT cell is 0 and the lineRef cell is
            ' DBNull. The order of preference is the vatId argument, then defaultVatId from the
            ' lookup, then the global default. For example, vatId 0 and defaultVatId 5 give 5. If
            ' none applies, the column is left as it is.
            If view.GetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144125052))) = 0 And view.GetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144127086))) Is System.DBNull.Value Then
                If vatId > 0 Then
                    TrySetFlagProperty(documentKind, mSynergatou)
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144345480)), vatId)
                ElseIf defaultVatId > 0 Then
                    TrySetFlagProperty(documentKind, mSynergatou)
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144345480)), defaultVatId)
                ElseIf InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.HasValue Then
                    TrySetFlagProperty(documentKind, mSynergatou)
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144345480)), InvoiceModels.Status.AD_FPA_EKTOS_Id_Default)
                End If
            End If

            ' For document kind 1, recalculation is switched off while the cells are written and
            ' switched back on after the row is committed, or in the outer handler on failure. Any
            ' return added before that point would leave it off.
            If documentKind = 1 Then

                Try

                    ' Set before the form calls, so a failure anywhere later in this method makes
                    ' the outer handler restore the flags.
                    mRecalcOff = True
                    ServiceRegistry.GetMainForm2().CanRecalculate = False
                    ServiceRegistry.GetMainForm2().CanRecalculateVat = False

                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143883757) & ex.Message.ToString, 10000)
                End Try

            End If

            ' When the setting is missing or equals 1, the base price is derived from the
            ' VAT-inclusive price and the looked-up VAT rate through ExcludeVat. Otherwise the
            ' looked-up base price is kept.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517303), 1) = 1 Then
                mBasePrice = ProcessingState.ExcludeVat(mPriceWithVat, mVatRate)
            Else
                mBasePrice = mBasePrice
            End If

            ' Four pricing cases, tried in this order, and the first match wins: the -999 marker,
            ' visible-only mode, a price list with a positive amount, and the default.
            If mSpecialPrice = -999 Then

                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(mPriceColumn), mBasePrice)
                ' Writes 0 to the special price column, overwriting the -999 that was put there
                ' earlier when presetAmount was 0.
                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)

            ElseIf FormLauncher.IsVisibleOnly = True Then

                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(mPriceColumn), mBasePrice)

                Dim mNpaPrice2 As Decimal = 0
                Dim mNPA2_HM_ As String = String.Empty
                ' BuildAmountDescription fills the price and the text by reference from the preset
                ' amounts, the special price and the discount. The price goes to the special price
                ' column; the text replaces the notes only when AllowEdit is set and the text is
                ' not empty.
                BuildAmountDescription(presetAmount, presetAmount2, mSpecialPrice, mDiscountR, mNpaPrice2, mNPA2_HM_, headerId, mCategory, value1, value2)

                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123361)), mNpaPrice2)

                TrySetFlagProperty(documentKind, mSynergatou)
                If FormLauncher.AllowEdit And mNPA2_HM_ <> String.Empty Then
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123118)), mNPA2_HM_)
                End If

            ElseIf applyPriceList And (mNPA1_HM > 0 Or mNPA2_HM > 0) Then

                ' Taken when either amount is positive. For example, amounts of 0 and 3.5 still
                ' take this case, which writes 0 as the unit price unless useBasePrice is set.
                If Not useBasePrice Then
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(mPriceColumn), mNPA1_HM)
                Else
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(mPriceColumn), mBasePrice)
                End If

                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123361)), mNPA2_HM)

                TrySetFlagProperty(documentKind, mSynergatou)
                ' A non-empty result from BuildReportSql replaces the notes written earlier.
                Dim mNoteText As String = BuildReportSql(mCategory, headerId, extraId, useBasePrice, documentDate)
                If mNoteText <> String.Empty Then
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123118)), mNoteText)
                End If

            Else

                If Not useBasePrice Then
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(mPriceColumn), mBasePrice)
                Else
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(mPriceColumn), mBasePrice)
                End If

                ' A non-zero presetAmount overrides the special price; a zero leaves the looked-up
                ' special price written earlier.
                If presetAmount <> 0 Then
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123361)), presetAmount)
                End If

            End If

            ' The row is committed before recalculation is switched back on, so Recalculate sees
            ' the complete row.
            view.CloseEditor()
            view.UpdateCurrentRow()

            ' A failure here only shows an alert; the method still returns True.
            If documentKind = 1 Then
                Try

                    ServiceRegistry.GetMainForm2().CanRecalculate = True
                    ServiceRegistry.GetMainForm2().CanRecalculateVat = True
                    ServiceRegistry.GetMainForm2().Recalculate()

                Catch ex As Exception

                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143883757) & ex.Message.ToString, 10000)

                End Try
            End If

            view.SelectRow(view.FocusedRowHandle)

            Return True

        Catch ex As Exception

            ' Restores recalculation when the exception came after the switch-off. Errors from
            ' this restore are swallowed so the error message below can still be shown.
            If mRecalcOff Then
                Try
                    ServiceRegistry.GetMainForm2().CanRecalculate = True
                    ServiceRegistry.GetMainForm2().CanRecalculateVat = True
                    ServiceRegistry.GetMainForm2().Recalculate()
                Catch
                End Try
            End If

            ' With showMessages False, the failure is silent and only the False result reports it.
            If showMessages = True Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143883282) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False

        Finally
            ' Runs on every exit. The caption shows the seconds rounded to 3 decimals; for
            ' example, 1.23456 s becomes 1.235, formatted with the current culture.
            Dim mDate2 As DateTime = Now
            Dim mjDif As TimeSpan = mDate2.Subtract(mDate1)
            My.Forms.AppHost.btmark_Time.Caption = Math.Round(mjDif.TotalSeconds, 3).ToString

        End Try

    End Function

    ''' <summary>
    ''' Both amounts are set to 0 first, so every early exit and every caught failure leaves zeros.
    ''' A salesId of 0, or the matching second code character, ends the method before any query
    ''' runs. Only the first row's two columns are read.
    ''' </summary>
    Public Shared Sub ReadAmounts(ByVal categoryId As Integer, ByVal salesId As Integer, ByVal partnerId As Integer, ByRef amount1 As Decimal, ByRef amount2 As Decimal,
                            ByVal documentDate As DateTime, ByVal command As OleDbCommand, ByVal memo As MemoEdit)

        Try

            amount1 = 0
            amount2 = 0
            Dim mDr As OleDbDataReader

            If salesId = 0 Then
                Exit Sub
            End If

            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then

                amount1 = 0
                amount2 = 0

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143883270)), 10000)
                Exit Sub

            Else

                ' With pending changes, the query uses partnerId, categoryId and the date twice.
                ' Otherwise a longer form repeats salesId, partnerId, categoryId and the date
                ' across two parts. Each date is formatted with one fixed pattern and then quoted
                ' by FormatQuotedDate.
                If FormLauncher.HasChanges Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143883433) & partnerId.ToString & CallerVerifier.GetString2(-1143883153) & categoryId.ToString _
                        & CallerVerifier.GetString2(-1143883194) & AppHelper.FormatQuotedDate(Format(documentDate, CallerVerifier.GetString2(-1144116678))) _
                        & CallerVerifier.GetString2(-1143883213) & AppHelper.FormatQuotedDate(Format(documentDate, CallerVerifier.GetString2(-1144116678))) _
                        & CallerVerifier.GetString2(-1143883244)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143882836) & AppHelper.FormatQuotedDate(Format(documentDate, CallerVerifier.GetString2(-1144116678))) _
                        & CallerVerifier.GetString2(-1143882510) & salesId.ToString & CallerVerifier.GetString2(-1143882584) & partnerId.ToString _
                        & CallerVerifier.GetString2(-1143882598) & categoryId.ToString _
                        & CallerVerifier.GetString2(-1143882637) & AppHelper.FormatQuotedDate(Format(documentDate, CallerVerifier.GetString2(-1144116678))) _
                        & CallerVerifier.GetString2(-1143882668) & AppHelper.FormatQuotedDate(Format(documentDate, CallerVerifier.GetString2(-1144116678))) _
                        & CallerVerifier.GetString2(-1143882510) & salesId.ToString & CallerVerifier.GetString2(-1143882584) & partnerId.ToString _
                        & CallerVerifier.GetString2(-1143882598) & categoryId.ToString _
                        & CallerVerifier.GetString2(-1143882637) & AppHelper.FormatQuotedDate(Format(documentDate, CallerVerifier.GetString2(-1144116678))) _
                        & CallerVerifier.GetString2(-1143882750)
                End If

                ' A null command runs the text on a connection from DataAccess2.ConnectionString.
                ' Otherwise the caller's command is executed with its CommandText replaced, so the
                ' caller's own connection is used.
                If command Is Nothing Then

                    mDr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)

                    Try
                        ' When no row comes back, both amounts stay 0. A DBNull in either column
                        ' makes CDec throw into the outer Catch, and amount1 keeps its value if
                        ' only the second column is null.
                        If mDr.HasRows Then
                            mDr.Read()
                            amount1 = CDec(mDr(CallerVerifier.GetString2(-1144212035)))
                            amount2 = CDec(mDr(CallerVerifier.GetString2(-1144123361)))
                        End If
                    Finally
                        ' The reader is closed even when the conversion fails.
                        mDr.Close()
                    End Try
                    mDr = Nothing

                Else

                    ' Overwrites the caller's CommandText, which keeps this query text after the
                    ' call returns.
                    command.CommandText = DataAccess.ControlTypeName

                    mDr = command.ExecuteReader

                    Try
                        If mDr.HasRows Then
                            mDr.Read()
                            amount1 = CDec(mDr(CallerVerifier.GetString2(-1144212035)))
                            amount2 = CDec(mDr(CallerVerifier.GetString2(-1144123361)))
                        End If
                    Finally
                        mDr.Close()
                    End Try
                    mDr = Nothing

                End If

            End If

        Catch ex As Exception

            ' Any query or conversion failure shows a translated 10-second alert and is not
            ' rethrown, so AddItemRow goes on with zero amounts.
            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143882362)), 10000)

        End Try

    End Sub

End Class
