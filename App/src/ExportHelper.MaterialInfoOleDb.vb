' Resolves a scanned or typed code into an article and fills many ByRef outputs with its identity,
' prices, quantity and catalogue attributes, while building a readable trace in message. Control
' passes through three stages. First comes a direct barcode lookup, made against in-memory tables
' when logged in, or otherwise through a database query on either a shared connection or the
' caller's command. If that misses, or searchClasses is set, class rules slice the code into a
' lookup code, a quantity and a value. Finally, any positive articleId is used to read the
' article's details. Quantity and value taken from the code in the class stage override the
' defaults produced by the later stages, and any exception is caught and only reported, never
' rethrown.
Imports DevExpress.XtraTab

Partial Public NotInheritable Class ExportHelper


    ''' <summary>
    ''' No ByRef output is reset on entry, so anything the caller passes in survives unless a stage
    ''' overwrites it. For example, a positive articleId passed in still drives the detail lookup
    ''' even when neither the barcode nor any class matches, and a non-empty productName is never
    ''' replaced.
    ''' </summary>
    Public Shared Sub GetMaterialInfo(ByVal barcode As String, ByVal priceColumn As String, ByVal valueLabel As String, ByRef articleId As Integer, ByRef taxId As Integer, ByRef productName As String, ByRef articleName As String, Optional ByRef quantity As Decimal = 1, Optional ByRef price As Decimal = 0, Optional ByRef secondPrice As Decimal = 0, Optional ByRef message As String = "", Optional ByVal showMessages As Boolean = False, Optional ByVal extraFlag As Boolean = False, Optional ByRef wholesalePrice As Decimal = 0, Optional ByRef valueFromBarcode As Boolean = False, Optional ByRef quantityFromBarcode As Boolean = False, Optional ByRef classCode As String = "", Optional ByRef classFound As Boolean = False, Optional ByVal searchClasses As Boolean = False, Optional ByRef foundByBarcode As Boolean = False, Optional ByVal command As OleDb.OleDbCommand = Nothing, Optional ByVal logView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal showAlert As Boolean = False, Optional ByRef packageName As String = "", Optional ByRef skuId As Decimal = 0, Optional ByRef portValue As Integer = 0, Optional ByRef groupId As Integer = 0, Optional ByRef packaging As Decimal = 0, Optional ByRef areaId As Integer = 0, Optional ByRef setId As Integer = 0, Optional ByRef isService As Boolean = False, Optional ByRef warningId As Integer = 0, Optional ByRef warningText As String = "", Optional ByRef stockState As Integer = 0, Optional ByRef brandId As Integer = 0, Optional ByRef additionalPrice As Decimal = 0)
        Try
            Dim reader As OleDb.OleDbDataReader
            Dim searchCode As String = String.Empty
            ' An empty code replaces message rather than appending to it and returns before any
            ' alert or message box. A Nothing barcode throws here and ends up in the Catch.
            If barcode.Length = 0 Then
                message = TranslationModule.Translate("Nema tražnog pojma za pretraživanje!")
                Exit Sub
            End If

            Dim textValue As String
            Dim defaultQuantity As Decimal
            Dim sqlText As String
            Dim found As Boolean = False
            ' Only a barcode hit sets defaultQuantity, so it stays 0 when the direct lookup
            ' misses; this matters later when quantity falls back to it.
            defaultQuantity = 0


            Dim barcodeRow As DataRow

            Dim priceValue As Decimal = 0
            Dim secondPriceValue As Decimal = 0
            searchCode = barcode

            If searchCode.Length > 0 Then
                If MainMenuHelper.IsLoggedIn Then
                    ' Rows.Find needs a primary key on BarcodeTable and matches the code exactly.
                    ' The row's cijena column is taken as the default quantity, not as a price,
                    ' and a stored 0 becomes 1.
                    barcodeRow = TableLoader.BarcodeTable.Rows.Find(searchCode)
                    If Not barcodeRow Is Nothing Then
                        articleId = barcodeRow("id_art")
                        productName = barcodeRow("naziv")
                        defaultQuantity = barcodeRow("cijena")
                        taxId = barcodeRow("id_tar")
                        If defaultQuantity = 0 Then defaultQuantity = 1
                        found = True
                        message &= TranslationModule.Translate("Naziv: ") & vbCrLf
                    End If
                Else

                    ' Single quotes are doubled so that a quote in the code stays inside the SQL
                    ' literal. Only the first joined row is read.
                    sqlText = "select k_artikl.id_art, k_artikl.naziv, k_artikl.cijena, k_artik.id_tar from k_artikl, k_artik where k_artikl.id_art=k_artik.id_art and k_artikl.barcode='" & searchCode.Replace("'", "''") & "'"

                    ' Without a command, a reader is opened on the shared connection string; with
                    ' one, the caller's command, and whatever connection it carries, is reused.
                    If command Is Nothing Then
                        reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlText, True)
                        If reader.HasRows Then
                            reader.Read()
                            articleId = reader("id_art")
                            productName = reader("naziv")
                            defaultQuantity = reader("cijena")
                            taxId = reader("id_tar")
                            If defaultQuantity = 0 Then defaultQuantity = 1
                            found = True
                            message &= TranslationModule.Translate("Naziv: ") & vbCrLf
                        End If
                        reader.Close()
                        reader = Nothing
                    Else
                        If Not logView Is Nothing And showMessages Then
                            GridHelper.AddLogRow("Pretraživanje proizvoda u klasama...", logView, Nothing, String.Empty)
                        End If
                        ' The caller's CommandText is overwritten here and is not restored
                        ' afterwards.
                        command.CommandText = sqlText
                        reader = command.ExecuteReader()
                        If reader.HasRows Then
                            reader.Read()
                            articleId = reader("id_art")
                            productName = reader("naziv")
                            defaultQuantity = reader("cijena")
                            taxId = reader("id_tar")
                            If defaultQuantity = 0 Then defaultQuantity = 1
                            found = True
                            message &= TranslationModule.Translate("Naziv: ") & vbCrLf
                        End If


                        If Not logView Is Nothing And showMessages Then
                            GridHelper.AddLogRow(TranslationModule.Translate("Pretraživanje artikala u kategoriji ") & CallerVerifier.GetString2(-1144118488) & productName, logView, Nothing, String.Empty)
                        End If
                        reader.Close()
                        reader = Nothing
                    End If
                End If
            Else
                message &= TranslationModule.Translate("Nema sadržaja za pretraživanje po trake kodu! ") & vbCrLf
            End If

            ' foundByBarcode reports only the direct lookup; a class match does not set it.
            foundByBarcode = found
            ' When searchClasses forces this stage after a barcode hit, a matching class can
            ' replace articleId and resets message.
            If found = False Or searchClasses Then
                If Not TableLoader.ClassTable Is Nothing Then
                    Dim classCodes As List(Of String) = New List(Of String)
                    For Each classRow As DataRow In TableLoader.ClassTable.Rows
                        ' ll_cla holds a comma-separated list, and the row matches when
                        ' StartsWithAny accepts the barcode against it. Because Exit For stops at
                        ' the first match, row order in ClassTable decides between overlapping
                        ' entries.
                        classCodes = classRow("ll_cla").ToString.Split(","c).ToList
                        If StartsWithAny(barcode, classCodes) = True Then
                            classFound = True
                            ' Assignment, not append, so the trace from the barcode stage is
                            ' discarded once a class matches.
                            message = TranslationModule.Translate("Pronađen proizvod na traženi naziv: ") & CallerVerifier.GetString2(-1144118488) & classRow("sifra") & vbCrLf
                            message += TranslationModule.Translate("Naziva klase na koju pripada: ") & classRow("ll_cla") & vbCrLf
                            ' vv_cla is a 1-based start and pp_cla a length. For example, vv_cla=3
                            ' and pp_cla=5 on "2112345001234" give Substring(2,5) = "12345". A
                            ' code too short for the rule throws ArgumentOutOfRangeException,
                            ' which is caught below.
                            searchCode = barcode.Substring(classRow("vv_cla") - 1, classRow("pp_cla"))
                            classCode = searchCode
                            message &= TranslationModule.Translate("Šifra klase: ") & searchCode & vbCrLf
                            ' When logged in, the sliced code is looked up in BarcodeTable and
                            ' articleId changes only on a hit. Otherwise id_sup from k_set is
                            ' assigned directly.
                            If MainMenuHelper.IsLoggedIn Then
                                Dim row As DataRow = TableLoader.BarcodeTable.Rows.Find(searchCode)
                                If Not row Is Nothing Then
                                    articleId = row("id_art")
                                End If
                            Else
                                articleId = DataAccess2.ExecuteScalarInt("select id_sup from k_set where sifra='" & searchCode.Replace("'", "''") & "'")
                            End If

                            ' uu_cla is the 1-based start of the quantity digits and rr_cla their
                            ' count, with 0 meaning the code carries no quantity. For example,
                            ' uu_cla=8 and rr_cla=5 on "2112345001234" read "00123", giving 123.
                            ' Non-digit characters make Convert.ToInt32 throw.
                            If classRow("uu_cla") > 0 Then
                                quantityFromBarcode = True
                                textValue = barcode.Substring(classRow("uu_cla") - 1, classRow("rr_cla"))
                                quantity = Convert.ToInt32(textValue)
                            Else
                                textValue = 0
                                quantity = 1
                            End If

                            message &= String.Format("Šifra artikla:{1}{0}Količina: {3}" & vbCrLf, TranslationModule.Translate(vbTab), textValue, TranslationModule.Translate(vbTab), quantity, vbCrLf)
                            ' A positive oo_tar acts as a divisor on the decoded quantity, so 123
                            ' with oo_tar=1000 becomes 0.123 in Decimal arithmetic.
                            If classRow("oo_tar") > 0 Then
                                quantity /= classRow("oo_tar")
                                message &= String.Format(TranslationModule.Translate("Količina/Tara: {0}/{1}{2}"), classRow("oo_tar"), quantity, vbCrLf)
                            End If

                            ' nn_inf is the 1-based start of the value, xx_cla the number of whole
                            ' digits and kk_inf the number of decimal digits that follow
                            ' immediately. For example, nn_inf=8, xx_cla=3 and kk_inf=2 take
                            ' characters 8–10 as the whole part and 11–12 as the decimals.
                            If classRow("nn_inf") > 0 Then
                                valueFromBarcode = True
                                textValue = barcode.Substring(classRow("nn_inf") - 1, classRow("xx_cla")) & "," & barcode.Substring((classRow("nn_inf") - 1) + classRow("xx_cla"), classRow("kk_inf"))
                                ' The comma becomes a dot and is read as the invariant decimal
                                ' point, so "012,50" reads as 12.50 whatever the culture.
                                price = Convert.ToDecimal(textValue.Replace(","c, "."c), Globalization.CultureInfo.InvariantCulture)
                            Else
                                textValue = 0
                                price = 0
                            End If

                            message &= String.Format(TranslationModule.Translate("Ovaj proizvod upisuje se po {0}.{1}Količina: {2}{1}Vrijednost: {3}{1}"), valueLabel, textValue, price, vbCrLf)
                            ' When this flag is set, the decoded value is turned into a unit
                            ' price. For example, 12.50 / 0.123 rounds to 101.6260. A decoded
                            ' quantity of 0 throws DivideByZeroException, which is caught below.
                            If classRow("More64444334") = True Then
                                price = Math.Round(price / quantity, 4)
                                message &= TranslationModule.Translate("Jedinična vrijednost: ") & price.ToString & vbCrLf
                            End If
                            Exit For
                        End If
                    Next
                End If

            End If

            ' The detail stage runs for any positive articleId, whether it came from the barcode,
            ' a class, or the caller.
            If articleId > 0 Then

                If MainMenuHelper.IsLoggedIn Then

                    ' If ProductTable has no row for the id, no detail output is set, but the
                    ' quantity, price and name text below is still appended.
                    Dim articleRow As DataRow = TableLoader.ProductTable.Rows.Find(articleId)
                    If Not articleRow Is Nothing Then
                        articleName = articleRow("naz_art")

                        'productName ima porijeklo iz parametra
                        If productName.Length = 0 Then
                            productName = articleRow("naziv")
                        End If

                        ' A tax id found by the barcode stage wins, and the article's own tax id
                        ' is used only while taxId is still 0.
                        If taxId = 0 Then taxId = articleRow("id_tar")

                        wholesalePrice = articleRow("cij_w")
                        packageName = articleRow("paket")
                        skuId = articleRow("id_sku")

                        ' priceColumn names the column for the first price, and the same name with
                        ' "_2" appended, as in "X" and "X_2", gives the second price. An empty
                        ' priceColumn yields zero for both.
                        If priceColumn.Length > 0 Then
                            priceValue = articleRow(priceColumn)
                        Else
                            priceValue = 0
                        End If

                        If priceColumn.Length > 0 Then
                            secondPriceValue = articleRow(priceColumn & "_2")
                        Else
                            secondPriceValue = 0
                        End If

                        portValue = articleRow("port")
                        groupId = articleRow("id_grp")
                        packaging = articleRow("pakovanje")
                        setId = articleRow("id_set")
                        warningId = articleRow("id_war")
                        isService = articleRow("serv")
                        stockState = articleRow("stanje")
                        additionalPrice = articleRow(CallerVerifier.GetString2(-1143027750))
                        If articleRow("id_bra") = 0 Then
                            brandId = 0
                        Else
                            brandId = Integer.Parse(articleRow("id_bra"))
                        End If


                        ' Without a warning id, warningText falls back to the product name, so it
                        ' is non-empty whenever productName is.
                        If warningId > 0 Then
                            warningText = DataAccess2.ExecuteScalarString("select naziv from k_warning where id_war=" & warningId.ToString)
                        Else
                            warningText = productName
                        End If
                    End If
                Else
                    ' The query joins several tables qualified through BuildQualifiedPath, one of
                    ' them suffixed with EditionName, and filters on articleId. The reads below
                    ' expect the two prices back under the names cij_wp and cij_opw, whatever
                    ' priceColumn was.
                    sqlText = CallerVerifier.GetString2(-1143893863) & IIf(priceColumn.Length > 0, priceColumn, CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143893593) & IIf(priceColumn.Length > 0, priceColumn & "_2", CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143027492) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143893578) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027626), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143027649) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027710), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143893610) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027640), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143893634) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027214), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143027238) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027283), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143893690) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143027297) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027353), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143027387) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791243) & MainMenuHelper.EditionName, CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143027393) & CallerVerifier.GetString2(-1143893713) & articleId.ToString() & CallerVerifier.GetString2(-1144100262)
                    ' The same two access paths as the barcode stage are used here: a
                    ' shared-connection reader, or the caller's command.
                    If command Is Nothing Then
                        reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlText, True)
                        If reader.HasRows Then
                            reader.Read()
                            articleName = reader("naz_art")


                            If productName.Length = 0 Then
                                productName = reader("naziv")
                            End If

                            If taxId = 0 Then
                                taxId = reader("id_tar")
                            End If

                            warningId = reader("id_war")
                            isService = reader("serv")
                            stockState = reader("stanje")
                            additionalPrice = reader(CallerVerifier.GetString2(-1143027750))



                            wholesalePrice = reader("cij_w")

                            priceValue = reader("cij_wp")
                            secondPriceValue = reader("cij_opw")

                            packageName = reader("paket")
                            skuId = reader(CallerVerifier.GetString2(-1143893322))
                            portValue = reader("port")
                            groupId = reader("id_grp")
                            packaging = reader("pakovanje")
                            setId = reader("id_set")

                            If reader("id_bra") = 0 Then
                                brandId = 0
                            Else
                                brandId = Integer.Parse(reader("id_bra"))
                            End If
                        End If
                        reader.Close()
                        reader = Nothing
                        ' The warning name is fetched only after the reader is closed. A miss
                        ' leaves warningId at whatever the caller passed.
                        If warningId > 0 Then
                            warningText = DataAccess2.ExecuteScalarString("select naziv from k_warning where id_war=" & warningId.ToString)
                        Else
                            warningText = productName
                        End If
                    Else

                        If CachedValue IsNot Nothing And showMessages Then
                            GridHelper.AddLogRow("Pretraga klase: " & articleId, logView, Nothing, String.Empty)
                        End If

                        command.CommandText = sqlText
                        reader = command.ExecuteReader()
                        If reader.HasRows Then
                            reader.Read()
                            articleName = reader("naz_art")
                            If productName.Length = 0 Then
                                productName = reader("naziv")
                            End If

                            If taxId = 0 Then
                                taxId = reader("id_tar")
                            End If

                            warningId = reader("id_war")
                            isService = reader("serv")
                            stockState = reader("stanje")
                            additionalPrice = reader(CallerVerifier.GetString2(-1143027750))
                            wholesalePrice = reader("cij_w")
                            priceValue = reader("cij_wp")
                            secondPriceValue = reader("cij_opw")
                            packageName = reader("paket")
                            skuId = reader(CallerVerifier.GetString2(-1143893322))
                            portValue = reader("port")
                            groupId = reader("id_grp")
                            packaging = reader("pakovanje")
                            setId = reader("id_set")
                            If reader("id_bra") = 0 Then
                                brandId = 0
                            Else
                                brandId = Integer.Parse(reader("id_bra"))
                            End If
                        End If


                        If CachedValue IsNot Nothing And showMessages Then
                            GridHelper.AddLogRow(TranslationModule.Translate("Pretraga artikala unutar klase: ") & CallerVerifier.GetString2(-1144118488) & productName, logView, Nothing, String.Empty)
                        End If

                        ' The reader must be closed before the same command runs ExecuteScalar,
                        ' because its connection cannot execute another command while a reader is
                        ' open.
                        reader.Close()
                        reader = Nothing
                        If warningId > 0 Then
                            command.CommandText = "select naziv from k_warning where id_war=" & warningId.ToString
                            warningText = CStr(command.ExecuteScalar)
                        Else
                            warningText = productName
                        End If
                    End If
                End If

                ' A quantity decoded from the code wins. Otherwise defaultQuantity from the
                ' barcode stage is used, which is 1 or more after a barcode hit and 0 after a
                ' miss.
                If quantityFromBarcode = False Then
                    quantity = defaultQuantity
                    message &= TranslationModule.Translate("Količina: ") & quantity.ToString
                End If

                ' A value decoded from the code wins and leaves secondPrice untouched; otherwise
                ' both prices come from the detail stage.
                If valueFromBarcode = False Then
                    price = priceValue
                    secondPrice = secondPriceValue

                    message &= valueLabel & ": " & price.ToString & vbCrLf
                End If

                ' Placeholder {0} is the translated tab, {1} is the article name and {2} the
                ' product name.
                textValue = String.Format(vbCrLf & "Šifra artikla: {0}" & vbCrLf & "Naziv proizvoda:{1}" & vbCrLf & "Naziv varijante: {2}", TranslationModule.Translate(vbTab), articleName, productName)
                message &= textValue

            Else
                ' searchCode here is either the original barcode or the code sliced out by the
                ' last matching class.
                message &= TranslationModule.Translate("Nema traženog proizvoda sa šiforom klase: ") & searchCode
            End If

            ' showAlert takes precedence over the message box. With neither flag set, the text
            ' reaches the caller only through message.
            If showAlert Then
                GridHelper.ShowErrorAlert(message, 5000)
            ElseIf showMessages Then
                DevExpress.XtraEditors.XtraMessageBox.Show(message, TranslationModule.Translate("Pretraživanje artikala"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Errors are reported the same way, but message is not updated and outputs assigned
            ' before the failure keep their values.
            If showAlert Then
                GridHelper.ShowErrorAlert("GREŠKA U PRETRAŽIVANJU SA TRAKA KODOM: " & ex.Message.ToString, 5000)
            ElseIf showMessages Then
                DevExpress.XtraEditors.XtraMessageBox.Show("GREŠKA U PRETRAŽIVANJU SA TRAKA KODOM: " & ex.Message.ToString, TranslationModule.Translate("Pretraživanje artikala"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If
        End Try
    End Sub

End Class
