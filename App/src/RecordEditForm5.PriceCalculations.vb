' Does the per-row price arithmetic for the main grid and looks up product prices. The
' recalculation methods read cells of the focused row, or of a given row handle, through
' AppHelper.ParseRoundedDecimal. They compute with AwayFromZero rounding to
' FormLauncher.RoundingDigits or TaxPrecision and write results back with SetRowCellValue. They
' share _skipRecalculation, which makes them return early, and SuppressNextCellChange, which is
' raised before their writes. RecalculateRow runs the forward chain from quantity and price to
' total, and RecalculateFromPrice works backward from the total. The price lookups return 0 on any
' error, so a failed lookup looks like a zero price.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When MainMenuHelper.IsLoggedIn is true, the price comes from TableLoader.ProductTable via
    ''' Rows.Find on the primary key, and a missing row gives 0 without any query. Otherwise a
    ''' scalar query built from productId is run. Any exception, including a failed CDec or Find on
    ''' a table with no primary key, returns 0.
    ''' </summary>
    Private Function LookupPrice(productId As Integer) As Decimal
        Try
            If MainMenuHelper.IsLoggedIn Then
                Dim productRow As DataRow = TableLoader.ProductTable.Rows.Find(productId)
                If productRow IsNot Nothing Then
                    Return CDec(productRow(CallerVerifier.GetString2(-1143027874)))
                Else
                    Return 0
                End If
            End If
            Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144228279), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143026504) & productId.ToString)
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Derives the discount percent of the focused row from discountAmount and grossAmount. For
    ''' example, gross 200 with discount 30 gives 30 * 100 / 200 = 15. Errors are swallowed with no
    ''' message, unlike the other recalculations.
    ''' </summary>
    Private Sub RecalculatePercent()
        Try

            ' Every recalculation is skipped while _skipRecalculation is set.
            If _skipRecalculation = True Then Exit Sub
            Dim grossAmount As Decimal = 0
            Dim discountAmount As Decimal = 0
            Dim discountPercent As Decimal = 0
            grossAmount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010416))), FormLauncher.RoundingDigits)
            discountAmount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144122903))), FormLauncher.RoundingDigits)
            ' A zero gross writes 0.0 as the percent instead of dividing by zero.
            If grossAmount = 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
            Else
                discountPercent = Math.Round((discountAmount * 100) / grossAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123361)), discountPercent)
            End If
        Catch

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The two branches build the same query and differ only in the text placed before productId.
    ''' MainMenuHelper.EditionName is used when CategoryCode is 0, and CategoryName otherwise. Any
    ''' failure returns 0.
    ''' </summary>
    Public Function QuerySourcePrice(productId As Integer) As Decimal
        Try
            If CategoryCode = 0 Then
                Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & productId.ToString & CallerVerifier.GetString2(-1144100262))
            Else
                Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & CategoryName & CallerVerifier.GetString2(-1144209580) & productId.ToString & CallerVerifier.GetString2(-1144100262))
            End If
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Adds a percentage to the row's base price. Amount03 is read to 8 digits, and Amount05 =
    ''' basePrice * (1 + Amount03 / 100). For example, base 100 and 18 give 118. Both fields keep
    ''' these values after the call.
    ''' </summary>
    Public Sub ApplyMarkupToRow(rowHandle As Integer)
        Try
            Dim priceColumn As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144212035))
            Dim basePrice As Decimal = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, priceColumn), FormLauncher.RoundingDigits)
            Amount03 = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
            Amount05 = Math.Round(basePrice + (basePrice * (Amount03 / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            ' Set immediately before the write, so the flag is already raised when the grid
            ' reports this cell change.
            SuppressNextCellChange = True
            MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212110)), Amount05)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' CurrentRowHandle is assigned first, so it already holds rowHandle when
    ''' ApplyBulkChange(applyChange) runs.
    ''' </summary>
    Public Sub SelectRow2(rowHandle As Integer, applyChange As Boolean)
        CurrentRowHandle = rowHandle
        ApplyBulkChange(applyChange)
    End Sub

    ''' <summary>
    ''' Works backward from the column that RecalculateRow writes totalAmount to. It removes the
    ''' percentage in Amount03, subtracts extraAmount and undoes the discount percent to get
    ''' grossAmount, then solves for quantity or unit price. For example, total 236, Amount03 18 and
    ''' extra 0 give net 200, and percent 20 gives 200 / 0.8 = 250. With quantity 5, that writes a
    ''' price of 50, which RecalculateRow turns back into 236.
    ''' </summary>
    Public Sub RecalculateFromPrice()
        Try
            If _skipRecalculation = True Then Exit Sub
            Dim grossAmount As Decimal = 0
            Dim netAmount As Decimal = 0
            Dim quantity As Decimal
            Dim extraAmount As Decimal = 0
            ' extraAmount is quantity times the same second column that RecalculateRow multiplies
            ' in; it is left unrounded here.
            extraAmount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144229648))), FormLauncher.RoundingDigits)
            Amount03 = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
            netAmount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144113078))), FormLauncher.RoundingDigits) / (1 + (Amount03 / 100))
            netAmount = netAmount - extraAmount
            ' A discount percent of 100 makes the divisor zero, so DivideByZeroException goes to
            ' the catch and is shown by ShowTimedAlert.
            grossAmount = (netAmount / (1 - (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123361))), FormLauncher.RoundingDigits) / 100)))
            quantity = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits)
            Dim unitPrice As Decimal = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits)
            ' If a price is set but quantity is 0, the quantity is solved. Otherwise, with a
            ' non-zero quantity, the unit price is re-solved and the quantity is kept. `And`
            ' evaluates both comparisons, which is harmless here.
            If unitPrice <> 0 And quantity = 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548)), Math.Round(grossAmount / unitPrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf unitPrice = 0 And quantity <> 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(grossAmount / quantity, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf unitPrice <> 0 And quantity <> 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(grossAmount / quantity, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            Else
                ' With both quantity and price at 0, quantity becomes 1 and the price becomes the
                ' total column rounded, ignoring tax, extra and discount.
                SuppressNextCellChange = True
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548)), 1)
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle,
                                              MainGridView.Columns(CallerVerifier.GetString2(-1144212035)),
                                               Math.Round(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144113078))), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144462210) & ex.Message.ToString, 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same branch rules as RecalculateFromPrice, but the target amount is read straight
    ''' from the grossAmount column instead of being derived from the total. For example, gross 250,
    ''' quantity 0 and price 50 write quantity 5.
    ''' </summary>
    Public Sub RecalculateMargin()
        Try
            If _skipRecalculation = True Then Exit Sub
            Dim grossAmount As Decimal = 0
            Dim quantity As Decimal
            Dim unitPrice As Decimal
            Dim extraAmount As Decimal = 0
            extraAmount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144229648))), FormLauncher.RoundingDigits)
            grossAmount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010416))), FormLauncher.RoundingDigits)
            quantity = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits)
            unitPrice = Math.Round(AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            If unitPrice <> 0 And quantity = 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548)), Math.Round((grossAmount / unitPrice), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf unitPrice = 0 And quantity <> 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round((grossAmount / quantity), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf unitPrice <> 0 And quantity <> 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round((grossAmount / quantity), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            Else
                SuppressNextCellChange = True
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548)), 1.0)
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle,
                                                  MainGridView.Columns(CallerVerifier.GetString2(-1144212035)),
                                                   Math.Round(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144113078))), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461198) & ex.Message.ToString, 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Runs the forward chain for one row, rounding each step to TaxPrecision. Gross = qty * price,
    ''' discount = gross * pct / 100, net = gross - discount + extra, tax = net * rate / 100 with
    ''' the rate read to 8 digits, and total = net + tax. For example, qty 5, price 50, pct 20,
    ''' extra column 2 and rate 18 give gross 250, discount 50, extra 10, net 210, tax 37.8 and
    ''' total 247.8.
    ''' </summary>
    Public Sub RecalculateRow(rowHandle As Integer)
        Try
            If _skipRecalculation = True Then Exit Sub
            Dim grossAmount As Decimal = 0
            Dim discountAmount As Decimal = 0
            Dim netAmount As Decimal = 0
            Dim taxAmount As Decimal = 0
            Dim totalAmount As Decimal = 0
            Dim extraAmount As Decimal = 0
            extraAmount = Math.Round(AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144229648))), FormLauncher.RoundingDigits), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            grossAmount = Math.Round(AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            discountAmount = Math.Round(grossAmount * (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123361))), FormLauncher.RoundingDigits) / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            netAmount = Math.Round((grossAmount - discountAmount) + extraAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            taxAmount = Math.Round(netAmount * (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            totalAmount = Math.Round(netAmount + taxAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            ' SuppressNextCellChange is raised before each write rather than once, so code that clears it between
            ' writes still sees it set for the next write.
            SuppressNextCellChange = True
            MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010416)), Math.Round(grossAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero))
            SuppressNextCellChange = True
            MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144122903)), Math.Round(discountAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero))
            SuppressNextCellChange = True
            ' Only gross, discount, tax and total are written back; netAmount itself is never
            ' stored in a cell.
            MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144110079)), taxAmount)
            SuppressNextCellChange = True
            MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144113078)), totalAmount)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        Finally
            ' Finally also runs on the _skipRecalculation Exit Sub and after a caught error, so
            ' CalculateTotals runs on every call.
            CalculateTotals()
        End Try
    End Sub

    ''' <summary>
    ''' Sets ExceptionMode.NoAction, so the grid takes no action on an invalid row and shows none of
    ''' its default error handling.
    ''' </summary>
    Private Sub HandleInvalidRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs)
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Returns one more than the largest non-empty value in the scanned column, so an empty grid
    ''' gives 1 and values 3, empty and 7 give 8. An exception, such as a cell that can't be
    ''' compared, returns 0.
    ''' </summary>
    Private Function NextSequenceNumber() As Integer
        Try
            Dim maxValue As Integer = 0
            ' Handles 0 to DataRowCount - 1 visit data rows only; group rows, which have negative
            ' handles, are skipped.
            For rowIndex As Integer = 0 To MainGridView.DataRowCount - 1
                If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                    If MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144101327))) > maxValue Then
                        maxValue = MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))
                    End If
                End If
            Next
            Return maxValue + 1
        Catch
            Return 0
        End Try
    End Function

End Class
