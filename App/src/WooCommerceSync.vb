' Keeps product data in step between a MySQL database and the WooCommerce API types. A shared list
' of meta keys is loaded once from a semicolon-separated string with LoadMetaKeys. FillProductMeta
' then uses that list to merge grid row values into a product's meta entries.
' SaveProductToDatabase writes a named product and one child record inside a single MySQL
' transaction, and builds its key/value rows through BuildSqlStatement. MapCategoryLines turns a
' list of category ids into category lines, reusing lines the product already has. Every method
' catches its own exceptions and reports them through GridHelper alerts instead of throwing to the
' caller.
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports WooCommerceNET.WooCommerce.v3
Imports WooCommerceNET

Partial Public NotInheritable Class WooCommerceSync

    ''' <summary>
    ''' Shared by every caller and read by FillProductMeta. LoadMetaKeys replaces it, so it stays
    ''' empty until that method has run with a non-blank string.
    ''' </summary>
    Public Shared MetaKeys As New List(Of String)

    ''' <summary>
    ''' Replaces MetaKeys with the pieces of sKeys split on semicolons. Pieces are not trimmed and
    ''' empty pieces are kept, so "a;;b" gives three keys, the middle one empty.
    ''' </summary>
    Public Shared Sub LoadMetaKeys(ByVal sKeys As String)
        Try
            ' Clearing comes first, so a blank or failing input leaves the list empty rather than
            ' stale. If sKeys is Nothing, Trim throws; the catch shows the alert and the list
            ' stays cleared.
            MetaKeys.Clear()
            If sKeys.Trim.Length = 0 Then Exit Sub
            MetaKeys = sKeys.Split(";"c).ToList()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("UpdateTagList : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Merges values from a grid row into a product's meta list, one entry per configured meta key
    ''' that also appears in FormLauncher.ItemCodes. It returns the same list object it was given,
    ''' changed in place, or a new list when metadata is Nothing. It returns metadata untouched when
    ''' no keys are loaded, and returns Nothing if anything throws.
    ''' </summary>
    Public Shared Function FillProductMeta(ByVal metadata As List(Of WooCommerce.v2.ProductMeta), ByVal row As DataRow) As List(Of WooCommerce.v2.ProductMeta)

        Dim meta_out As WooCommerce.v2.ProductMeta
        Dim temp As List(Of WooCommerce.v2.ProductMeta)
        Dim i, id As Integer
        Dim k As Integer

        Dim value As String

        Try
            If MetaKeys.Count = 0 Then Return metadata
            temp = Nothing
            'Assignt the orginal if exists
            If metadata IsNot Nothing Then
                ' Works on the caller's list itself, not a copy, so the caller's metadata entries
                ' change even if the return value is ignored.
                temp = metadata
            Else
                temp = New List(Of WooCommerce.v2.ProductMeta)
            End If

            For i = 0 To MetaKeys.Count - 1 Step 1
                ' The key's position in ItemCodes picks the row column. Keys not found there (k =
                ' -1) are skipped and add no entry.
                k = FormLauncher.ItemCodes.IndexOf(MetaKeys(i))
                If k > -1 Then
                    ' The column name is a fixed prefix plus the 1-based position. A key at index
                    ' 2 of ItemCodes reads the column whose name ends in "3". A DBNull cell makes
                    ' CStr throw, which sends the whole call to the catch and returns Nothing.
                    value = CStr(row(CallerVerifier.GetString2(-1143652357) + (k + 1).ToString()))
                    meta_out = Nothing
                    'for each meta
                    If temp IsNot Nothing Then
                        ' Only the first entry whose key matches is updated. If MetaKeys lists a
                        ' key twice, the second pass finds the entry the first pass made and
                        ' writes the same value again.
                        For id = 0 To temp.Count - 1 Step 1
                            'if exists
                            If MetaKeys(i) = temp.Item(id).key Then
                                'assign new values
                                temp.Item(id).value = value
                                meta_out = temp.Item(id)
                                Exit For
                            End If
                        Next
                    End If
                    ' With no entry for this key yet, a new one is appended, so the list grows by
                    ' at most one entry per meta key.
                    If meta_out Is Nothing Then
                        meta_out = New WooCommerce.v2.ProductMeta
                        meta_out.key = MetaKeys(i)
                        meta_out.value = value
                        temp.Add(meta_out)
                    End If
                End If
            Next
            Return temp
        Catch ex As Exception
            GridHelper.ShowTimedAlert("SetMetadata : " + ex.Message.ToString(), 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Saves a product and its child record in one MySQL transaction and returns True only after
    ''' the commit. It first checks that sync is enabled, the name is non-empty and a connection
    ''' string can be built. Each failed check shows an alert and returns False before any
    ''' connection opens.
    ''' </summary>
    Public Shared Function SaveProductToDatabase(ByVal sName As String) As Boolean
        Try
            If RemoteSync.IsDisabled Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
                Return False
            End If
            If sName = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797929), 10000)
                Return False
            End If

            Dim sql As String
            Dim cmd As MySqlCommand
            Dim idProduct, idExisting As Integer
            Dim sConn As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If sConn.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                Return False
            End If

            ' The escaped name is used wherever the name is joined into SQL text. The unescaped
            ' sName goes only to BuildSqlStatement, which escapes its own arguments.
            Dim sNameText As String = MySqlHelper.EscapeString(sName)
            sql = CallerVerifier.GetString2(-1143793633) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793159) + sNameText + CallerVerifier.GetString2(-1144101247)
            ' These three lookups (the existing product id, the next value idNext and the sValue
            ' text) run through DatabaseHelper on sConn, outside the transaction. idExisting > 0
            ' later switches the save from insert to replace.
            idExisting = DatabaseHelper.ExecuteScalarInt(sql, sConn, 30)
            sql = CallerVerifier.GetString2(-1143793242) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793267)

            Dim idChild, idChildOld As Integer
            Dim co As MySqlConnection
            Dim sAdd, sIdAdd As String
            Dim tr As MySqlTransaction
            Dim idNext As Integer = DatabaseHelper.ExecuteScalarInt(sql, sConn, 30)
            sql = CallerVerifier.GetString2(-1143793306) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793327)
            Dim sValue As String = DatabaseHelper.ExecuteScalarString(sql, sConn, 30)
            ' A Nothing result from the scalar lookup becomes an empty string before escaping, so
            ' the later SQL always gets a string.
            Dim sValueText As String = MySqlHelper.EscapeString(If(sValue, String.Empty))
            idChildOld = 0
            co = New MySqlConnection
            Try
                Try
                    ' The write connection uses RemoteSync.CurrentId, while the lookups above used
                    ' record 0. Every statement from here runs through cmd on this connection
                    ' under transaction tr.
                    co.ConnectionString = DatabaseHelper.BuildRecordText(RemoteSync.CurrentId, String.Empty)
                    co.Open()
                    cmd = co.CreateCommand
                    tr = co.BeginTransaction
                    cmd.Connection = co
                    cmd.Transaction = tr
                    Try
                        ' For an existing product, the old child id is read first. Then four
                        ' statements keyed on idExisting are run before the product is written
                        ' again.
                        If idExisting > 0 Then
                            sql = CallerVerifier.GetString2(-1143793396) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143792925) + CStr(idExisting) + CallerVerifier.GetString2(-1144101247)
                            ' This read goes through sConn rather than cmd, so it happens outside
                            ' the transaction.
                            idChildOld = DatabaseHelper.ExecuteScalarInt(sql, sConn, 30)
                            sql = CallerVerifier.GetString2(-1143098253) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143792990) + idExisting.ToString()
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = CallerVerifier.GetString2(-1143098253) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793015) + idExisting.ToString()
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = CallerVerifier.GetString2(-1143098253) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793048) + idExisting.ToString()
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = CallerVerifier.GetString2(-1143098253) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793058) + idExisting.ToString()
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                        End If
                        sAdd = String.Empty
                        sIdAdd = String.Empty
                        ' When replacing, sAdd and sIdAdd put the existing id in front of idNext
                        ' in the insert, so the product keeps its id. A new product gets only
                        ' idNext.
                        If idExisting > 0 Then
                            sAdd = CallerVerifier.GetString2(-1143793143)
                            sIdAdd = CStr(idExisting) + CallerVerifier.GetString2(-1144066343)
                        End If
                        sql = CallerVerifier.GetString2(-1143090393) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793147) + sAdd + CallerVerifier.GetString2(-1143793130) + sIdAdd + CStr(idNext) + CallerVerifier.GetString2(-1143792857) + sNameText + CallerVerifier.GetString2(-1144252568) + sNameText + CallerVerifier.GetString2(-1143792420)
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        If idExisting > 0 Then
                            idProduct = idExisting
                        Else
                            ' A new product's id is read back with a fixed scalar command on the
                            ' same connection and transaction, right after the insert.
                            cmd.CommandText = CallerVerifier.GetString2(-1143792185)
                            idProduct = CInt(cmd.ExecuteScalar())
                        End If
                        ' A non-positive id shows an alert and returns False without calling
                        ' Commit. The Finally below still closes the connection.
                        If idProduct > 0 Then
                            sql = CallerVerifier.GetString2(-1144139863) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143792223) + sValueText + CallerVerifier.GetString2(-1143792241) + CStr(idProduct) + CallerVerifier.GetString2(-1143792252) + idProduct.ToString()
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            ' The old child is replaced only when both the product and its old
                            ' child exist. Two statements keyed on idChildOld run first, and the
                            ' child insert below then reuses that id through sAdd/sIdAdd.
                            If idExisting > 0 And idChildOld > 0 Then
                                sAdd = CallerVerifier.GetString2(-1143793143)
                                sIdAdd = CStr(idChildOld) + CallerVerifier.GetString2(-1144066343)
                                sql = CallerVerifier.GetString2(-1143098253) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143792990) + idChildOld.ToString()
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                                sql = CallerVerifier.GetString2(-1143098253) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793015) + idChildOld.ToString()
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                            Else
                                sAdd = String.Empty
                                sIdAdd = String.Empty
                            End If
                            ' Inserts the child record. It carries idNext, the product id as
                            ' parent, the escaped name twice and the escaped sValue.
                            sql = CallerVerifier.GetString2(-1143090393) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143793147) + sAdd + CallerVerifier.GetString2(-1143792280) + sIdAdd + CStr(idNext) + CallerVerifier.GetString2(-1144066343) + CStr(idProduct) + CallerVerifier.GetString2(-1143791945) + sNameText + CallerVerifier.GetString2(-1143791980) + sNameText + CallerVerifier.GetString2(-1143792028) + sValueText + CallerVerifier.GetString2(-1143791621)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            ' The child id is either the reused old one or read back with the same
                            ' scalar command used for a new product.
                            If idChildOld > 0 Then
                                idChild = idChildOld
                            Else
                                cmd.CommandText = CallerVerifier.GetString2(-1143792185)
                                idChild = CInt(cmd.ExecuteScalar())
                            End If
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143791734), CStr(idChild))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idChild, CallerVerifier.GetString2(-1143791714), CallerVerifier.GetString2(-1143791770))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idChild, CallerVerifier.GetString2(-1143791794), CallerVerifier.GetString2(-1143791831))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idChild, CallerVerifier.GetString2(-1143791816), CallerVerifier.GetString2(-1143791846))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143742157), sName)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143742200), CallerVerifier.GetString2(-1143742178))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741720), String.Empty)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741697), CallerVerifier.GetString2(-1143741757))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741734), CallerVerifier.GetString2(-1144099316))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741739), CallerVerifier.GetString2(-1143741767))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741813), CallerVerifier.GetString2(-1143741757))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741793), CallerVerifier.GetString2(-1143741843))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741825), CallerVerifier.GetString2(-1143741757))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741880), CallerVerifier.GetString2(-1144033945))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741869), CallerVerifier.GetString2(-1143064343))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741906), CallerVerifier.GetString2(-1143741757))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741899), CallerVerifier.GetString2(-1143741922))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741462), CallerVerifier.GetString2(-1144118448))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741468), CallerVerifier.GetString2(-1144116718))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741450), CallerVerifier.GetString2(-1144033896))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741503), CallerVerifier.GetString2(-1144110061))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741485), CallerVerifier.GetString2(-1144099316))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741510), CallerVerifier.GetString2(-1144099316))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741565), CallerVerifier.GetString2(-1144004860))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741547), CallerVerifier.GetString2(-1144004860))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741570), CallerVerifier.GetString2(-1144099316))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = BuildSqlStatement(idProduct, CallerVerifier.GetString2(-1143741620), CallerVerifier.GetString2(-1143741757))
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            ' Two final statements keyed on idProduct; the first also carries the
                            ' escaped name.
                            sql = CallerVerifier.GetString2(-1143090393) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143741614) + CStr(idProduct) + CallerVerifier.GetString2(-1144185606) + sNameText + CallerVerifier.GetString2(-1143741367)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = CallerVerifier.GetString2(-1143090393) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143741437) + CStr(idProduct) + CallerVerifier.GetString2(-1143740976)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                        Else
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143741023) + sName, 10000)
                            Return False
                        End If
                        ' UI messages are pumped once before committing. Nothing is committed
                        ' before this point, so any earlier failure leaves no partial writes.
                        Application.DoEvents()
                        tr.Commit()
                        ' The success message is translated and shown for 5 seconds. Only this
                        ' path returns True.
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143096104)), 5000)
                        Return True
                    Catch ex As MySqlException
                        tr.Rollback()
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143741110) + ex.Message.ToString(), 10000)
                        Return False
                    End Try
                Catch ex As MySqlException
                    XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK)
                End Try
            Finally
                ' Runs on every exit from the inner blocks, including the early returns, the
                ' catches and a non-MySQL exception, which then reaches the outer catch.
                co.Close()
            End Try
        Catch ex As Exception
            ' Any exception that is not a MySqlException ends up here and the method returns
            ' False.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143741114) + ex.Message.ToString(), 10000)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Builds one insert for a key/value row of idPost. Key and value are escaped, and Nothing
    ''' becomes an empty string. Returns String.Empty if building the text throws.
    ''' </summary>
    Private Shared Function BuildSqlStatement(ByVal idPost As Integer, ByVal sKey As String, ByVal sValue As String) As String
        Dim sql As String
        Try
            sql = CallerVerifier.GetString2(-1143090393) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143741104) + CStr(idPost) + CallerVerifier.GetString2(-1144185606) + MySqlHelper.EscapeString(If(sKey, String.Empty)) + CallerVerifier.GetString2(-1144252568) + MySqlHelper.EscapeString(If(sValue, String.Empty)) + CallerVerifier.GetString2(-1144101318)
        Catch ex As Exception
            sql = String.Empty
        End Try
        Return sql
    End Function

    ''' <summary>
    ''' Returns one category line for each id in ids, in the order of ids. An existing line from
    ''' lines with the same id is reused; otherwise getProductCategoryLine builds one from info and
    ''' categories. For ids {"5","9"} and lines holding ids 9 and 3, the result is a new line for 5
    ''' and the existing line for 9, and the line for 3 is dropped. Repeated ids give repeated
    ''' entries.
    ''' </summary>
    Public Shared Function MapCategoryLines(ByVal info As DataTable, ByVal categories As List(Of ProductCategory), ByVal lines As List(Of ProductCategoryLine), ByVal ids As List(Of String)) As List(Of ProductCategoryLine)
        Dim i, j As Integer
        Dim lines_out As List(Of ProductCategoryLine)
        Dim line As ProductCategoryLine
        Dim idCategory As Integer

        Try
            lines_out = New List(Of ProductCategoryLine)
            For i = 0 To ids.Count - 1 Step 1
                ' A non-numeric id makes CInt throw, and the catch then returns the original lines
                ' unchanged.
                idCategory = CInt(ids(i))
                ' With no existing lines, every id is built fresh.
                If lines Is Nothing Then
                    lines_out.Add(getProductCategoryLine(info, categories, idCategory))
                Else
                    line = Nothing
                    j = 0
                    ' The scan stops at the first line whose id matches, so if several lines share
                    ' an id, the earliest one is kept.
                    While j <= lines.Count - 1 And line Is Nothing
                        If lines(j).id = idCategory Then line = lines(j)
                        j = j + 1
                    End While
                    If line Is Nothing Then
                        lines_out.Add(getProductCategoryLine(info, categories, idCategory))
                    Else
                        lines_out.Add(line)
                    End If
                End If
            Next
            Return lines_out
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143741167) + ex.Message.ToString(), 10000)
            ' On failure the caller gets back its own input list, which may be Nothing, rather
            ' than a partly built result.
            Return lines
        End Try
    End Function

End Class
