''' <summary>
''' Computes decimal balance figures for one point-of-sale location by running aggregate SQL through
''' DataAccess2.ExecuteScalarDecimal. The Sum methods each add the same aggregate from two sales
''' tables: penjualan is matched on DBPOS and 5penjualan on DBRemote. Each is filtered by a
''' jenisharga set and by a TglPOS lower bound. The Difference methods subtract a Secondary sum from
''' the matching Primary sum. The Evaluate methods send one statement that adds two ifnull-guarded
''' subqueries over saldohist and 5saldohist, dated either before fromDate or exactly on it. Every
''' method returns 0 for an empty fromDate, fills a blank dbPos (and only then a blank fPos) with
''' bracketed substitute text, and yields 0 when an exception reaches its Catch.
''' </summary>
Public NotInheritable Class ValueAggregator
    ' saldo DEBET POS
    Public Shared Function SumPrimaryRange(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        ' A Nothing fromDate, dbPos or fPos makes .Length throw, and the empty Catch then leaves
        ' the return value at its Decimal default of 0. A failure in the second query also yields
        ' 0 rather than the first table's partial sum, because the function name is assigned only
        ' at the end.
        Try
            ' An empty date returns before any SQL is built, so no database call is made.
            If fromDate.Length = 0 Then
                SumPrimaryRange = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                ' Only a blank dbPos gets a substitute, made by wrapping the literal token [DBPOS]
                ' in DataAccess.LogFolderName on each side. That text goes unquoted into the WHERE
                ' clause, where a DBPOS value would otherwise go.
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                ' fPos is checked only inside this block, so a blank fPos is replaced only when
                ' dbPos was blank too. With a non-blank dbPos, an empty fPos passes through as
                ' empty text.
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' fromDate is quoted in the SQL but dbPos and fPos are not, so callers must pass those
            ' two in a form the database accepts as bare values. TglPOS >= fromDate leaves the
            ' range open-ended, so every matching sale on or after that date counts. The statement
            ' is staged in the shared DataAccess.BaseUrl and consumed on the next line, so nothing
            ' may reassign that field in between.
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (0,4,6)" ' saldo
            ' Whatever ExecuteScalarDecimal returns when no rows match is what starts the total.
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            ' This runs the same aggregate over 5penjualan, matched on DBRemote instead of DBPOS.
            ' The jenisharga set (0,4,6) must stay identical in both statements, or the two halves
            ' will count different sale types.
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (0,4,6)" ' saldo
            ' For example, 750,000 from penjualan plus 250,000 from 5penjualan gives 1,000,000.
            ' After return, BaseUrl still holds this second statement.
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumPrimaryRange = total
        Catch
        End Try
    End Function

    ' saldo CREDIT POS
    Public Shared Function SumSecondaryRange(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumSecondaryRange = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' The filters match SumPrimaryRange exactly, but this sums Total instead of Jumlah, so
            ' the two methods report different columns over the same rows. Keep their WHERE
            ' clauses in step.
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (0,4,6)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (0,4,6)" ' saldo
            ' The credit side is also the sum of both tables, assigned only after both queries
            ' succeed.
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumSecondaryRange = total
        Catch
        End Try
    End Function

    ' saldo DEBET POS
    Public Shared Function SumPrimaryRangeAlt(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumPrimaryRangeAlt = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This differs from SumPrimaryRange only in its jenisharga set (0,4,5,8), which adds
            ' types 5 and 8 and drops 6. The result is the debit side used by
            ' DifferenceOfAltRanges.
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga in (0,4,5,8)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga in (0,4,5,8)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumPrimaryRangeAlt = total
        Catch
        End Try
    End Function

    ' saldo CREDIT POS
    Public Shared Function SumSecondaryRangeAlt(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumSecondaryRangeAlt = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This sums Total over jenisharga (0,4,5,8) and is the credit side of
            ' DifferenceOfAltRanges. Its filters must match SumPrimaryRangeAlt for the difference
            ' to compare the same rows.
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga in (0,4,5,8)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga in (0,4,5,8)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumSecondaryRangeAlt = total
        Catch
        End Try
    End Function

    ' SALDO SUM
    Public Shared Function DifferenceOfAltRanges(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                DifferenceOfAltRanges = 0
                Exit Function
            End If
            ' Substituting here means the two calls below receive a non-blank dbPos and skip their
            ' own substitution. The text they query with is the same either way.
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            ' Each call runs its own two queries, so one difference costs four database round
            ' trips.
            Dim debit As Decimal = SumPrimaryRangeAlt(fromDate, dbPos, fPos)
            Dim credit As Decimal = SumSecondaryRangeAlt(fromDate, dbPos, fPos)
            ' For example, a Jumlah sum of 1,200,000 minus a Total sum of 950,000 gives 250,000,
            ' and a negative result passes through unchanged. A call that failed internally
            ' contributes 0, so the difference can equal just the other side.
            DifferenceOfAltRanges = debit - credit
        Catch
        End Try
    End Function

    ' saldo DEBET POS
    Public Shared Function SumPrimaryOffset(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumPrimaryOffset = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This counts only jenisharga 7 and 9, using the same two-table Jumlah sum as
            ' SumPrimaryRange.
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (7,9)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (7,9)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumPrimaryOffset = total
        Catch
        End Try
    End Function

    ' saldo CREDIT POS
    Public Shared Function SumSecondaryOffset(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumSecondaryOffset = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This sums Total over jenisharga 7 and 9 with the same filters as SumPrimaryOffset.
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (7,9)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (7,9)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumSecondaryOffset = total
        Catch
        End Try
    End Function

    ' saldo DEBET POS
    Public Shared Function SumPrimaryShifted(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumPrimaryShifted = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This sums Total-discount per row, unlike the other Primary methods, which sum
            ' Jumlah. A row with Total 100,000 and discount 5,000 adds 95,000. Only jenisharga 10
            ' counts.
            DataAccess.BaseUrl = "Select sum(Total-discount) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (10)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Total-discount) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (10)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumPrimaryShifted = total
        Catch
        End Try
    End Function

    ' saldo CREDIT POS
    Public Shared Function SumSecondaryShifted(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumSecondaryShifted = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This sums Total without subtracting discount. Over rows whose discount is not NULL,
            ' DifferenceOfShiftedRanges therefore equals minus the summed discount; with the row
            ' above, 95,000 - 100,000 = -5,000.
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (10)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (10)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumSecondaryShifted = total
        Catch
        End Try
    End Function

    ' SALDO SUM
    Public Shared Function DifferenceOfShiftedRanges(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                DifferenceOfShiftedRanges = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim debit As Decimal = SumPrimaryShifted(fromDate, dbPos, fPos)
            Dim credit As Decimal = SumSecondaryShifted(fromDate, dbPos, fPos)
            ' The result is the debit side from SumPrimaryShifted minus the credit side from
            ' SumSecondaryShifted, each already summed across both sales tables.
            DifferenceOfShiftedRanges = debit - credit
        Catch
        End Try
    End Function

    ' saldo DEBET POS
    Public Shared Function SumPrimaryLimit(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumPrimaryLimit = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This counts only jenisharga 2 and sums Jumlah across both sales tables.
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (2)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Jumlah) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (2)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumPrimaryLimit = total
        Catch
        End Try
    End Function

    ' saldo CREDIT POS
    Public Shared Function SumSecondaryLimit(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                SumSecondaryLimit = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim total As Decimal = 0
            ' This sums Total over jenisharga 2, the credit side of DifferenceOfLimitRanges.
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBPOS = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (2)" ' saldo
            total = DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            DataAccess.BaseUrl = "Select sum(Total) from " & DataAccess.BuildQualifiedPath("5penjualan", "pos") & " b  where b.TglPOS >= '" & fromDate & "' and DBRemote = " & dbPos & " and Fposku = " & fPos & "  and jenisharga In (2)" ' saldo
            total = total + DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
            SumSecondaryLimit = total
        Catch
        End Try
    End Function

    ' SALDO SUM
    Public Shared Function DifferenceOfLimitRanges(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                DifferenceOfLimitRanges = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim debit As Decimal = SumPrimaryLimit(fromDate, dbPos, fPos)
            Dim credit As Decimal = SumSecondaryLimit(fromDate, dbPos, fPos)
            ' For example, a Jumlah sum of 300,000 and a Total sum of 320,000 give -20,000.
            DifferenceOfLimitRanges = debit - credit
        Catch
        End Try
    End Function

    ''''''''''''''''''''''''''''''''''' awal saldo SEDIA kolom CREDIT '''''''''''''''''''''''''''''''''''''
    Public Shared Function EvaluateFlaggedQueryA(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                EvaluateFlaggedQueryA = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim query As String
            ' IsLocalMode picks both the Jenis set and the summed expression. Local mode counts
            ' Jenis 1, 3, 9 and 10 and subtracts discount; otherwise Jenis 0, 1, 2 and 5 are
            ' summed without discount.
            If DataAccess.IsLocalMode Then
                ' RegDate < fromDate excludes the date itself, giving what accumulated before it.
                ' Each subquery is wrapped in ifnull(...,0) because adding a NULL sum would make
                ' the whole expression NULL. With no saldohist rows and 40,000 in 5saldohist, the
                ' result is 0 + 40,000. In 5saldohist a row counts when either DBRemote or DBPOS
                ' matches dbPos, with the same Fposku and date test on both branches.
                query = "select ifnull((select sum(Jumlah+Admin+Fee-discount) from saldohist z where (z.Jenis=1 or z.Jenis=3 or z.Jenis=9 or z.Jenis=10) and z.Sukses=0 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                    "'),0) + ifnull((select sum(Jumlah+Admin+Fee-discount) from 5saldohist z where (z.Jenis=1 or z.Jenis=3 or z.Jenis=9 or z.Jenis=10) and z.Sukses=0 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                    "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate & "'))),0)"
            Else
                ' This text is the same query that EvaluateSingleQueryB always runs, so outside
                ' local mode both methods return the same figure.
                query = "select ifnull((select sum(Jumlah+Admin+Fee) from saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=0 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                    "'),0) + ifnull((select sum(Jumlah+Admin+Fee) from 5saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=0 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                    "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate & "'))),0)"
            End If
            ' The SQL is held in a local query string, so this method leaves the shared
            ' DataAccess.BaseUrl untouched.
            EvaluateFlaggedQueryA = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            ' Unlike the Sum methods, this Catch sets 0 explicitly, which gives the same outcome.
            EvaluateFlaggedQueryA = 0
        End Try
    End Function

    ''''''''''''''''''''''''''''''''''' awal saldo SEDIA kolom DEBET '''''''''''''''''''''''''''''''''''''
    Public Shared Function EvaluateSingleQueryB(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                EvaluateSingleQueryB = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            ' There is no IsLocalMode branch here: the method always uses Jenis 0, 1, 2 and 5,
            ' Sukses=0, and Jumlah+Admin+Fee, whatever the mode.
            Dim query As String = "select ifnull((select sum(Jumlah+Admin+Fee) from saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=0 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                "'),0) + ifnull((select sum(Jumlah+Admin+Fee) from 5saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=0 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate & "'))),0)"
            ' A single round trip returns both tables' totals already added inside the database.
            EvaluateSingleQueryB = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            EvaluateSingleQueryB = 0
        End Try
    End Function

    ' saldo Credit barcode kredit
    Public Shared Function EvaluateSingleQueryC(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                EvaluateSingleQueryC = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            ' Rows are picked by exact Keterangan text plus Jenis=8, so any change to how that
            ' description is stored stops them matching. Credit-Debit is signed: Credit 50,000
            ' with Debit 20,000 adds 30,000, while a row with more Debit lowers the total. Like
            ' EvaluateFlaggedQueryA, only rows strictly before fromDate count.
            Dim query As String = "select ifnull((select sum(Credit-Debit) from saldohist z where z.Keterangan ='PENYESUAIAN Pembelian Barcode' and z.Jenis=8 and z.Sukses = 0 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                "'),0) + ifnull((select sum(Credit-Debit) from 5saldohist z where z.Keterangan ='PENYESUAIAN Pembelian Barcode' and z.Jenis=8 and z.Sukses = 0 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate &
                "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate < '" & fromDate & "'))),0)"
            ' Both ifnull-guarded subqueries are added inside the database, so an empty table
            ' contributes 0.
            EvaluateSingleQueryC = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            EvaluateSingleQueryC = 0
        End Try
    End Function

    ''' <summary>
    ''' This uses the same mode switch and table pair as EvaluateFlaggedQueryA, but it sums
    ''' Credit-Debit and requires RegDate = fromDate. It therefore covers only rows stamped with
    ''' exactly that value, not everything before it.
    ''' </summary>
    Public Shared Function EvaluateFlaggedQueryD(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                EvaluateFlaggedQueryD = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            Dim query As String
            If DataAccess.IsLocalMode Then
                ' The local branch here has no discount term, unlike the local branch of
                ' EvaluateFlaggedQueryA.
                query = "select ifnull((select sum(Credit-Debit) from saldohist z where (z.Jenis=1 or z.Jenis=3 or z.Jenis=9 or z.Jenis=10) and z.Sukses=0 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                    "'),0) + ifnull((select sum(Credit-Debit) from 5saldohist z where (z.Jenis=1 or z.Jenis=3 or z.Jenis=9 or z.Jenis=10) and z.Sukses=0 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                    "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate & "'))),0)"
            Else
                ' Non-local mode keeps Jenis 0, 1, 2 and 5 and Sukses=0. For example, Credit
                ' 10,000 with Debit 0 on the date adds 10,000.
                query = "select ifnull((select sum(Credit-Debit) from saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=0 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                    "'),0) + ifnull((select sum(Credit-Debit) from 5saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=0 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                    "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate & "'))),0)"
            End If
            EvaluateFlaggedQueryD = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            ' Any exception, including a Nothing argument reaching .Length, returns 0.
            EvaluateFlaggedQueryD = 0
        End Try
    End Function

    ' hanya saldo KREDIT tanpa debet tanpa penjualan BARCODE
    Public Shared Function EvaluateSingleQueryE(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                EvaluateSingleQueryE = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            ' This requires Sukses=1 instead of 0 and an exact RegDate match. Only rows with that
            ' flag on the given date count, summed as Jumlah+Admin+Fee over Jenis 0, 1, 2 and 5
            ' from both tables.
            Dim query As String = "select ifnull((select sum(Jumlah+Admin+Fee) from saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=1 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                "'),0) + ifnull((select sum(Jumlah+Admin+Fee) from 5saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=1 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate & "'))),0)"
            ' No IsLocalMode branch applies, so the Jenis set stays fixed in every mode.
            EvaluateSingleQueryE = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            EvaluateSingleQueryE = 0
        End Try
    End Function

    ' hanya saldo DEBET tanpa kredit tanpa penjualan BARCODE
    Public Shared Function EvaluateSingleQueryF(ByVal fromDate As String, ByVal dbPos As String, ByVal fPos As String) As Decimal
        Try
            If fromDate.Length = 0 Then
                EvaluateSingleQueryF = 0
                Exit Function
            End If
            If dbPos.Length = 0 Then
                dbPos = DataAccess.LogFolderName & "[DBPOS]" & DataAccess.LogFolderName
                If fPos.Length = 0 Then
                    fPos = DataAccess.LogFolderName & "[Fposku]" & DataAccess.LogFolderName
                End If
            End If
            ' The statement is identical to EvaluateSingleQueryE's, so both methods return the
            ' same value for the same arguments. Editing one without the other will make them
            ' diverge.
            Dim query As String = "select ifnull((select sum(Jumlah+Admin+Fee) from saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=1 and z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                "'),0) + ifnull((select sum(Jumlah+Admin+Fee) from 5saldohist z where (z.Jenis=0 or z.Jenis=1 or z.Jenis=2 or z.Jenis=5) and z.Sukses=1 and ((z.DBRemote = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate &
                "') or (z.DBPOS = " & dbPos & " and z.Fposku = " & fPos & " and z.RegDate = '" & fromDate & "'))),0)"
            ' The value comes back from one round trip, with both subqueries already added by the
            ' database.
            EvaluateSingleQueryF = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            ' A failure here returns 0, the same value as an empty date, so callers cannot tell
            ' the two cases apart.
            EvaluateSingleQueryF = 0
        End Try
    End Function
End Class
