' Looks up prices and builds a per-object balance table from database queries, and reports lookup
' failures with DevExpress message boxes. ComputeBalance follows a record id through tbl_bidpv and
' tbl_bidp to an object and work id, then reads one price from tbl_hdgia. BuildBalanceTable does
' the same lookup with its code argument and seeds a table keyed on obj and cvn from tbl_obk and
' tbl_cv. It then copies values from tbl_bidpv into matching rows and derives three totals per
' row. Both methods return a neutral result (0 or Nothing) instead of throwing.
Imports DevExpress.XtraEditors

Public NotInheritable Class BalanceCalculator

    ''' <summary>
    ''' Returns 0 in three cases: recordId is 0, the tbl_bidpv lookup gives 0, or any exception
    ''' occurs. Otherwise the result is whatever ExecuteScalarDecimal returns for the tbl_hdgia
    ''' query.
    ''' </summary>
    Public Shared Function ComputeBalance(ByVal code As Integer, ByVal recordId As Integer) As Decimal
        Try
            Dim objectId As Integer = 0
            Dim foundId As Integer = 0

            ' A zero id returns at once, without any database call.
            If recordId = 0 Then
                Return 0
            Else
                ' Checks that the record exists in tbl_bidpv. A result of 0 is treated as no
                ' match.
                foundId = DataAccess2.ExecuteScalarInt("select numi from tbl_bidpv where numi=" & recordId & "")
                If foundId = 0 Then
                    Return 0
                Else
                    ' The object and the work id come from two separate single-value queries
                    ' against tbl_bidp, both keyed by the id found above.
                    objectId = DataAccess2.ExecuteScalarInt("select codobj from tbl_bidp where numi=" & foundId & "")
                    Dim workId As Integer = DataAccess2.ExecuteScalarInt("select cvni from tbl_bidp where numi=" & foundId & "")
                    ' A work id of 0 means the price is filtered only by code and object. For
                    ' example, code 5 with object 12 gives "codi=5 and obj=12".
                    If workId = 0 Then
                        DataAccess.BaseUrl = "select pricee from tbl_hdgia where codi=" & code & " and obj=" & objectId & " "
                        Return DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
                    Else
                        ' With a nonzero work id, the cvn condition narrows the price to that
                        ' object-and-work pair.
                        DataAccess.BaseUrl = "select pricee from tbl_hdgia where codi=" & code & " and obj=" & objectId & " and cvn=" & workId & " "
                        Return DataAccess2.ExecuteScalarDecimal(DataAccess.BaseUrl)
                    End If

                End If
            End If
        Catch
            ' A failed query and a missing price both come back as 0, so callers cannot tell them
            ' apart.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns a table named "dchs" with one row per object, or per object and work pair. It
    ''' returns Nothing after showing a message when the code, object or work cannot be found, or
    ''' when an exception reaches the outer Catch.
    ''' </summary>
    Public Shared Function BuildBalanceTable(ByVal code As Integer) As DataTable
        Dim objectIds As List(Of String) = Nothing
        Try
            Dim objectNames As List(Of String) = Nothing
            Dim workIds As List(Of String) = Nothing
            Dim workNames As List(Of String) = Nothing
            Dim table As New DataTable
            table.TableName = "dchs"
            Dim query As String = String.Empty
            DataAccess.AddIntColumn(table, "obj", -1, False, 0, False)
            DataAccess.AddIntColumn(table, "cvn", -1, False, 0, False)
            DataAccess.AddStringColumn(table, "objname", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "cvname", False, 0, String.Empty, String.Empty, -1)
            ' Seven decimal columns follow. The first five are filled from tbl_bidpv, and the last
            ' three (slpn, dgc, dgp) are computed at the end.
            DataAccess.AddDecimalColumn(table, "slc", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(table, "slt", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(table, "slp", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(table, "slcn", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(table, "slpn", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(table, "dgc", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(table, "dgp", True, String.Empty, 0, -1)
            ' The composite key lets Rows.Find look rows up by an {obj, cvn} pair. Adding a row
            ' whose pair already exists throws, and the outer Catch handles it.
            table.PrimaryKey = {table.Columns("obj"), table.Columns("cvn")}
            ' Here the code argument itself is used as the tbl_bidpv numi, and the same value
            ' filters every later tbl_bidpv query.
            Dim foundId As Integer = DataAccess2.ExecuteScalarInt("select numi from tbl_bidpv where numi=" & code & "")

            If foundId > 0 Then
                Dim objectId As Integer = DataAccess2.ExecuteScalarInt("select codobj from tbl_bidp where numi=" & foundId & "")
                Dim workId As Integer = DataAccess2.ExecuteScalarInt("select cvni from tbl_bidp where numi=" & foundId & "")
                ' objectIds can only hold numi values equal to objectId. An empty list ends the
                ' method with an error message.
                query = "select numi from tbl_obk where numi =" & objectId & ""
                objectIds = DataAccess2.ReadStringList(query)
                If objectIds.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("thông tin vật tư không thành công"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End If
                ' Names are read by a separate query and paired with ids by index, so both lists
                ' must come back in the same order and length.
                query = "select objname from tbl_obk where numi =" & objectId & ""
                objectNames = DataAccess2.ReadStringList(query)
                ' Work lists are read only for a positive workId. For a negative workId, workIds
                ' stays Nothing, no rows are seeded, and an empty table is returned.
                If workId > 0 Then
                    query = "select numi from tbl_cv where numi =" & workId & ""
                    workIds = DataAccess2.ReadStringList(query)
                    If workIds.Count = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("thông tin công việc không thành công"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return Nothing
                    End If
                    query = "select cvname from tbl_cv where numi =" & workId & ""
                    workNames = DataAccess2.ReadStringList(query)
                End If
                Dim view As DataView
                ' Without a work id, cvn is never assigned here. The lookups below search for
                ' {obj, 0}, so they depend on the cvn column's default value.
                If workId = 0 Then
                    For objectIndex As Integer = 0 To objectIds.Count - 1
                        Dim newRow As DataRow = table.NewRow
                        newRow("obj") = objectIds.Item(objectIndex)
                        newRow("objname") = objectNames.Item(objectIndex)
                        ' Numeric columns start at 0 so the sums at the end work even for rows
                        ' that no tbl_bidpv data matches.
                        newRow("slcn") = 0
                        newRow("slp") = 0
                        newRow("slt") = 0
                        newRow("slc") = 0
                        newRow("slpn") = 0
                        newRow("dgc") = 0
                        newRow("dgp") = 0
                        table.Rows.Add(newRow)
                    Next
                ElseIf workIds IsNot Nothing Then
                    ' With a work id, every object is paired with every work. One object and one
                    ' work give exactly one row.
                    For objectIndex As Integer = 0 To objectIds.Count - 1
                        For workIndex As Integer = 0 To workIds.Count - 1
                            Dim newRow As DataRow = table.NewRow
                            newRow("obj") = objectIds.Item(objectIndex)
                            newRow("cvn") = workIds.Item(workIndex)
                            newRow("objname") = objectNames.Item(objectIndex)
                            newRow("cvname") = workNames.Item(workIndex)
                            newRow("slcn") = 0
                            newRow("slp") = 0
                            newRow("slt") = 0
                            newRow("slc") = 0
                            newRow("slpn") = 0
                            newRow("dgc") = 0
                            newRow("dgp") = 0
                            table.Rows.Add(newRow)
                        Next
                    Next
                End If
                ' Each of the four passes re-runs a tbl_bidpv query for cvn=0 and copies one
                ' source field into one target column. Source rows whose obj has no seeded row are
                ' skipped.
                If workId = 0 Then
                    query = "select obj,srlcx,srlcxn,pricexr,pricexrn from tbl_bidpv where cvn=0 and numi in(" & code.ToString & ") "
                    Dim data As DataTable = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slp") = row("pricexr")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                    ' This second pass copies pricexrn into slcn, leaving slp as set by the first
                    ' pass.
                    query = "select obj,srlcx,srlcxn,pricexr,pricexrn from tbl_bidpv where cvn=0 and numi in(" & code.ToString & ") "
                    data = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slcn") = row("pricexrn")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                    ' rs is copied into slc here, and the next pass copies the same rs into slt.
                    query = "select obj,rs from tbl_bidpv  where cvn=0 and numi in(" & code.ToString & ") "
                    data = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slc") = row("rs")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                    query = "select obj,rs from tbl_bidpv  where cvn=0 and numi in(" & code.ToString & ") "
                    data = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slt") = row("rs")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                Else
                    ' These passes mirror the cvn=0 ones but take only rows with cvn<>0 and match
                    ' on both obj and cvn.
                    query = "select obj,cvn,srlcx,srlcxn,pricexr,pricexrn from tbl_bidpv  where cvn<>0 and numi in(" & code.ToString & ") "
                    Dim data As DataTable = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), row("cvn")})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slp") = row("pricexr")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                    query = "select obj,cvn,srlcx,srlcxn,pricexr,pricexrn from tbl_bidpv  where cvn<>0 and numi in(" & code.ToString & ") "
                    data = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), row("cvn")})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slcn") = row("pricexrn")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                    ' As in the cvn=0 branch, rs fills both slc and slt.
                    query = "select  obj,cvn,rs from tbl_bidpv  where cvn<>0  and numi in(" & code.ToString & ") "
                    data = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), row("cvn")})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slc") = row("rs")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                    query = "select  obj,cvn,rs from tbl_bidpv  where cvn<>0  and numi in(" & code.ToString & ") "
                    data = DataAccess2.FillDataTable(query, "tbl_bidpv")
                    If data IsNot Nothing Then
                        For Each row As DataRow In data.Rows
                            Dim targetRow As DataRow = table.Rows.Find(New Object() {row("obj"), row("cvn")})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow("slt") = row("rs")
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                End If
                ' The totals are slpn = slc + slp, dgc = slt + slcn, and dgp = slpn - dgc. For
                ' example, slc 10, slp 4, slt 10 and slcn 3 give slpn 14, dgc 13 and dgp 1.
                ' Because slc and slt both hold rs, dgp equals slp minus slcn.
                Try
                    ' If any value cannot be added, for example DBNull, the empty Catch stops the
                    ' loop. That row and all later rows keep their unfinished totals.
                    For Each row As DataRow In table.Rows
                        row.BeginEdit()
                        row("slpn") = row("slc") + row("slp")
                        row("dgc") = row("slt") + row("slcn")
                        row("dgp") = row("slpn") - row("dgc")
                        row.EndEdit()
                    Next
                Catch
                End Try
                ' Sorting affects only the DefaultView seen by bound controls. The Rows collection
                ' keeps its insertion order.
                view = table.DefaultView
                view.Sort = "obj"
                Return (table)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Không tìm thấy obj tương ứng"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If
        Catch ex As Exception
            ' Any other exception shows its message prefixed with "c" and returns Nothing.
            XtraMessageBox.Show("c" & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        Finally
        End Try
    End Function
End Class
