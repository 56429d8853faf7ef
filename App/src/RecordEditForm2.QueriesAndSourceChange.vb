' Builds the query and summary text for a record-editing form and reloads the form when its main
' search lookup changes. BuildSummaryStatement runs several single-column lookups through
' DataAccess2.ConcatenateColumn. It then reads item rows through a SqlDataReader when
' DataAccess.IsDirty is True, or an OleDbDataReader otherwise, summing amounts, filling
' ItemLabels, ItemAmounts and ItemCodes, and padding the per-row text to five rows before joining
' it with a balance. The smaller Build*Query functions store their text in the shared
' DataAccess.ControlTypeName before returning it. OnSourceValueChanged resets its per-source
' fields, loads the selected source's row into fields and text boxes, and always ends by calling
' RecalculateTotals2.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' When True, OnSourceValueChanged leaves AmountEdit as it is instead of copying the loaded
    ''' _amount12 into it.
    ''' </summary>
    Private _keepAmount As Boolean
    ''' <summary>
    ''' When True, OnSourceValueChanged calls InitializeForm after a source row has loaded and
    ''' before the amount is applied.
    ''' </summary>
    Private _reinitialize As Boolean

    ''' <summary>
    ''' Returns one text made from four column lookups, a block for each item row of recordId, blank
    ''' placeholders up to row five, a balance taken for the current SearchLookUp value, and totals.
    ''' It also clears and refills ItemLabels, ItemAmounts and ItemCodes. SearchLookUp.EditValue
    ''' must not be Nothing when this runs, because its ToString is called.
    ''' </summary>
    Private Function BuildSummaryStatement(recordId As Integer) As String
        Dim rowText As String
        Dim sqlReader As SqlDataReader
        Dim oleReader As OleDbDataReader
        Dim sql As String
        ' The first lookup text is built from fixed pieces, DataAccess.DefaultBackgroundPath and
        ' recordId. It is then passed to DataAccess2.ConcatenateColumn with the same fixed piece
        ' that later separates values in rowText. The result in code is reused at the end of the
        ' header built further down.
        If DataAccess.IsDirty Then sql = CallerVerifier.GetString2(-1143943933) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142700428) & recordId.ToString & CallerVerifier.GetString2(-1144051193) Else sql = CallerVerifier.GetString2(-1143943933) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142700428) & recordId.ToString & CallerVerifier.GetString2(-1144051193)
        Dim code As String = DataAccess2.ConcatenateColumn(sql, CallerVerifier.GetString2(-1144066343), False)
        ' The second lookup follows the same pattern with different fixed pieces. Its result is
        ' kept in code2 and appended after the header.
        sql = CallerVerifier.GetString2(-1144043470) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142700268) & recordId.ToString & CallerVerifier.GetString2(-1144153456)
        Dim code2 As String = DataAccess2.ConcatenateColumn(sql, CallerVerifier.GetString2(-1144066343), False)
        Dim sourceName As String
        ' FormLauncher.IsLocked chooses which of two fixed source names goes into the third
        ' lookup, so the same recordId can read from a different source depending on that flag.
        If Not FormLauncher.IsLocked Then sourceName = CallerVerifier.GetString2(-1143943389) Else sourceName = CallerVerifier.GetString2(-1143877781)
        sql = CallerVerifier.GetString2(-1144044582) & sourceName & CallerVerifier.GetString2(-1142699593) & recordId.ToString & CallerVerifier.GetString2(-1144051193)
        Dim code3 As String = DataAccess2.ConcatenateColumn(sql, CallerVerifier.GetString2(-1144066343), False)
        ' Unlike the first two lookups, the fourth starts with a different fixed prefix depending
        ' on DataAccess.IsDirty. Both forms then add the background path twice and recordId.
        If DataAccess.IsDirty Then sql = CallerVerifier.GetString2(-1142699373) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143942693) & recordId.ToString & CallerVerifier.GetString2(-1142699450) Else sql = CallerVerifier.GetString2(-1142699482) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143942693) & recordId.ToString & CallerVerifier.GetString2(-1142699450)
        Dim code4 As String = DataAccess2.ConcatenateColumn(sql, CallerVerifier.GetString2(-1144066343), False)
        ' rowNumber is a Byte, so it ranges from 0 to 255. A 256th row would make the checked
        ' addition below throw an OverflowException.
        Dim rowNumber As Byte
        Dim amountA, amountB, amountC, amountD, amountTotal, amountE As Decimal
        Dim index, startIndex As Integer
        Dim amountExtra As Decimal
        Dim balance As Decimal
        ' Every accumulator starts at zero, so a record with no item rows produces zero totals, an
        ' empty rowText and five blank placeholder rows.
        rowText = String.Empty
        rowNumber = 0
        amountA = 0
        amountB = 0
        amountC = 0
        amountD = 0
        amountTotal = 0
        amountE = 0
        amountExtra = 0
        ' The three lists are cleared so they hold only this record's rows. Each row read adds one
        ' entry to each list in the same order, so index i refers to the same row in all three.
        ItemLabels.Clear()
        ItemCodes.Clear()
        ItemAmounts.Clear()
        ' The item query inserts FormLauncher.ColorSchemeIndex twice next to a qualified path. The
        ' same value is used below as the number of decimal places for rounding.
        sql = CallerVerifier.GetString2(-1142699495) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142699248) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142698959) & recordId.ToString & CallerVerifier.GetString2(-1142698560)
        ' DataAccess.IsDirty selects a SQL Server reader on DataAccess.ConnectionString or an OLE
        ' DB reader on DataAccess2.ConnectionString. Both branches read the same columns and build
        ' identical text.
        If DataAccess.IsDirty Then
            sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
            If sqlReader.HasRows Then
                Do While sqlReader.Read
                    ItemLabels.Add(AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1144110034))))
                    ItemAmounts.Add(AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1143967692))))
                    ItemCodes.Add(AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1144125052))))

                    ' rowNumber is incremented before it is used, so the first row's fields carry
                    ' the suffix 1, the second row's 2, and so on.
                    rowNumber += 1
                    ' The sums depend on late-bound conversion of each column value to Decimal. A
                    ' DBNull in any summed column would make the addition fail.
                    amountA += sqlReader.Item(CallerVerifier.GetString2(-1143967535))
                    amountB += sqlReader.Item(CallerVerifier.GetString2(-1143967599))
                    amountC += sqlReader.Item(CallerVerifier.GetString2(-1143967692))

                    amountD += sqlReader.Item(CallerVerifier.GetString2(-1144110034))
                    amountE += sqlReader.Item(CallerVerifier.GetString2(-1143898920))
                    ' Each row adds five values to rowText. Each value is passed through
                    ' AppHelper.NormalizeDecimalPoint and followed by its own fixed piece and the
                    ' trimmed row number, which ties every value to its row slot.
                    rowText &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1144125052))) & CallerVerifier.GetString2(-1143942006) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1143967535))) & CallerVerifier.GetString2(-1143941987) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343)
                    rowText &= AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1143967599))) & CallerVerifier.GetString2(-1143942030) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1144110034))) & CallerVerifier.GetString2(-1143942101) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343)
                    ' The last value of each row is round(A) - round(B) + round(C), where A, B and
                    ' C are the three columns also summed into amountA, amountB and amountC. Each
                    ' is rounded away from zero to ColorSchemeIndex places. For example, with 2
                    ' places, 10.005 - 3.004 + 1.115 becomes 10.01 - 3.00 + 1.12 = 8.13.
                    rowText &= AppHelper.NormalizeDecimalPoint(sqlReader.Item(CallerVerifier.GetString2(-1143967692))) & CallerVerifier.GetString2(-1143942138) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Math.Round(sqlReader.Item(CallerVerifier.GetString2(-1143967535)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero) - Math.Round(sqlReader.Item(CallerVerifier.GetString2(-1143967599)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero) + Math.Round(sqlReader.Item(CallerVerifier.GetString2(-1143967692)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)) & CallerVerifier.GetString2(-1143941663) & rowNumber.ToString.Trim
                Loop
            End If
            ' Totals are rounded only after summing, so they can differ from adding the rounded
            ' per-row values. For example, two rows of 0.005 at 2 places give 0.01 + 0.01 = 0.02
            ' per row, but the total 0.010 rounds to 0.01.
            amountA = Math.Round(amountA, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            amountB = Math.Round(amountB, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            amountC = Math.Round(amountC, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            ' amountTotal adds the unrounded amountD to the already rounded amountC. amountD comes
            ' from the same column whose values fill ItemLabels.
            amountTotal = amountD + amountC
            ' The reader is closed only after the loop and rounding finish.
            sqlReader.Close()
        Else
            ' The OLE DB branch repeats the SQL Server loop with the same column keys, so both
            ' data paths give the same lists, totals and row text.
            oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
            If oleReader.HasRows Then
                Do While oleReader.Read
                    ItemLabels.Add(AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1144110034))))
                    ItemAmounts.Add(AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1143967692))))
                    ItemCodes.Add(AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1144125052))))

                    rowNumber += 1
                    amountA += oleReader.Item(CallerVerifier.GetString2(-1143967535))
                    amountB += oleReader.Item(CallerVerifier.GetString2(-1143967599))
                    amountC += oleReader.Item(CallerVerifier.GetString2(-1143967692))

                    amountD += oleReader.Item(CallerVerifier.GetString2(-1144110034))
                    amountE += oleReader.Item(CallerVerifier.GetString2(-1143898920))
                    rowText &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1144125052))) & CallerVerifier.GetString2(-1143942006) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1143967535))) & CallerVerifier.GetString2(-1143941987) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343)
                    rowText &= AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1143967599))) & CallerVerifier.GetString2(-1143942030) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1144110034))) & CallerVerifier.GetString2(-1143942101) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343)
                    rowText &= AppHelper.NormalizeDecimalPoint(oleReader.Item(CallerVerifier.GetString2(-1143967692))) & CallerVerifier.GetString2(-1143942138) & rowNumber.ToString.Trim & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Math.Round(oleReader.Item(CallerVerifier.GetString2(-1143967535)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero) - Math.Round(oleReader.Item(CallerVerifier.GetString2(-1143967599)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero) + Math.Round(oleReader.Item(CallerVerifier.GetString2(-1143967692)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)) & CallerVerifier.GetString2(-1143941663) & rowNumber.ToString.Trim
                Loop
            End If
            amountA = Math.Round(amountA, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            amountB = Math.Round(amountB, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            amountC = Math.Round(amountC, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            amountTotal = amountD + amountC
            oleReader.Close()
        End If
        ' Placeholder rows fill the slots from rowNumber + 1 to 5. With 2 rows read, indexes 3, 4
        ' and 5 each get three pairs of fixed pieces. With 5 or more rows, the loop does not run.
        startIndex = rowNumber + 1
        For index = startIndex To 5
            rowText &= CallerVerifier.GetString2(-1143941696) & index.ToString.Trim & CallerVerifier.GetString2(-1143941715) & index.ToString.Trim
            rowText &= CallerVerifier.GetString2(-1143941756) & index.ToString.Trim & CallerVerifier.GetString2(-1143941769) & index.ToString.Trim
            rowText &= CallerVerifier.GetString2(-1143941852) & index.ToString.Trim & CallerVerifier.GetString2(-1143941863) & index.ToString.Trim
        Next

        Dim balanceSql As String
        ' The balance is queried by the current SearchLookUp value, not by recordId. The result is
        ' read as a Decimal through DataAccess2.ExecuteScalarDecimal.
        balanceSql = CallerVerifier.GetString2(-1142698624) & Me.SearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
        balance = DataAccess2.ExecuteScalarDecimal(balanceSql)

        ' The second balance figure is balance minus the summary from
        ' ReportExporter.CalculateSummary for this record. For example, a balance of 500 and a
        ' summary of 120 give 380.
        Dim summaryAmount As Decimal = ReportExporter.CalculateSummary(recordId)
        ' code is rebuilt: a new prefix with the background path repeated, then the balance and
        ' the reduced balance, then the earlier first lookup result. This places that result after
        ' the balance figures.
        code = CallerVerifier.GetString2(-1142698678) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142697922) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142697304) & AppHelper.NormalizeDecimalPoint(balance) & CallerVerifier.GetString2(-1143913466) & AppHelper.NormalizeDecimalPoint(Decimal.Subtract(balance, summaryAmount)) & CallerVerifier.GetString2(-1142697093) & code
        ' After the header come code2, code3, code4, the totals (A, B, D, C, amountTotal,
        ' amountExtra, E) and finally the per-row text.
        code &= CallerVerifier.GetString2(-1143939888) & code2 & CallerVerifier.GetString2(-1143940347) & code3 & CallerVerifier.GetString2(-1143939985) & code4 & CallerVerifier.GetString2(-1143940032) & AppHelper.NormalizeDecimalPoint(amountA) & CallerVerifier.GetString2(-1143940045) & AppHelper.NormalizeDecimalPoint(amountB) & CallerVerifier.GetString2(-1143939610) & AppHelper.NormalizeDecimalPoint(amountD) & CallerVerifier.GetString2(-1142697130) & AppHelper.NormalizeDecimalPoint(amountC) & CallerVerifier.GetString2(-1143939732) & AppHelper.NormalizeDecimalPoint(amountTotal) & CallerVerifier.GetString2(-1142697193) & AppHelper.NormalizeDecimalPoint(amountExtra) & CallerVerifier.GetString2(-1142696764) & AppHelper.NormalizeDecimalPoint(amountE) & CallerVerifier.GetString2(-1143912467) & rowText
        ' These slots are always filled with AppHelper.FormatCurrencyWithSymbol(0), so they show a
        ' formatted zero whatever the record holds.
        code &= CallerVerifier.GetString2(-1143939331) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143939165) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143939194) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143939207) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143939236) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143939273) & AppHelper.FormatCurrencyWithSymbol(0)
        ' amountTotal appears here a second time between further fixed zero values. The text
        ' closes with recordId and a fixed suffix.
        code &= CallerVerifier.GetString2(-1143955224) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143955235) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143955326) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143955337) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143955420) & AppHelper.NormalizeDecimalPoint(amountTotal) & CallerVerifier.GetString2(-1143954967) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143955052) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143955129) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1143955150) & AppHelper.FormatCurrencyWithSymbol(0) & CallerVerifier.GetString2(-1142696821) & recordId.ToString & CallerVerifier.GetString2(-1144253922)
        Return code
    End Function

    ''' <summary>
    ''' First reads one column for recordId through DataAccess2.ConcatenateColumn. When linkId is 0
    ''' it returns the short statement. Any other linkId is written into six places of a longer
    ''' prefix. Both forms end with the lookup result and recordId.
    ''' </summary>
    Private Function BuildLinkedStatement(recordId As Integer, linkId As Integer) As String
        Dim code As String
        Dim code2 As String
        code = CallerVerifier.GetString2(-1142066441) & recordId.ToString & CallerVerifier.GetString2(-1144051193)
        code2 = DataAccess2.ConcatenateColumn(code, CallerVerifier.GetString2(-1144066343), False)

        ' A linkId of 0 leaves the link out of the text entirely rather than inserting the number
        ' 0.
        If linkId = 0 Then
            code = CallerVerifier.GetString2(-1142695788) & code2 & CallerVerifier.GetString2(-1142694192) & recordId.ToString & CallerVerifier.GetString2(-1144051193)
        Else
            code = CallerVerifier.GetString2(-1142709603) & linkId & CallerVerifier.GetString2(-1142709041) & linkId & CallerVerifier.GetString2(-1142709246) & linkId & CallerVerifier.GetString2(-1142708992) & linkId & CallerVerifier.GetString2(-1142708245) & linkId & CallerVerifier.GetString2(-1142708400) & linkId & CallerVerifier.GetString2(-1142708191) & code2 & CallerVerifier.GetString2(-1142694192) & recordId.ToString & CallerVerifier.GetString2(-1144051193)
        End If

        Return code
    End Function

    ''' <summary>
    ''' Builds a detail query over seven qualified paths ending with recordId. The query is stored
    ''' in the shared DataAccess.ControlTypeName before being returned, so any code reading that
    ''' field afterwards sees the most recently built query.
    ''' </summary>
    Private Function BuildDetailQuery(recordId As Integer) As String
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142707348) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143976085), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143976077) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143976104), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143976160) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143976179), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143976171) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975695), CallerVerifier.GetString2(-1144100244))
        DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143975719) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975770), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143975794) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975829), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143975821) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975841), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142705695) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Builds a balance query that uses the same qualified path twice and inserts recordId twice.
    ''' Like the other builders, it overwrites DataAccess.ControlTypeName.
    ''' </summary>
    Private Function BuildBalanceQuery(recordId As Integer) As String
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142705733) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142704186), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142704222) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142704186), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142704066) & recordId.ToString & CallerVerifier.GetString2(-1142702765) & recordId.ToString & CallerVerifier.GetString2(-1142702795)
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Application.DoEvents processes pending window messages first. Event handlers that run during
    ''' that call can themselves set DataAccess.ControlTypeName before this method writes its own
    ''' query there.
    ''' </summary>
    Private Function BuildItemQuery(recordId As Integer) As String
        Application.DoEvents()
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142702368) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Same pattern as BuildItemQuery, but with a different prefix and suffix around recordId. The
    ''' result also passes through DataAccess.ControlTypeName.
    ''' </summary>
    Private Function BuildRateQuery(recordId As Integer) As String
        Application.DoEvents()
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142702265) & recordId.ToString & CallerVerifier.GetString2(-1143918474)
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Any editor change marks the form as modified. The empty Catch keeps the handler from ever
    ''' raising.
    ''' </summary>
    Private Sub OnEditorChanged(sender As Object, e As EventArgs)
        Try
            _isModified = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the main lookup value changes. It validates the selection, loads one row for it
    ''' and copies that row into fields and text boxes, or clears everything when the selection is
    ''' invalid or has no row.
    ''' </summary>
    Private Sub OnSourceValueChanged(sender As Object, e As EventArgs)
        ' These resets happen before the Try, so every early exit leaves _amount12, _maxRows and
        ' PendingNumber at zero unless a row was loaded.
        _amount12 = 0
        _maxRows = 0
        PendingNumber = 0
        Try
            ' The form counts as modified as soon as the source changes, even if loading then
            ' fails.
            _isModified = True
            ' A failed GridHelper.ValidateSearchLookUpEdit check takes the clearing branch. A
            ' valid but empty value loads nothing and changes no fields, although totals are still
            ' recalculated in Finally.
            If GridHelper.ValidateSearchLookUpEdit(Me.SearchLookUp, String.Empty, False, False) Then
                If Me.SearchLookUp.EditValue.ToString.Length > 0 Then
                    ' LoadQuery is built from five qualified paths plus the selected lookup value.
                    ' The query is kept in LoadQuery rather than in a local variable.
                    LoadQuery = CallerVerifier.GetString2(-1142718037) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142718112), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142718141) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142718148), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142718191), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144490200) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294223) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294271), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142717707)
                    LoadQuery &= DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142717736), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142717767) & Me.SearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    If DataAccess.IsDirty Then
                        Dim reader As SqlDataReader
                        reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, LoadQuery, True)
                        Try
                            If reader.HasRows Then
                                ' Only the first row is read. Any further rows for the same value
                                ' are ignored.
                                reader.Read()

                                _byteValue3 = reader.Item(CallerVerifier.GetString2(-1144293758))
                                _amount12 = reader.Item(CallerVerifier.GetString2(-1144489327))
                                PendingNumber = reader.Item(CallerVerifier.GetString2(-1144293780))
                                Me.EighthTextBox.Text = reader.Item(CallerVerifier.GetString2(-1144124964))
                                Me.NinthTextBox.Text = reader.Item(CallerVerifier.GetString2(-1144489298))
                                Me.TwelfthTextBox.Text = reader.Item(CallerVerifier.GetString2(-1142995988))
                                Me.TenthTextBox.Text = reader.Item(CallerVerifier.GetString2(-1144105847))
                                IsActive = reader.Item(CallerVerifier.GetString2(-1144913848))
                                _maxRows = reader.Item(CallerVerifier.GetString2(-1144354951))
                                ' A zero in this column clears secondaryLookUp to DBNull.Value.
                                ' Any other value is copied in as the lookup's selection.
                                If reader.Item(CallerVerifier.GetString2(-1142556146)) = 0 Then
                                    Me.secondaryLookUp.EditValue = DBNull.Value
                                Else
                                    Me.secondaryLookUp.EditValue = reader.Item(CallerVerifier.GetString2(-1142556146))
                                End If
                            Else
                                Me.EighthTextBox.Text = String.Empty
                                Me.NinthTextBox.Text = String.Empty
                                Me.TwelfthTextBox.Text = String.Empty
                                Me.TenthTextBox.Text = String.Empty
                                Me.AmountEdit.EditValue = 0
                                Me.SecondLookUp.Properties.DataSource = Nothing
                                _byteValue3 = 0
                                _categoryLabel = String.Empty
                                IsActive = False
                                Me.secondaryLookUp.EditValue = DBNull.Value
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return
                            End If
                        Finally
                            ' Closing in Finally releases the reader on every path through this
                            ' branch, including the early Return.
                            reader.Close()
                        End Try
                    Else
                        Dim oleReader As OleDbDataReader
                        ' The OLE DB branch reads the same columns and follows the same no-row
                        ' handling as the SQL Server branch above.
                        oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, LoadQuery, True)
                        Try
                            If oleReader.HasRows Then
                                oleReader.Read()

                                _byteValue3 = oleReader.Item(CallerVerifier.GetString2(-1144293758))
                                _amount12 = oleReader.Item(CallerVerifier.GetString2(-1144489327))
                                PendingNumber = oleReader.Item(CallerVerifier.GetString2(-1144293780))
                                Me.EighthTextBox.Text = oleReader.Item(CallerVerifier.GetString2(-1144124964))
                                Me.NinthTextBox.Text = oleReader.Item(CallerVerifier.GetString2(-1144489298))
                                Me.TwelfthTextBox.Text = oleReader.Item(CallerVerifier.GetString2(-1142995988))
                                Me.TenthTextBox.Text = oleReader.Item(CallerVerifier.GetString2(-1144105847))
                                IsActive = oleReader.Item(CallerVerifier.GetString2(-1144913848))
                                _maxRows = oleReader.Item(CallerVerifier.GetString2(-1144354951))
                                If oleReader.Item(CallerVerifier.GetString2(-1142556146)) = 0 Then
                                    Me.secondaryLookUp.EditValue = DBNull.Value
                                Else
                                    Me.secondaryLookUp.EditValue = oleReader.Item(CallerVerifier.GetString2(-1142556146))
                                End If
                            Else
                                Me.EighthTextBox.Text = String.Empty
                                Me.NinthTextBox.Text = String.Empty
                                Me.TwelfthTextBox.Text = String.Empty
                                Me.TenthTextBox.Text = String.Empty
                                Me.AmountEdit.EditValue = 0
                                Me.SecondLookUp.Properties.DataSource = Nothing
                                _byteValue3 = 0
                                _categoryLabel = String.Empty
                                IsActive = False
                                Me.secondaryLookUp.EditValue = DBNull.Value
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return
                            End If
                        Finally
                            oleReader.Close()
                        End Try
                    End If
                    ' _categoryLabel is set only for _byteValue3 values 1, 2 and 3. Any other
                    ' value leaves the label it already had, because this success path does not
                    ' reset it first.
                    If _byteValue3 = 1 Then
                        _categoryLabel = CallerVerifier.GetString2(-1144125052)
                    ElseIf _byteValue3 = 2 Then
                        _categoryLabel = CallerVerifier.GetString2(-1144293521)
                    ElseIf _byteValue3 = 3 Then
                        _categoryLabel = CallerVerifier.GetString2(-1144293512)
                    End If
                    ' InitializeForm runs before AmountEdit is assigned, so the loaded amount is
                    ' applied after any initialization rather than before it.
                    If _reinitialize Then InitializeForm()
                    If Not _keepAmount Then Me.AmountEdit.EditValue = _amount12
                    ' ApplyPendingNumber is called only after PendingNumber has been loaded from
                    ' the row above.
                    ApplyPendingNumber()
                End If
            Else
                ' An invalid selection clears the same fields as the no-row case and also calls
                ' ClearDetailFields. It leaves secondaryLookUp as it is and shows no warning.
                Me.EighthTextBox.Text = String.Empty
                Me.NinthTextBox.Text = String.Empty
                Me.TwelfthTextBox.Text = String.Empty
                Me.TenthTextBox.Text = String.Empty
                Me.AmountEdit.EditValue = 0
                Me.SecondLookUp.Properties.DataSource = Nothing
                _byteValue3 = 0
                _categoryLabel = String.Empty
                IsActive = False
                ClearDetailFields()
            End If
        Catch

        Finally
            ' RecalculateTotals2 runs on every exit: a normal finish, either early Return, and any
            ' exception absorbed by the empty Catch.
            RecalculateTotals2()
        End Try
    End Sub

    ''' <summary>
    ''' Empties six detail text boxes. In the code shown, only the invalid-selection path of
    ''' OnSourceValueChanged calls it.
    ''' </summary>
    Private Sub ClearDetailFields()
        Me.EleventhTextBox.Text = String.Empty
        Me.DetailTextBox1.Text = String.Empty
        Me.FourthTextBox2.Text = String.Empty
        Me.ThirdTextEdit.Text = String.Empty
        Me.DetailTextBox2.Text = String.Empty
        Me.SecondTextBox.Text = String.Empty
    End Sub

End Class
