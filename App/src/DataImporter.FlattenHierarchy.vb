' Turns a nested source DataSet into a new DataSet of three flat tables: a header table with one
' row per row of a chosen source table, plus detail and sub-detail tables linked to it by a
' running integer key. For each source row, the first child row of several named relations fills
' the header's fields. Every child of one relation becomes a detail row, and the grandchildren
' reached through another relation become sub-detail rows. Every table, column and relation name
' is fetched at run time from CallerVerifier.GetString2, so a source column and a target column
' read with the same id share a name. The result has a primary key on the header key and two
' relations that tie both child tables to it, and any exception makes the function return Nothing.
Partial Module DataImporter

    ''' <summary>
    ''' Requires aa to hold the source table and every named relation; if any lookup or conversion
    ''' below throws, the Catch turns the whole call into Nothing rather than a partial result.
    ''' </summary>
    Public Function FlattenHierarchy(aa As DataSet) As DataSet
        Try
            ' The three table names are looked up again by the same ids when the relations are
            ' built at the end, so a table's name and those later lookups must change together.
            Dim headerTable As New DataTable With {.TableName = CallerVerifier.GetString2(-1144032456)}

            Dim detailTable As New DataTable With {.TableName = CallerVerifier.GetString2(-1144032503)}

            Dim subDetailTable As New DataTable With {.TableName = CallerVerifier.GetString2(-1144032485)}

            ' The header's integer key column is filled from the loop counter kk, never from
            ' source data.
            DataAccess.AddIntColumn(headerTable, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144101176), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144102692), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032492), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032003), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032064), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032044), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032080), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032098), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032155), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144032192), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144117215), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144117188), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddDateColumn(headerTable, CallerVerifier.GetString2(-1144117237), False)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144117221), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(headerTable, CallerVerifier.GetString2(-1144116024), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddDecimalColumn(headerTable, CallerVerifier.GetString2(-1144121619), True, String.Empty, 0D, -1)

            DataAccess.AddDecimalColumn(headerTable, CallerVerifier.GetString2(-1144121615), True, String.Empty, 0D, -1)

            DataAccess.AddDecimalColumn(headerTable, CallerVerifier.GetString2(-1144121767), True, String.Empty, 0D, -1)

            ' This key column's name is shared with the sub-detail table and with both final
            ' relations; it carries the kk of the owning header row.
            DataAccess.AddIntColumn(detailTable, CallerVerifier.GetString2(-1144032215), -1, False, 0, False)

            DataAccess.AddIntColumn(detailTable, CallerVerifier.GetString2(-1144126610), -1, False, 0, False)

            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1144126595), True, String.Empty, 0D, -1)

            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1144126642), True, String.Empty, 0D, -1)

            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1144126628), True, String.Empty, 0D, -1)

            DataAccess.AddStringColumn(detailTable, CallerVerifier.GetString2(-1144032199), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(detailTable, CallerVerifier.GetString2(-1144032256), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1144097896), True, String.Empty, 0D, -1)

            ' The sub-detail table reuses the detail table's key column name and one of its
            ' decimal column names.
            DataAccess.AddIntColumn(subDetailTable, CallerVerifier.GetString2(-1144032215), -1, False, 0, False)

            DataAccess.AddIntColumn(subDetailTable, CallerVerifier.GetString2(-1144113049), -1, False, 0, False)

            DataAccess.AddDecimalColumn(subDetailTable, CallerVerifier.GetString2(-1144097896), True, String.Empty, 0D, -1)

            ' kk numbers the header rows from 1 in source order; with three source rows the keys
            ' are 1, 2 and 3, and every detail or sub-detail row made from the second source row
            ' gets key 2.
            Dim kk As Integer = 0
            ' If the named source table is absent, aa.Tables returns Nothing, .Rows throws, and
            ' the function returns Nothing.
            For Each arow As DataRow In aa.Tables(CallerVerifier.GetString2(-1144103012)).Rows
                Dim row As DataRow = headerTable.NewRow
                kk = kk + 1
                row(CallerVerifier.GetString2(-1144101327)) = kk
                row(CallerVerifier.GetString2(-1144101176)) = arow(CallerVerifier.GetString2(-1144101176))
                row(CallerVerifier.GetString2(-1144102692)) = arow(CallerVerifier.GetString2(-1144102692))

                ' Only the first child row of this relation is used and any further children are
                ' ignored; with no children the three header columns keep the default their
                ' columns were created with.
                Dim rel As DataRelation = aa.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031773))
                Dim p_reff() As DataRow = arow.GetChildRows(rel)
                If p_reff IsNot Nothing AndAlso p_reff.Length > 0 Then
                    ' The same three source column names are read here and for the next relation,
                    ' but they are written to different header columns, so the two relations fill
                    ' separate groups of fields.
                    row(CallerVerifier.GetString2(-1144032492)) = p_reff(0)(CallerVerifier.GetString2(-1144103081))
                    row(CallerVerifier.GetString2(-1144032003)) = p_reff(0)(CallerVerifier.GetString2(-1144103129))
                    row(CallerVerifier.GetString2(-1144032064)) = p_reff(0)(CallerVerifier.GetString2(-1144098548))
                End If

                rel = aa.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031754))
                p_reff = arow.GetChildRows(rel)
                If p_reff IsNot Nothing AndAlso p_reff.Length > 0 Then
                    row(CallerVerifier.GetString2(-1144032044)) = p_reff(0)(CallerVerifier.GetString2(-1144103081))
                    row(CallerVerifier.GetString2(-1144032080)) = p_reff(0)(CallerVerifier.GetString2(-1144103129))
                    row(CallerVerifier.GetString2(-1144032098)) = p_reff(0)(CallerVerifier.GetString2(-1144098548))
                    ' The first child row is kept so the lookup can go one level deeper through a
                    ' relation taken from a second table; GetChildRows throws if that relation's
                    ' parent table is not the table row1 belongs to.
                    Dim row1 = p_reff(0)
                    rel = aa.Tables(CallerVerifier.GetString2(-1144117361)).ChildRelations(CallerVerifier.GetString2(-1144031780))
                    p_reff = row1.GetChildRows(rel)
                    ' The grandchild is consulted only when the child exists, so these two header
                    ' columns stay at their defaults whenever either level is missing.
                    If p_reff IsNot Nothing AndAlso p_reff.Length > 0 Then
                        row(CallerVerifier.GetString2(-1144032155)) = p_reff(0)(CallerVerifier.GetString2(-1144074339))
                        row(CallerVerifier.GetString2(-1144032192)) = p_reff(0)(CallerVerifier.GetString2(-1144074388))
                    End If
                End If

                rel = aa.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031814))
                p_reff = arow.GetChildRows(rel)
                If p_reff IsNot Nothing AndAlso p_reff.Length > 0 Then
                    row(CallerVerifier.GetString2(-1144117215)) = p_reff(0)(CallerVerifier.GetString2(-1144117215))
                    row(CallerVerifier.GetString2(-1144117188)) = p_reff(0)(CallerVerifier.GetString2(-1144117188))
                    ' Convert.ToDateTime throws on DBNull or on an unparsable value, so one bad
                    ' date in any source row discards the entire result.
                    row(CallerVerifier.GetString2(-1144117237)) = Convert.ToDateTime(p_reff(0)(CallerVerifier.GetString2(-1144117237)))
                    row(CallerVerifier.GetString2(-1144117221)) = p_reff(0)(CallerVerifier.GetString2(-1144117221))
                    row(CallerVerifier.GetString2(-1144116024)) = p_reff(0)(CallerVerifier.GetString2(-1144116024))
                End If

                rel = aa.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031866))
                p_reff = arow.GetChildRows(rel)
                If p_reff IsNot Nothing AndAlso p_reff.Length > 0 Then
                    ' Each source value is passed through CallByName as a Get call with three
                    ' string arguments, and the result is converted to Decimal; if the call fails
                    ' or its result cannot be converted, the exception reaches the Catch.
                    row(CallerVerifier.GetString2(-1144121619)) = Convert.ToDecimal(CallByName(p_reff(0)(CallerVerifier.GetString2(-1144121619)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    row(CallerVerifier.GetString2(-1144121615)) = Convert.ToDecimal(CallByName(p_reff(0)(CallerVerifier.GetString2(-1144121615)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    row(CallerVerifier.GetString2(-1144121767)) = Convert.ToDecimal(CallByName(p_reff(0)(CallerVerifier.GetString2(-1144121767)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                End If

                ' Unlike the header lookups, every child of this relation becomes a detail row; an
                ' empty array simply adds none.
                rel = aa.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031925))
                p_reff = arow.GetChildRows(rel)
                If p_reff IsNot Nothing Then
                    For Each r_ In p_reff
                        Dim row1 As DataRow = detailTable.NewRow
                        ' The foreign key is the header key just assigned, which keeps each detail
                        ' row attached to the header row built in this same pass.
                        row1(CallerVerifier.GetString2(-1144032215)) = kk
                        row1(CallerVerifier.GetString2(-1144126610)) = r_(CallerVerifier.GetString2(-1144126610))
                        row1(CallerVerifier.GetString2(-1144126595)) = Convert.ToDecimal(CallByName(r_(CallerVerifier.GetString2(-1144126595)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                        row1(CallerVerifier.GetString2(-1144126628)) = Convert.ToDecimal(CallByName(r_(CallerVerifier.GetString2(-1144126628)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                        row1(CallerVerifier.GetString2(-1144126642)) = Convert.ToDecimal(CallByName(r_(CallerVerifier.GetString2(-1144126642)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))

                        ' For each detail row only the first child through this second-level
                        ' relation is used, and r_ must belong to that relation's parent table.
                        Dim rel_sub As DataRelation = aa.Tables(CallerVerifier.GetString2(-1144126565)).ChildRelations(CallerVerifier.GetString2(-1144031914))
                        Dim p_reff_ As DataRow() = r_.GetChildRows(rel_sub)
                        If p_reff_ IsNot Nothing AndAlso p_reff_.Length > 0 Then
                            row1(CallerVerifier.GetString2(-1144032199)) = p_reff_(0)(CallerVerifier.GetString2(-1144032199))
                            row1(CallerVerifier.GetString2(-1144032256)) = p_reff_(0)(CallerVerifier.GetString2(-1144032256))
                            row1(CallerVerifier.GetString2(-1144097896)) = Convert.ToDecimal(CallByName(p_reff_(0)(CallerVerifier.GetString2(-1144097896)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                        End If

                        ' The detail row is added even when it has no second-level child, leaving
                        ' those three columns at their defaults.
                        detailTable.Rows.Add(row1)
                    Next
                End If

                ' The intermediate rows of this relation add nothing themselves; only their
                ' children become sub-detail rows. Two intermediate rows with 3 and 0 children
                ' give 3 sub-detail rows, all keyed with the current kk.
                rel = aa.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031988))
                p_reff = arow.GetChildRows(rel)
                If p_reff IsNot Nothing Then
                    For Each r_ In p_reff
                        ' The relation is fetched again for each intermediate row, which must
                        ' belong to that relation's parent table.
                        rel = aa.Tables(CallerVerifier.GetString2(-1144110318)).ChildRelations(CallerVerifier.GetString2(-1144031505))
                        Dim p_reff_ As DataRow() = r_.GetChildRows(rel)
                        ' GetChildRows returns an empty array when there are no children, so this
                        ' loop then runs zero times.
                        For Each r__ In p_reff_
                            Dim row1 As DataRow = subDetailTable.NewRow
                            row1(CallerVerifier.GetString2(-1144032215)) = kk
                            row1(CallerVerifier.GetString2(-1144113049)) = r__(CallerVerifier.GetString2(-1144113049))
                            row1(CallerVerifier.GetString2(-1144097896)) = Convert.ToDecimal(CallByName(r__(CallerVerifier.GetString2(-1144097896)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                            subDetailTable.Rows.Add(row1)
                        Next
                    Next
                End If

                ' The header row is added only after its children are built, so the header rows
                ' keep the same order as the source rows.
                headerTable.Rows.Add(row)
            Next

            ' The kk values 1..n are distinct, so making this column the primary key cannot fail
            ' on duplicates.
            headerTable.PrimaryKey = {headerTable.Columns(CallerVerifier.GetString2(-1144101327))}

            Dim ds As New DataSet()
            ds.Tables.Add(headerTable)
            ds.Tables.Add(detailTable)
            ds.Tables.Add(subDetailTable)

            ' One-element arrays are used because each relation joins a single column on each
            ' side.
            Dim dc(0) As DataColumn
            Dim rd(0) As DataColumn
            Dim drIC As DataRelation

            dc(0) = ds.Tables(CallerVerifier.GetString2(-1144032456)).Columns(CallerVerifier.GetString2(-1144101327))
            rd(0) = ds.Tables(CallerVerifier.GetString2(-1144032503)).Columns(CallerVerifier.GetString2(-1144032215))
            ' By default the DataRelation constructor also creates a unique constraint on the
            ' header key and a foreign-key constraint on the detail key. Every detail key is an
            ' existing kk, so adding the relation succeeds.
            drIC = New DataRelation(CallerVerifier.GetString2(-1144031547), dc, rd)
            ds.Relations.Add(drIC)

            dc(0) = ds.Tables(CallerVerifier.GetString2(-1144032456)).Columns(CallerVerifier.GetString2(-1144101327))
            rd(0) = ds.Tables(CallerVerifier.GetString2(-1144032485)).Columns(CallerVerifier.GetString2(-1144032215))
            ' This second relation links the sub-detail rows to the header key in the same way,
            ' and it holds for the same reason.
            drIC = New DataRelation(CallerVerifier.GetString2(-1144031532), dc, rd)
            ds.Relations.Add(drIC)

            Return ds
        Catch
            ' Every failure, from a missing table or relation to a bad conversion, ends here with
            ' no cause reported, so callers must treat Nothing as a failed import.
            Return Nothing
        End Try
    End Function

End Module
