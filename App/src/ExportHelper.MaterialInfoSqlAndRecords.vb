' Resolves a scanned barcode into product details and writes quantities against records found by
' code or ID. GetMaterialInfo tries an exact barcode match first, then, if that fails or a check
' is forced, cuts item code, quantity and price out of the barcode using the first matching format
' row. It then fills the product fields, either from the cached tables when logged in or from one
' SQL query, and hands everything back through ByRef parameters plus a log text. RecordEntry
' builds one SQL statement from a key, a field name, a quantity and a record ID, and runs it on
' the DataAccess or the DataAccess2 path depending on DataAccess.IsDirty. ProcessRecordsById reads
' rows for an ID and calls RecordEntry once per row, while LoadListWithSplash reads an ID list
' under a wait form and passes it to RunIdReportWithProgress. Both of those store their query text
' in the shared DataAccess.ControlTypeName before running it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class ExportHelper
    ''' <summary>
    ''' Results come back only through the ByRef parameters and the log text, built up step by step
    ''' as the lookup goes. Inputs such as productId, unitId, productName, quantityFromBarcode and
    ''' priceFromBarcode are read before they are set and are never reset on entry, so callers
    ''' should pass zero, empty or False unless they mean to seed them. Any exception is caught at
    ''' the end; it is shown only if useAlert or showMessages is set, and outputs keep whatever was
    ''' assigned before the failure.
    ''' </summary>
    Public Shared Sub GetMaterialInfo(ByVal barcode As String, ByVal priceColumn As String, ByVal priceLabel As String, ByRef productId As Integer, ByRef unitId As Integer, ByRef productName As String, ByRef productCode As String, Optional ByRef quantity As Decimal = 1, Optional ByRef price As Decimal = 0, Optional ByRef altPrice As Decimal = 0, Optional ByRef log As String = "", Optional ByVal showMessages As Boolean = False, Optional ByVal extraOption As Boolean = False, Optional ByRef taxRate As Decimal = 0, Optional ByRef priceFromBarcode As Boolean = False, Optional ByRef quantityFromBarcode As Boolean = False, Optional ByRef itemCode As String = "", Optional ByRef isWeightBarcode As Boolean = False, Optional ByVal forceFormatCheck As Boolean = False, Optional ByRef found As Boolean = False, Optional ByVal command As SqlClient.SqlCommand = Nothing, Optional ByVal logView As GridView = Nothing, Optional ByVal useAlert As Boolean = False, Optional ByRef unitName As String = "", Optional ByRef costPrice As Decimal = 0, Optional ByRef categoryId As Integer = 0, Optional ByRef supplierId As Integer = 0, Optional ByRef discount As Decimal = 0, Optional ByRef extraValue As Integer = 0, Optional ByRef groupId As Integer = 0, Optional ByRef isActive As Boolean = False, Optional ByRef parentId As Integer = 0, Optional ByRef parentName As String = "", Optional ByRef typeId As Integer = 0, Optional ByRef codeNumber As Integer = 0, Optional ByRef stockQuantity As Decimal = 0)
        Try
            Dim reader As SqlClient.SqlDataReader, productRow As DataRow, formatRow As DataRow, codePart As String = String.Empty
            ' An empty barcode replaces the log text rather than appending to it, and returns with
            ' every other ByRef output untouched.
            If barcode.Length = 0 Then
                log = TranslationModule.Translate(CallerVerifier.GetString2(-1143894817))
                Exit Sub
            End If
            Dim text As String, barcodeQuantity As Decimal, sql As String, isFound As Boolean = False, barcodeRow As DataRow
            barcodeQuantity = 0
            Dim levelPrice As Decimal = 0
            Dim levelPrice2 As Decimal = 0
            codePart = barcode
            ' When logged in, the cached BarcodeTable is searched with Rows.Find, which matches on
            ' the table's primary key. Otherwise the database is queried instead.
            If codePart.Length > 0 AndAlso MainMenuHelper.IsLoggedIn Then
                barcodeRow = TableLoader.BarcodeTable.Rows.Find(codePart)
                If Not barcodeRow Is Nothing Then
                    productId = barcodeRow(CallerVerifier.GetString2(-1144246894))
                    productName = barcodeRow(CallerVerifier.GetString2(-1144295887))
                    barcodeQuantity = barcodeRow(CallerVerifier.GetString2(-1143027160))
                    unitId = barcodeRow(CallerVerifier.GetString2(-1144296924))
                    ' A stored quantity of zero counts as one, so an exact match always leaves
                    ' barcodeQuantity at 1 or more for the quantity assignment near the end.
                    If barcodeQuantity = 0 Then barcodeQuantity = 1
                    isFound = True
                    log += TranslationModule.Translate(CallerVerifier.GetString2(-1143894918)) + CallerVerifier.GetString2(-1144108132)
                End If
            ElseIf codePart.Length > 0 Then
                ' Single quotes in the barcode are doubled so that the text can sit inside a
                ' quoted SQL literal.
                sql = CallerVerifier.GetString2(-1143893147) + codePart.Replace("'", "''") + CallerVerifier.GetString2(-1144101318)
                ' Without a caller command, a fresh reader is opened through
                ' DataAccess.ExecuteQueryReader. Otherwise the caller's command is reused and its
                ' CommandText is overwritten.
                If command Is Nothing Then
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                    Try
                        If reader.HasRows Then
                            ' Only the first row is read, so if several rows match the barcode,
                            ' the first one returned wins.
                            reader.Read()
                            productId = reader(CallerVerifier.GetString2(-1144246894))
                            productName = reader(CallerVerifier.GetString2(-1144295887))
                            barcodeQuantity = reader(CallerVerifier.GetString2(-1143027160))
                            unitId = reader(CallerVerifier.GetString2(-1144296924))
                            If barcodeQuantity = 0 Then barcodeQuantity = 1
                            isFound = True
                            log += TranslationModule.Translate(CallerVerifier.GetString2(-1143894918)) + CallerVerifier.GetString2(-1144108132)
                        End If
                    Finally
                        ' Finally closes the reader even when a column read throws, before the
                        ' outer Catch handles the error.
                        reader.Close()
                    End Try
                    reader = Nothing
                Else
                    ' This progress row is written before the query, and only when a log grid is
                    ' supplied and showMessages is set.
                    If Not logView Is Nothing And showMessages Then GridHelper.AddLogRow(CallerVerifier.GetString2(-1143894631), logView, Nothing, String.Empty)
                    command.CommandText = sql
                    reader = command.ExecuteReader
                    Try
                        If reader.HasRows Then
                            reader.Read()
                            productId = reader(CallerVerifier.GetString2(-1144246894))
                            productName = reader(CallerVerifier.GetString2(-1144295887))
                            barcodeQuantity = reader(CallerVerifier.GetString2(-1143027160))
                            unitId = reader(CallerVerifier.GetString2(-1144296924))
                            If barcodeQuantity = 0 Then barcodeQuantity = 1
                            isFound = True
                            log += TranslationModule.Translate(CallerVerifier.GetString2(-1143894918)) + CallerVerifier.GetString2(-1144108132)
                        End If
                        If Not logView Is Nothing And showMessages Then GridHelper.AddLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143894696)) + CallerVerifier.GetString2(-1144118488) + productName, logView, Nothing, String.Empty)
                    Finally
                        reader.Close() : reader = Nothing
                    End Try
                End If
            Else
                log += TranslationModule.Translate(CallerVerifier.GetString2(-1143894751)) + CallerVerifier.GetString2(-1144108132)
            End If
            ' found reports only the exact match. A match through a barcode format sets
            ' isWeightBarcode and itemCode but leaves found unchanged.
            found = isFound
            ' Format parsing runs when nothing matched, or on every call when forceFormatCheck is
            ' set. In the latter case the values parsed here can replace those from the exact
            ' match.
            If Not isFound Or forceFormatCheck Then
                If Not TableLoader.BarcodeFormatTable Is Nothing Then
                    Dim prefixes As New List(Of String)
                    ' Each format row holds a comma-separated prefix list. The first row for which
                    ' StartsWithAny returns True is used, and Exit For stops the search there.
                    For Each formatRow In TableLoader.BarcodeFormatTable.Rows
                        prefixes = formatRow(CallerVerifier.GetString2(-1143404276)).ToString.Split(","c).ToList
                        If StartsWithAny(barcode, prefixes) Then
                            isWeightBarcode = True
                            ' The log is reset here with "=", so text written by the exact-match
                            ' step is dropped once a format row applies.
                            log = TranslationModule.Translate(CallerVerifier.GetString2(-1143894400)) + CallerVerifier.GetString2(-1144118488) & formatRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                            log += TranslationModule.Translate(CallerVerifier.GetString2(-1143894377)) & formatRow(CallerVerifier.GetString2(-1143404276)) & CallerVerifier.GetString2(-1144108132)
                            ' Start positions in the format row are 1-based, hence the minus one.
                            ' For example, start 3 and length 5 on "2012345012348" gives
                            ' Substring(2, 5) = "12345". A barcode too short for these positions
                            ' throws into the outer Catch.
                            codePart = barcode.Substring(formatRow(CallerVerifier.GetString2(-1143404225)) - 1, formatRow(CallerVerifier.GetString2(-1143404194)))
                            itemCode = codePart
                            log += TranslationModule.Translate(CallerVerifier.GetString2(-1143894460)) + codePart + CallerVerifier.GetString2(-1144108132)
                            If MainMenuHelper.IsLoggedIn Then
                                Dim foundRow As DataRow = TableLoader.BarcodeTable.Rows.Find(codePart)
                                ' In the cached path, productId changes only when the code is
                                ' found. The database path below assigns whatever ExecuteScalarInt
                                ' returns.
                                If Not foundRow Is Nothing Then productId = foundRow(CallerVerifier.GetString2(-1144246894))
                            Else
                                productId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143894527) + codePart.Replace("'", "''") + CallerVerifier.GetString2(-1144101318))
                            End If
                            ' A quantity start above zero means the barcode carries a quantity.
                            ' Its digits go through Convert.ToInt32, so non-numeric text throws
                            ' into the outer Catch.
                            If formatRow(CallerVerifier.GetString2(-1143404209)) > 0 Then
                                quantityFromBarcode = True
                                text = barcode.Substring(formatRow(CallerVerifier.GetString2(-1143404209)) - 1, formatRow(CallerVerifier.GetString2(-1143404180)))
                                quantity = System.Convert.ToInt32(text)
                            Else
                                text = 0
                                quantity = 1
                            End If
                            log += TranslationModule.Translate(CallerVerifier.GetString2(-1143894064)) + text + CallerVerifier.GetString2(-1144118488) + TranslationModule.Translate(CallerVerifier.GetString2(-1143894141)) + quantity.ToString + CallerVerifier.GetString2(-1144108132)
                            ' A positive divisor scales the whole-number quantity, and the result
                            ' keeps its fraction because quantity is Decimal. For example, digits
                            ' "01250" with divisor 1000 give 1250 / 1000 = 1.25.
                            If formatRow(CallerVerifier.GetString2(-1143404623)) > 0 Then
                                quantity = quantity / formatRow(CallerVerifier.GetString2(-1143404623))
                                log += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143894168)), formatRow(CallerVerifier.GetString2(-1143404623)), quantity, CallerVerifier.GetString2(-1144108132))
                            End If
                            If formatRow(CallerVerifier.GetString2(-1143404054)) > 0 Then
                                priceFromBarcode = True
                                ' Price text is an integer part of the configured length, then a
                                ' joined separator string, then the decimal part, which starts
                                ' right after the integer digits. For example, integer length 3
                                ' and decimal length 2 could yield "012,34".
                                text = barcode.Substring(formatRow(CallerVerifier.GetString2(-1143404054)) - 1, formatRow(CallerVerifier.GetString2(-1143404451))) + CallerVerifier.GetString2(-1144031885) + barcode.Substring(formatRow(CallerVerifier.GetString2(-1143404054)) - 1 + formatRow(CallerVerifier.GetString2(-1143404451)), formatRow(CallerVerifier.GetString2(-1143404387)))
                                ' Commas become dots before invariant-culture parsing, so "012,34"
                                ' and "012.34" both parse to 12.34.
                                price = System.Convert.ToDecimal(text.Replace(","c, "."c), System.Globalization.CultureInfo.InvariantCulture)
                            Else
                                text = 0
                                price = 0
                            End If
                            log += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143894261)), priceLabel, text, price, CallerVerifier.GetString2(-1144108132))
                            ' When this flag is set, the barcode price is treated as a total and
                            ' divided by the quantity, rounded to 4 places. For example, 12.34 /
                            ' 1.25 gives 9.872.
                            If formatRow(CallerVerifier.GetString2(-1143404791)) = True Then
                                price = Math.Round(price / quantity, 4)
                                log += TranslationModule.Translate(CallerVerifier.GetString2(-1143893810)) + price.ToString + CallerVerifier.GetString2(-1144108132)
                            End If
                            Exit For
                        End If
                    Next
                End If
            End If
            ' Product details load only for a positive productId. Because productId is not cleared
            ' on entry, a caller-supplied value also reaches this block when nothing matched.
            If productId > 0 Then
                If MainMenuHelper.IsLoggedIn Then
                    productRow = TableLoader.ProductTable.Rows.Find(productId)
                    If Not productRow Is Nothing Then
                        productCode = productRow(CallerVerifier.GetString2(-1143020910))
                        ' A name or unit already taken from the barcode row is kept. The product
                        ' row fills these only when they are still empty or zero.
                        If productName.Length = 0 Then productName = productRow(CallerVerifier.GetString2(-1144295887))
                        If unitId = 0 Then unitId = productRow(CallerVerifier.GetString2(-1144296924))
                        parentId = productRow(CallerVerifier.GetString2(-1143027910))
                        isActive = productRow(CallerVerifier.GetString2(-1144230262))
                        typeId = productRow(CallerVerifier.GetString2(-1144296947))
                        taxRate = productRow(CallerVerifier.GetString2(-1143027803))
                        unitName = productRow(CallerVerifier.GetString2(-1143027816))
                        ' priceColumn names the price column to read, and the second price comes
                        ' from that name plus a suffix. With no column given, both prices end up
                        ' zero, since Nothing assigned to a Decimal is 0.
                        If priceColumn.Length > 0 Then
                            levelPrice = productRow(priceColumn)
                        Else
                            levelPrice = Nothing
                        End If
                        If priceColumn.Length > 0 Then
                            levelPrice2 = productRow(priceColumn + CallerVerifier.GetString2(-1143027923))
                        Else
                            levelPrice2 = Nothing
                        End If
                        categoryId = productRow(CallerVerifier.GetString2(-1143027786))
                        supplierId = productRow(CallerVerifier.GetString2(-1143027891))
                        discount = productRow(CallerVerifier.GetString2(-1143027874))
                        groupId = productRow(CallerVerifier.GetString2(-1143021028))
                        parentId = productRow(CallerVerifier.GetString2(-1143027910))
                        isActive = productRow(CallerVerifier.GetString2(-1144230262))
                        typeId = productRow(CallerVerifier.GetString2(-1144296947))
                        stockQuantity = productRow(CallerVerifier.GetString2(-1143027750))
                        ' A zero code value yields codeNumber 0. Any other value goes through
                        ' Integer.Parse, which throws on non-numeric text.
                        If productRow(CallerVerifier.GetString2(-1143027958)) = 0 Then
                            codeNumber = 0
                        Else
                            codeNumber = Integer.Parse(productRow(CallerVerifier.GetString2(-1143027958)))
                        End If
                        ' The parent name is fetched with a scalar query only when a parent
                        ' exists. Otherwise the product's own name stands in.
                        If parentId > 0 Then
                            parentName = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) & parentId.ToString)
                        Else
                            parentName = productName
                        End If
                    End If
                Else
                    ' One query fetches all product fields, joining qualified paths from
                    ' DataAccess.BuildQualifiedPath, one of them built with
                    ' MainMenuHelper.EditionName, filtered by productId. The price column names
                    ' fall back to another fixed string when priceColumn is empty.
                    sql = CallerVerifier.GetString2(-1143892783) & IIf(priceColumn.Length > 0, priceColumn, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143893593) &
                            IIf(priceColumn.Length > 0, priceColumn + CallerVerifier.GetString2(-1143027923), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027492) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143892968) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027640), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294008) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143073613) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027626), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027649) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027710), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143893610) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027214), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027238) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027283), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143893690) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027297) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027353), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027387) &
                            DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791243) + MainMenuHelper.EditionName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027393) &
                            CallerVerifier.GetString2(-1143027427) & productId.ToString & CallerVerifier.GetString2(-1144100262)
                    If command Is Nothing Then
                        reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                        Try
                            If reader.HasRows Then
                                reader.Read()
                                ' This SQL path also sets costPrice, which the cached-table path
                                ' above leaves as passed in.
                                productCode = reader(CallerVerifier.GetString2(-1143020910))
                                If productName.Length = 0 Then productName = reader(CallerVerifier.GetString2(-1144295887))
                                If unitId = 0 Then unitId = reader(CallerVerifier.GetString2(-1144296924))
                                parentId = reader(CallerVerifier.GetString2(-1143027910))
                                isActive = reader(CallerVerifier.GetString2(-1144230262))
                                typeId = reader(CallerVerifier.GetString2(-1144296947))
                                stockQuantity = reader(CallerVerifier.GetString2(-1143027750))
                                taxRate = reader(CallerVerifier.GetString2(-1143027803))
                                ' The two prices are read back under fixed result column names,
                                ' whichever priceColumn was used in the query.
                                levelPrice = reader(CallerVerifier.GetString2(-1143027133))
                                levelPrice2 = reader(CallerVerifier.GetString2(-1143027105))
                                unitName = reader(CallerVerifier.GetString2(-1143027816))
                                costPrice = reader(CallerVerifier.GetString2(-1143893322))
                                categoryId = reader(CallerVerifier.GetString2(-1143027786))
                                supplierId = reader(CallerVerifier.GetString2(-1143027891))
                                discount = reader(CallerVerifier.GetString2(-1143027874))
                                groupId = reader(CallerVerifier.GetString2(-1143021028))
                                If reader(CallerVerifier.GetString2(-1143027958)) = 0 Then
                                    codeNumber = 0
                                Else
                                    codeNumber = Integer.Parse(reader(CallerVerifier.GetString2(-1143027958)))
                                End If
                            End If
                        Finally
                            reader.Close()
                        End Try
                        reader = Nothing
                        ' The parent lookup runs only after the reader is closed, as a separate
                        ' scalar call through DataAccess2.
                        If parentId > 0 Then
                            parentName = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) & parentId.ToString)
                        Else
                            parentName = productName
                        End If
                    Else
                        If Not CachedValue Is Nothing And showMessages Then GridHelper.AddLogRow(CallerVerifier.GetString2(-1143893351) & productId, logView, Nothing, String.Empty)
                        ' Reusing the caller's command replaces its CommandText, and the
                        ' parent-name lookup below runs on this same command too.
                        command.CommandText = sql
                        reader = command.ExecuteReader
                        Try
                            If reader.HasRows Then
                                reader.Read()
                                productCode = reader(CallerVerifier.GetString2(-1143020910))
                                If productName.Length = 0 Then productName = reader(CallerVerifier.GetString2(-1144295887))
                                If unitId = 0 Then unitId = reader(CallerVerifier.GetString2(-1144296924))
                                parentId = reader(CallerVerifier.GetString2(-1143027910))
                                isActive = reader(CallerVerifier.GetString2(-1144230262))
                                typeId = reader(CallerVerifier.GetString2(-1144296947))
                                stockQuantity = reader(CallerVerifier.GetString2(-1143027750))
                                taxRate = reader(CallerVerifier.GetString2(-1143027803))
                                levelPrice = reader(CallerVerifier.GetString2(-1143027133))
                                levelPrice2 = reader(CallerVerifier.GetString2(-1143027105))
                                unitName = reader(CallerVerifier.GetString2(-1143027816))
                                costPrice = reader(CallerVerifier.GetString2(-1143893322))
                                categoryId = reader(CallerVerifier.GetString2(-1143027786))
                                supplierId = reader(CallerVerifier.GetString2(-1143027891))
                                discount = reader(CallerVerifier.GetString2(-1143027874))
                                groupId = reader(CallerVerifier.GetString2(-1143021028))
                                If reader(CallerVerifier.GetString2(-1143027958)) = 0 Then
                                    codeNumber = 0
                                Else
                                    codeNumber = Integer.Parse(reader(CallerVerifier.GetString2(-1143027958)))
                                End If
                            End If
                            If Not CachedValue Is Nothing And showMessages Then GridHelper.AddLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143893420)) + CallerVerifier.GetString2(-1144118488) + productName, logView, Nothing, String.Empty)
                        Finally
                            ' The reader must be closed before the same command runs
                            ' ExecuteScalar, because a SqlCommand's connection cannot run a second
                            ' command while a reader is open on it.
                            reader.Close()
                        End Try
                        reader = Nothing
                        If parentId > 0 Then
                            command.CommandText = CallerVerifier.GetString2(-1144311230) & parentId.ToString
                            parentName = System.Convert.ToString(command.ExecuteScalar)
                        Else
                            parentName = productName
                        End If
                    End If
                End If
                ' A quantity parsed from the barcode wins. Otherwise barcodeQuantity is used,
                ' which is 1 or more after an exact match and 0 when only a format row matched.
                If Not quantityFromBarcode Then
                    quantity = barcodeQuantity
                    log += TranslationModule.Translate(CallerVerifier.GetString2(-1143893443)) + quantity.ToString
                End If
                ' A barcode-embedded price likewise wins. Otherwise both price outputs come from
                ' the product's level prices read above.
                If Not priceFromBarcode Then
                    price = levelPrice
                    altPrice = levelPrice2
                    log += priceLabel + CallerVerifier.GetString2(-1144346843) + price.ToString + CallerVerifier.GetString2(-1144108132)
                End If
                text = TranslationModule.Translate(CallerVerifier.GetString2(-1143893009)) + productCode + CallerVerifier.GetString2(-1144120496) + productName
                log += text
            Else
                ' When no product was found, the log ends with codePart. That is the item code cut
                ' out by a format row if one matched, or else the full barcode.
                log += TranslationModule.Translate(CallerVerifier.GetString2(-1143893038)) + codePart
            End If
            ' useAlert takes precedence over showMessages. With neither set, the log is only
            ' returned through the ByRef parameter.
            If useAlert Then
                GridHelper.ShowErrorAlert(log, 5000)
            ElseIf showMessages Then
                XtraMessageBox.Show(log, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If useAlert Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143892487) + ex.Message.ToString, 5000)
            ElseIf showMessages Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143892487) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' If code is given, the record ID is looked up from it and replaces the recordId argument.
    ''' Errors are caught and shown here, so a batch caller keeps going after one failing entry.
    ''' </summary>
    Public Shared Sub RecordEntry(ByVal recordId As Integer, ByVal code As String, ByVal quantity As Integer, ByVal showStatus As Boolean, ByVal fieldName As String)
        Try
            ' The call is ignored when there is neither an ID nor a code to locate a record.
            If recordId = 0 And code = String.Empty Then Exit Sub
            Dim sql As String, keyValue As String
            If code.Length > 0 Then
                ' keyValue wraps the escaped code in the string fetched before and after it.
                ' Without a code, a fixed string is used instead.
                keyValue = CallerVerifier.GetString2(-1144101247) + code.Replace("'", "''") + CallerVerifier.GetString2(-1144101247)
                sql = CallerVerifier.GetString2(-1143892491) + code.Replace("'", "''") + CallerVerifier.GetString2(-1144101318)
                recordId = DataAccess2.ExecuteScalarInt(sql)
                ' A code that resolves to no record ends the call without writing anything.
                If recordId = 0 Then Exit Sub
            Else
                keyValue = CallerVerifier.GetString2(-1143892553)
            End If
            ' A zero quantity prompts the user through InputBox, opened at position 300,300. A
            ' cancelled or non-numeric answer fails the conversion to Integer and lands in the
            ' Catch below.
            If quantity = 0 Then quantity = InputBox(CallerVerifier.GetString2(-1143892651), CallerVerifier.GetString2(-1143892714), 1, 300, 300)
            ' fieldName is placed into the statement as given, while quantity and recordId are
            ' converted to text.
            sql = CallerVerifier.GetString2(-1143892285) + keyValue + CallerVerifier.GetString2(-1144066343) + fieldName + CallerVerifier.GetString2(-1144120393) + quantity.ToString + CallerVerifier.GetString2(-1143892464) + CStr(recordId) + CallerVerifier.GetString2(-1144100262)
            ' DataAccess.IsDirty decides which data layer runs the statement. Both get a timeout
            ' of 30 and the caller's showStatus flag.
            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryReport(sql, DataAccess.Connection, 30, showStatus, True)
            Else
                DataAccess2.ExecuteWithStatus(sql, 30, showStatus, True, True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143865403) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The same query text is stored in DataAccess.ControlTypeName on both paths. IsDirty picks a
    ''' SqlClient reader or an OleDb reader to run it.
    ''' </summary>
    Public Shared Sub ProcessRecordsById(ByVal recordId As Integer)
        Try
            If DataAccess.IsDirty = True Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143892029) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If reader.HasRows Then
                        While reader.Read
                            ' Each row calls RecordEntry with an empty code, so the row's ID is
                            ' used directly without a lookup by code. A row quantity of zero makes
                            ' RecordEntry prompt the user.
                            RecordEntry(reader(CallerVerifier.GetString2(-1144315611)), String.Empty, reader(CallerVerifier.GetString2(-1144126548)), False, CallerVerifier.GetString2(-1144659975))
                        End While
                    End If
                Finally
                    reader.Close() : reader = Nothing
                End Try
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143892029) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                Dim reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If reader.HasRows Then
                        While reader.Read
                            RecordEntry(reader(CallerVerifier.GetString2(-1144315611)), String.Empty, reader(CallerVerifier.GetString2(-1144126548)), False, CallerVerifier.GetString2(-1144659975))
                        End While
                    End If
                Finally
                    reader.Close() : reader = Nothing
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143892069) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Errors are swallowed by the empty Catch, and Finally closes the wait form whether or not the
    ''' list loads.
    ''' </summary>
    Public Shared Sub LoadListWithSplash(ByVal progressBar As ProgressBarControl)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143892073)
            Dim ids As New List(Of String)
            ' The ID list comes from the query placed in DataAccess.ControlTypeName just above. It
            ' is then handed to RunIdReportWithProgress with the flag True and the caller's
            ' progress bar.
            ids = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
            RunIdReportWithProgress(ids, True, progressBar)
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
