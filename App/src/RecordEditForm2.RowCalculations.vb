' Recalculates the amount, quantity and percentage cells of one row in _gridView2, usually the
' focused row, and writes the results back with SetRowCellValue. Cells are read through
' AppHelper.ParseRoundedDecimal and results are rounded to FormLauncher.RoundingDigits or
' TaxPrecision, mostly with midpoints away from zero. The methods share _amount2, _amount3 and
' _flag11, and _flag11 is set True just before many calculated writes. RecalculateRowTotal and
' RecalculateRowAmounts call RecalculateTotals from Finally, so totals refresh even when the row
' calculation fails. QueryRowValue reads a stored request price, and GenerateUniqueId draws a
' random id that no row's "rij" cell already holds.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' Derives Procent as Tekort as a share of Inkoop: Inkoop 200 and Tekort 30 give 30*100/200 =
    ''' 15.
    ''' </summary>
    Private Sub RecalculateFocusedPercent()
        Try

            Dim prijs_ink As Decimal = 0
            Dim tekort As Decimal = 0

            Dim procent As Decimal = 0
            prijs_ink = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Inkoop")), FormLauncher.RoundingDigits)
            tekort = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Tekort")), FormLauncher.RoundingDigits)
            ' A zero Inkoop writes 0.0 instead of dividing, which would otherwise throw for
            ' Decimal.
            If prijs_ink = 0 Then
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Procent"), 0.0)
            Else
                procent = Math.Round((tekort * 100) / prijs_ink, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)


                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Procent"), procent)
            End If


        Catch ex As Exception
            ' Parse or grid errors are shown in a timed alert instead of being rethrown, so the
            ' caller carries on.
            GridHelper.ShowTimedAlert("Fout bij berekenen procent : " & ex.Message.ToString, 10000)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Returns prijs_aanvraag from the newest record (highest afnw_id) for the given
    ''' wagenpark_nummer, taken from the EditionName table when _byteValue3 is zero and from
    ''' _categoryLabel otherwise.
    ''' </summary>
    Public Function QueryRowValue(number As Integer) As Decimal
        Try
            If _byteValue3 = 0 Then

                QueryRowValue = DataAccess2.ExecuteScalarDecimal("select prijs_aanvraag from " & MainMenuHelper.EditionName & vbCrLf &
                " where wagenpark_nummer = " & number.ToString & " order by afnw_id desc limit 1 ;")
            Else

                QueryRowValue = DataAccess2.ExecuteScalarDecimal("select prijs_aanvraag from " & _categoryLabel & vbCrLf &
                " where wagenpark_nummer = " & number.ToString & " order by afnw_id desc limit 1 ;")
            End If
        Catch ex As Exception
            ' Any failure returns 0, which callers cannot tell apart from a stored price of zero.
            QueryRowValue = 0
        End Try
    End Function

    ''' <summary>
    ''' Sets Prijs to inkoop plus procent percent of it: inkoop 100 and procent 21 give 121.
    ''' _amount2 and _amount3 keep the percentage and result afterwards, and errors are swallowed
    ''' silently.
    ''' </summary>
    Public Sub ApplyTaxToRow(rowIndex As Integer)
        Try

            Dim cCol1 As GridColumn
            Dim xxprijs As Decimal
            cCol1 = _gridView2.Columns.ColumnByFieldName("inkoop")
            xxprijs = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, cCol1), FormLauncher.RoundingDigits)
            ' The percentage is parsed to 8 places, finer than RoundingDigits, so the rate is not
            ' cut before it scales the price.
            _amount2 = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("procent")), 8)
            _amount3 = Math.Round(xxprijs + xxprijs * (_amount2 / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

            ' _flag11 is raised immediately before the write, the same pattern the calculated
            ' writes below use.
            _flag11 = True
            _gridView2.SetRowCellValue(rowIndex, _gridView2.Columns("Prijs"), _amount3)

        Catch

        End Try
    End Sub


#Region "ART_GRID"
    '5.7.0.121
    Public Sub SetActiveRow(handle As Integer, apply As Boolean)

        ' RowHandle is assigned first so it already holds the new handle when ApplyAmount runs.
        RowHandle = handle
        ApplyAmount(apply)

    End Sub


#End Region
    ''' <summary>
    ''' Works back from Totaalbedrag to a base amount and then fills whichever of Aantal or inkoop
    ''' is missing. If both are zero, it defaults Aantal to 1.
    ''' </summary>
    Private Sub RecalculateDifferenceColumns()

        Try

            Dim bedrag As Decimal = 0
            Dim procent As Decimal = 0
            Dim aantal As Decimal
            Dim aankoop_bedrag As Decimal
            Dim x_bedrag As Decimal = 0

            x_bedrag = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal")), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("prijs")), FormLauncher.RoundingDigits)

            _amount2 = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("procent")), 8)
            ' Removes the procent rate from the total: Totaalbedrag 121 with procent 21 gives 100,
            ' and then the Aantal*prijs share is subtracted.
            procent = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Totaalbedrag")), FormLauncher.RoundingDigits) / (1 + (_amount2 / 100))
            procent = procent - x_bedrag

            ' Grosses up by one minus Procent/100, so a Procent of 100 makes the divisor zero and
            ' ends in the Catch alert.
            bedrag = procent / (1 - (AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Procent")), FormLauncher.RoundingDigits) / 100))

            aantal = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal")), FormLauncher.RoundingDigits)
            aankoop_bedrag = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop")), FormLauncher.RoundingDigits)

            ' With inkoop known and Aantal zero, the quantity is solved; a known Aantal always
            ' wins, and inkoop is recomputed from it.
            If aankoop_bedrag <> 0 And aantal = 0 Then
                ' This Math.Round has no midpoint argument, so it rounds halves to even, unlike
                ' the other branches.
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal"), Math.Round(bedrag / aankoop_bedrag, FormLauncher.RoundingDigits))
            ElseIf aankoop_bedrag = 0 And aantal <> 0 Then
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop"), Math.Round(bedrag / aantal, FormLauncher.RoundingDigits))

            ElseIf aankoop_bedrag <> 0 And aantal <> 0 Then
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop"), Math.Round(bedrag / aantal, FormLauncher.RoundingDigits))

            Else

                ' When both are zero, the row becomes one unit priced at the rounded Totaalbedrag.
                _flag11 = True
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal"), 1)
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop"), Math.Round(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Totaalbedrag")), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Fout bij berekenen procent : " & ex.Message.ToString, 10000)

        Finally

        End Try


    End Sub


    ''' <summary>
    ''' Takes the base as Inkoop minus Aantal*prijs and then fills Aantal or inkoop by the same
    ''' three cases as RecalculateDifferenceColumns, rounding away from zero throughout. For
    ''' example, Inkoop 50, Aantal 2 and prijs 10 give 30, and then inkoop 15.
    ''' </summary>
    Private Sub RecalculateBalanceColumns()

        Try

            Dim bedrag As Decimal = 0
            Dim aantal As Decimal
            Dim aankoop_bedrag As Decimal
            Dim x_bedrag As Decimal = 0


            x_bedrag = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal")), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("prijs")), FormLauncher.RoundingDigits)

            bedrag = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Inkoop")), FormLauncher.RoundingDigits)
            bedrag = bedrag - x_bedrag

            aantal = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal")), FormLauncher.RoundingDigits)
            aankoop_bedrag = Math.Round(AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop")), FormLauncher.RoundingDigits), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

            If aankoop_bedrag <> 0 And aantal = 0 Then
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal"), Math.Round(bedrag / aankoop_bedrag, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
            ElseIf aankoop_bedrag = 0 And aantal <> 0 Then
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop"), Math.Round(bedrag / aantal, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))

            ElseIf aankoop_bedrag <> 0 And aantal <> 0 Then
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop"), Math.Round(bedrag / aantal, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))

            Else

                _flag11 = True
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Aantal"), 1.0)
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("inkoop"), Math.Round(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Totaalbedrag")), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))

            End If


        Catch

        Finally

        End Try


    End Sub
    ''' <summary>
    ''' Writes gr + pl + extra into Procent, rounded to a fixed 2 places rather than RoundingDigits:
    ''' 10 + 2.5 + 0.125 gives 12.63.
    ''' </summary>
    Private Sub RecalculateRowTotal(rowIndex As Integer)
        Try


            Dim prijs As Decimal = 0
            prijs = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("gr")), FormLauncher.RoundingDigits) + AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("pl")), FormLauncher.RoundingDigits) + AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("extra")), FormLauncher.RoundingDigits)
            _gridView2.SetRowCellValue(rowIndex, _gridView2.Columns("Procent"), Math.Round(prijs, 2, MidpointRounding.AwayFromZero))


        Catch

        Finally
            RecalculateTotals()

        End Try
    End Sub
    ''' <summary>
    ''' Chains the row amounts: waarde_x = Aantal*prijs, prijs_ink = Aantal*inkoop, txt = Procent
    ''' percent of prijs_ink, bedr = prijs_ink - txt + waarde_x, then procent percent tax on bedr
    ''' and the gross total. For example, Aantal 2, inkoop 50, prijs 5 and a rate of 10 in both
    ''' percentage reads give 10, 100, 10, 100, tax 10 and total 110.
    ''' </summary>
    Public Sub RecalculateRowAmounts(rowIndex As Integer)

        Try
            Dim prijs_ink As Decimal = 0
            Dim txt As Decimal = 0
            Dim bedr As Decimal = 0
            Dim btw As Decimal = 0
            Dim btwtot As Decimal = 0
            Dim waarde_x As Decimal = 0


            waarde_x = Math.Round(AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("Aantal")), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("prijs")), FormLauncher.RoundingDigits), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)


            prijs_ink = Math.Round(AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("Aantal")), FormLauncher.RoundingDigits) * AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("inkoop")), FormLauncher.RoundingDigits), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            txt = Math.Round(prijs_ink * (AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("Procent")), FormLauncher.RoundingDigits) / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            bedr = Math.Round(prijs_ink - txt + waarde_x, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            ' The tax rate is parsed to 8 places, like in ApplyTaxToRow, while Procent above uses
            ' RoundingDigits.
            btw = Math.Round(bedr * (AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(rowIndex, _gridView2.Columns("procent")), 8) / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            btwtot = Math.Round(bedr + btw, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            ' _flag11 is set again before each of the four writes rather than once for the whole
            ' group.
            _flag11 = True
            _gridView2.SetRowCellValue(rowIndex, _gridView2.Columns("Inkoop"), Math.Round(prijs_ink, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero))

            _flag11 = True
            _gridView2.SetRowCellValue(rowIndex, _gridView2.Columns("Tekort"), Math.Round(txt, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero))

            _flag11 = True
            ' btw and btwtot were already rounded to TaxPrecision, so they are written as they
            ' are.
            _gridView2.SetRowCellValue(rowIndex, _gridView2.Columns("btwbedrag"), btw)


            _flag11 = True
            _gridView2.SetRowCellValue(rowIndex, _gridView2.Columns("Totaalbedrag"), btwtot)


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Fout bij berekenen procent : " & ex.Message.ToString, 10000)

        Finally
            RecalculateTotals()

        End Try
    End Sub

    ''' <summary>
    ''' NoAction tells the view to take no action of its own on an invalid row, so it shows no
    ''' default error dialog.
    ''' </summary>
    Private Sub OnInvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs)
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Draws random ids from 1 up to Integer.MaxValue - 1 until none of the non-empty "rij" cells
    ''' matches, and returns 0 only on an exception, a value the draw never produces.
    ''' </summary>
    Private Function GenerateUniqueId() As Integer
        Dim Ytel_ As Integer
        Dim controle As Boolean
        Dim InttmpID As Integer

        Try

            controle = True

            Do While controle = True
                ' A new Random is built on every attempt. An empty grid accepts the first draw.
                Dim rndm As New Random
                InttmpID = rndm.Next(1, Integer.MaxValue)

                controle = False

                For Ytel_ = 0 To _gridView2.DataRowCount - 1
                    ' Empty or null "rij" cells are skipped, so they never block a candidate.
                    If AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(Ytel_, _gridView2.Columns("rij"))) = False Then

                        If _gridView2.GetRowCellValue(Ytel_, _gridView2.Columns("rij")) = InttmpID Then
                            controle = True
                        End If
                    End If

                Next Ytel_
            Loop
            GenerateUniqueId = InttmpID
        Catch
            GenerateUniqueId = 0
        End Try
    End Function

End Class
