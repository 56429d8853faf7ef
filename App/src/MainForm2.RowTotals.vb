' Derives the amount columns of ItemsGridView rows and rolls all rows up into
' ProcessingState.PrimaryRecord and the footer editors. RecalculateRow works forward from two
' factor columns and two percentage columns to amount, deduction, tax and gross, then always calls
' LoadTotals. LoadTotals sums those columns and ends by calling ShowDifference, which calls
' ShowGrandTotal. RecalculateFocusedRow and RecalculateFromTotal invert that formula, solving one
' factor from the gross (-1144113078) or the amount (-1144010416). OnInitNewRow fills a new row's
' defaults, with a random Id that no existing row holds.
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' askn is set True just before cell writes in this code and never set False here; OnInitNewRow
    ''' copies Bradezo into column -1144746504 of each new row.
    ''' </summary>
    Public askn, Bradezo As Boolean
    ''' <summary>
    ''' Nothing here assigns asko; while it is False, LoadTotals may copy GrandTotal into bjve.
    ''' </summary>
    Private asko As Boolean
    ''' <summary>
    ''' Percentage read from column -1144125052 at 8 decimals by RecalculateFocusedRow, the only
    ''' method here that uses it; it keeps the last value between calls.
    ''' </summary>
    Private rowTaxRate As Decimal
    ''' <summary>
    ''' Inverts RecalculateRow for the focused row. It strips the -1144125052 percentage off the
    ''' gross in -1144113078, subtracts the -1144126548 × -1144229648 product, then undoes the
    ''' -1144123361 deduction percentage. The result is the amount RecalculateRow defines as
    ''' -1144126548 × -1144212035. Example: gross 94.40, tax 18, deduction 20, zero product gives
    ''' 94.40 / 1.18 = 80, then 80 / 0.8 = 100.
    ''' </summary>
    Private Sub RecalculateFocusedRow()
        Try
            Dim arasonuc As Decimal = 0D, BirimFiyat, AkikmaBirimFiyat As Decimal
            Dim arabedel As Decimal = 0D, arabedel2 As Decimal = 0D

            AkikmaBirimFiyat = 0D
            AkikmaBirimFiyat = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648))), FormLauncher.RoundingDigits)


            rowTaxRate = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)

            arabedel = (AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144113078))), FormLauncher.RoundingDigits) / (1D + (rowTaxRate / 100)))
            arabedel = arabedel - AkikmaBirimFiyat

            ' A deduction percentage of 100 makes this divisor zero; Decimal division then throws,
            ' and the empty Catch leaves the row unchanged.
            arasonuc = (arabedel / (1D - (AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361))), FormLauncher.RoundingDigits) / 100D)))

            BirimFiyat = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits)
            arabedel2 = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits)


            ' If only -1144126548 is zero, it is solved; otherwise a nonzero -1144126548 is kept
            ' and -1144212035 is recomputed, even when both already hold values. Continuing the
            ' example, amount 100 with -1144126548 = 4 gives -1144212035 = 25.
            If arabedel2 <> 0 And BirimFiyat = 0 Then
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), Math.Round(arasonuc / arabedel2, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf arabedel2 = 0 And BirimFiyat <> 0 Then
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(arasonuc / BirimFiyat, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf arabedel2 <> 0 And BirimFiyat <> 0 Then
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(arasonuc / BirimFiyat, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            Else
                ' With both factors zero, -1144126548 becomes 1 and -1144212035 takes the rounded
                ' gross from -1144113078, so their product equals that gross.
                askn = True
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), 1)
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144113078))), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            End If

        Catch
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same solve as RecalculateFocusedRow, but starts from the amount column
    ''' -1144010416, which RecalculateRow fills with -1144126548 × -1144212035, so no tax or
    ''' deduction is undone. Example: amount 100 with factors 4 and 0 sets -1144212035 to 25; with
    ''' factors 0 and 25 it sets -1144126548 to 4.
    ''' </summary>
    Private Sub RecalculateFromTotal()
        Try
            Dim yeniFiyat1, yeniFiyat2, yeniFiyat As Decimal
            yeniFiyat = 0D
            yeniFiyat1 = 0D
            yeniFiyat2 = 0D

            yeniFiyat = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144010416))), FormLauncher.RoundingDigits)
            yeniFiyat1 = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits)
            yeniFiyat2 = Math.Round(AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

            If yeniFiyat2 <> 0 And yeniFiyat1 = 0 Then
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), Math.Round(yeniFiyat / yeniFiyat2, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf yeniFiyat2 = 0 And yeniFiyat1 <> 0 Then
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(yeniFiyat / yeniFiyat1, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf yeniFiyat2 <> 0 And yeniFiyat1 <> 0 Then
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(yeniFiyat / yeniFiyat1, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            Else
                ' With both factors zero, this falls back to 1 and the rounded gross from
                ' -1144113078, as RecalculateFocusedRow does, not to the amount read above.
                askn = True
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), 1.0)
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144113078))), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            End If
        Catch
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Runs the forward calculation for the row at rowHandle, which need not be focused. Amount =
    ''' -1144126548 × -1144212035; deduction = amount × -1144123361 %; net = amount − deduction +
    ''' -1144126548 × -1144229648; tax = net × -1144125052 %; gross = net + tax. Example: 4 × 25 =
    ''' 100, 20% deduction gives 20, net 80, 18% tax 14.40, gross 94.40. Net is rounded to
    ''' RoundingDigits; every other step uses TaxPrecision.
    ''' </summary>
    Public Sub RecalculateRow(rowHandle As Integer)
        Try
            Dim arabedel11 As Decimal = 0D
            Dim arabedel12 As Decimal = 0D
            Dim arabedel13 As Decimal = 0D
            Dim arabedel14 As Decimal = 0D
            Dim arabedel15 As Decimal = 0D
            Dim arabedel16 As Decimal = 0D
            arabedel16 = Math.Round(AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648))), FormLauncher.RoundingDigits), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            arabedel11 = Math.Round(AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            arabedel12 = Math.Round(arabedel11 * (AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361))), FormLauncher.RoundingDigits) / 100D), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            arabedel13 = Math.Round((arabedel11 - arabedel12) + arabedel16, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            arabedel14 = Math.Round(arabedel13 * (AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100D), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            arabedel15 = Math.Round(arabedel13 + arabedel14, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            askn = True
            ' Writes amount, deduction, tax and gross; net and the second product stay
            ' intermediates and are not written back.
            ItemsGridView.SetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144010416)), Math.Round(arabedel11, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero))
            askn = True
            ItemsGridView.SetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144122903)), Math.Round(arabedel12, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero))
            askn = True
            ItemsGridView.SetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144110079)), arabedel14)
            askn = True
            ItemsGridView.SetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144113078)), arabedel15)
        Catch
        Finally
            ' Sits in Finally so the form totals refresh even when a step above threw partway, in
            ' which case only some of the four columns may have been updated.
            LoadTotals()
        End Try
    End Sub
    ''' <summary>
    ''' Uses GridHelper.SumGridColumnRounded to fill PrimaryRecord: Divisor from the amount column,
    ''' Amount from the deduction column, TaxTotal from the tax column. NetTotal and GrandTotal are
    ''' then rounded to FormLauncher.ColorSchemeIndex digits, and GrandTotal goes into NameEdit for
    ''' ShowDifference to read.
    ''' </summary>
    Public Sub LoadTotals()
        Try
            ProcessingState.PrimaryRecord.Divisor = GridHelper.SumGridColumnRounded(ItemsGridView, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True)
            ProcessingState.PrimaryRecord.Amount = GridHelper.SumGridColumnRounded(ItemsGridView, CallerVerifier.GetString2(-1144122903), String.Empty, String.Empty, True)
            ' This third summed column is added into NetTotal, but RecalculateRow never writes it.
            Dim AraHesap As Decimal = GridHelper.SumGridColumnRounded(ItemsGridView, CallerVerifier.GetString2(-1143014818), String.Empty, String.Empty, True)

            ' Reads the columns RecalculateRow writes. For the example row with a zero -1143014818
            ' sum, 100 - 20 + 0 = 80, and with 14.40 tax GrandTotal becomes 94.40.
            ProcessingState.PrimaryRecord.NetTotal = Math.Round(ProcessingState.PrimaryRecord.Divisor - ProcessingState.PrimaryRecord.Amount + AraHesap, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            ProcessingState.PrimaryRecord.TaxTotal = GridHelper.SumGridColumnRounded(ItemsGridView, CallerVerifier.GetString2(-1144110079), String.Empty, String.Empty, True)

            ProcessingState.PrimaryRecord.GrandTotal = Math.Round(ProcessingState.PrimaryRecord.NetTotal + ProcessingState.PrimaryRecord.TaxTotal, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            NameEdit.EditValue = ProcessingState.PrimaryRecord.GrandTotal

        Catch
        Finally
            ' Also runs when a sum above threw, in which case GrandTotal still holds its earlier value.
            If asko = False Then

                ' bjve follows GrandTotal only while asko is False and both PriorityC and bjvd are
                ' positive; otherwise it keeps its own value.
                If PriorityC > 0 And ProcessingState.PrimaryRecord.bjvd > 0 Then
                    ProcessingState.PrimaryRecord.bjve = ProcessingState.PrimaryRecord.GrandTotal
                End If

            End If
            ' Runs last on every path, so NotesEdit reflects the newest NameEdit and bjve.
            ShowDifference()
        End Try
    End Sub
    Public Sub ShowGrandTotal()
        Try
            CountEdit.EditValue = ProcessingState.PrimaryRecord.bjve + ProcessingState.PrimaryRecord.bjvh
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes CountEdit first, then sets NotesEdit = CountEdit − NameEdit at 2 decimals.
    ''' Example: if bjve was just set to GrandTotal 94.40 and bjvh is 5.60, CountEdit is 100.00 and
    ''' NotesEdit is 5.60, which equals bjvh.
    ''' </summary>
    Public Sub ShowDifference()
        Try
            ShowGrandTotal()
            NotesEdit.EditValue = Math.Round(CountEdit.EditValue - NameEdit.EditValue, 2, MidpointRounding.AwayFromZero)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Draws random integers from 1 to Integer.MaxValue − 1 (Random.Next excludes the upper bound).
    ''' It repeats until no row among DataRowCount holds the same value in column -1144101327; empty
    ''' cells are skipped. It returns 0 if anything throws, a value outside the drawn range.
    ''' </summary>
    Private Function GenerateUniqueId() As Integer
        Dim ekle As Boolean = True
        Dim ID As Integer

        Try
            While ekle = True
                Dim rand As Random = New Random()
                Dim randomNo As Integer = 0

                randomNo = rand.Next(1, Integer.MaxValue)

                ID = randomNo
                ' Assumes the draw is unused; any match in the scan below sets ekle back to True
                ' and forces another draw.
                ekle = False

                For i As Integer = 0 To ItemsGridView.DataRowCount - 1
                    If Not AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(i, ItemsGridView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                        If ItemsGridView.GetRowCellValue(i, ItemsGridView.Columns(CallerVerifier.GetString2(-1144101327))) = ID Then
                            ekle = True
                        End If
                    End If
                Next
            End While

            Return ID
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Handles InitNewRow, writing every default to FocusedRowHandle rather than e.RowHandle. It
    ''' sets Busy, then the Id, the -1144123361 percentage from DefaultAmount2, Bradezo, a fixed
    ''' string and zero, False or DBNull defaults. On failure it shows a 10000 ms alert with the
    ''' message, and cells written before the failure keep their values.
    ''' </summary>
    Private Sub OnInitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs)
        Try

            Busy = True
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144101327)), Me.GenerateUniqueId)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), DefaultAmount2)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052)), 0.0)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)), 0.0)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), 0.0)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144746504)), Bradezo)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144506837)), DBNull.Value)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144745529)), CallerVerifier.GetString2(-1143014879))
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144746541)), 0.0)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144745687)), False)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144746651)), 0.0)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144745716)), 0.0)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144746598)), 0)

            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144745651)), 0.0)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016827)), DBNull.Value)
            askn = True
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144397672)), DBNull.Value)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144075744) + ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
