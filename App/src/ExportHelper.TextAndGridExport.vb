' Builds delimited text exports and pricing descriptions for depot stock. Three string builders
' wrap two date arguments and an optional value in tagged fragments, and fall back to
' DataAccess.LogFolderName when the first argument is empty. ExportGridRows queries one depot's
' stock, checks every row, lays the rows out as fixed-width records in one of two formats, and
' writes the result to a file, logging to an optional GridView as it goes. BuildAmountDescription
' combines discount inputs, plus a looked-up list price, according to FormLauncher.FirstRowIndex.
' ImportWithProgress computes net and gross cost for each temporary cost row and runs one script
' per row after the loop, stepping a progress bar.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class ExportHelper

#Region "Export Operations"

    ''' <summary>
    ''' When first is empty, it becomes LogFolderName twice joined by ";". second is defaulted only
    ''' inside that branch, so a non-empty first with an empty second leaves second empty. All three
    ''' strings are read through .Length, so none of them may be Nothing.
    ''' </summary>
    Public Shared Function BuildDelimitedText(value As String, first As String, second As String) As String
        If first.Length = 0 Then
            first = DataAccess.LogFolderName + ";" + DataAccess.LogFolderName
            If second.Length = 0 Then
                second = DataAccess.LogFolderName + ";" + DataAccess.LogFolderName
            End If
        End If

        ' An empty value drops the whole <ChChgs> block, leaving "<StChgs></StChgs>". The value
        ' "X" gives "<StChgs><ChChgs><ChCgV>X</ChCgV></ChChgs></StChgs>". This is the only builder
        ' that closes <StChgs>.
        Return "" +
               "" + AppHelper.FormatQuotedDate(first) + "" +
               "" + AppHelper.FormatQuotedDate(second) + "" +
               "<StChgs>" &
               IIf(value.Length = 0, String.Empty, "<ChChgs><ChCgV>" + value + "</ChCgV></ChChgs>") &
               "</StChgs>"
    End Function

    ''' <summary>
    ''' Uses the same defaulting and the same body as BuildDelimitedText, but leaves the
    ''' &lt;StChgs&gt; element open. No closing tag is added here.
    ''' </summary>
    Public Shared Function BuildTaggedText(value As String, first As String, second As String) As String
        If first.Length = 0 Then
            first = DataAccess.LogFolderName + ";" + DataAccess.LogFolderName
            If second.Length = 0 Then
                second = DataAccess.LogFolderName + ";" + DataAccess.LogFolderName
            End If
        End If

        Return "" +
               "" + AppHelper.FormatQuotedDate(first) + "" +
               "" + AppHelper.FormatQuotedDate(second) + "" +
               "<StChgs>" &
               IIf(value.Length = 0, String.Empty, "<ChChgs><ChCgV>" + value + "</ChCgV></ChChgs>")
    End Function

    ''' <summary>
    ''' Produces exactly the same string as BuildTaggedText for the same arguments: the same
    ''' defaults and an unclosed &lt;StChgs&gt;.
    ''' </summary>
    Public Shared Function BuildTaggedValue(value As String, first As String, second As String) As String

        If first.Length = 0 Then
            first = DataAccess.LogFolderName + ";" + DataAccess.LogFolderName
            If second.Length = 0 Then
                second = DataAccess.LogFolderName + ";" + DataAccess.LogFolderName
            End If
        End If

        Return "" +
               "" + AppHelper.FormatQuotedDate(first) + "" +
               "" + AppHelper.FormatQuotedDate(second) + "" +
               "<StChgs>" &
               IIf(value.Length = 0, String.Empty, "<ChChgs><ChCgV>" + value + "</ChCgV></ChChgs>")
    End Function


    ''' <summary>
    ''' Returns a fragment that starts by closing &lt;Qty&gt; and leaves &lt;OUM&gt; open. For unit
    ''' "KG" and suffix "A", the result is "&lt;/Qty&gt;", then the BuildQualifiedPath result, then
    ''' "&lt;OUM&gt;KG - A".
    ''' </summary>
    Public Shared Function BuildLabelLine(unit As String, suffix As String) As String
        Return "</Qty>" & DataAccess.BuildQualifiedPath("<Q>", "") & _
               "<OUM>" + unit + " - " + suffix
    End Function

    ''' <summary>
    ''' Returns True only after a non-empty output has been written to filePath. An empty table, a
    ''' formatType other than 1 or 2, or a failed row check all end in False. When the table is
    ''' Nothing and showMessages is False, control reaches the end of the function without a Return,
    ''' and VB returns the default False.
    ''' </summary>
    Public Shared Function ExportGridRows(formatType As Integer, filePath As String, depotId As Integer, showMessages As Boolean, logView As GridView) As Boolean
        Try
            Dim output$ = String.Empty
            ' Logs the start of the query when a log view is given. Each later message is logged
            ' the same way, so logView may be Nothing throughout.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow("Query....", logView, Nothing, String.Empty, True)
            Dim message$

            Dim labelRow As DataRow
            Dim scaleRow As DataRow


            Dim table As DataTable
            Dim sql$
            ' IsDirty selects the query shape. The second query aliases its columns to the names
            ' the format loops read (BARKOD, STOCK_CODE, WEBSITE_PRODUCT_NAME, PLACE). Both
            ' queries sort by barcode, so records come out in barcode order.
            If DataAccess.IsDirty Then
                sql = "" +
                      "SELECT " +
                      "       STK.STOCK_CODE, " +
                      "       STK.PRODUCT_CODE, " +
                      "       STK.STOCK_NAME, " +
                      "       BRCD.BARKOD, " +
                      "       SKO.WEBSITE_PRODUCT_NAME, " +
                      "       UPR.DOLAR " +
                      vbCrLf + " FROM STOK_DEPO AS DEPO " +
                      vbCrLf +
                      "       OUTER APPLY (SELECT TOP 1 * FROM  ANTMDB..STOK_KARTLARI AS XX WHERE XX.URUN_KARTI_ID = STK.URUN_KARTI_ID) AS SKO " +
                      vbCrLf + " " +
                      vbCrLf +
                      "       OUTER APPLY (SELECT TOP 1 * FROM  ANTMDB..First_Fiyat_Listesi(3)('001',NULL) AS FIYAT WHERE FIYAT.STOK_ID = DEPO.STOK_KARTI_ID) AS UPR " +
                      vbCrLf +
                      vbCrLf + " WHERE DEPO_ID = " & depotId & "  ORDER BY BARKOD"
            Else
                sql = "" +
                      "SELECT DEPO.BARCODE AS [BARKOD], STK.STOCK_CODE, STK.STOCK_NAME, DEPO.WEBSITEPRODUCT AS [WEBSITE_PRODUCT_NAME], DEPO.PLACE AS [PLACE], '' AS DOLAR FROM ANTDEPOPOOL AS DEPO " +
                      vbCrLf + " INNER JOIN ANTSTOKKARTI STK ON STK.PRODUCT_CODE = DEPO.STOCKCODE " +
                      vbCrLf + " WHERE DEPO.DEPOT_ID = " & depotId & "  ORDER BY BARKOD"
            End If
            ' A Nothing result means no data. An empty table is not Nothing, but it produces no
            ' output and so ends in False.
            table = DataAccess2.FillDataTable(sql, "Query...")

            ' The warning and the early Return happen only when showMessages is True. Otherwise
            ' nothing is logged, output stays empty, and the function still returns False.
            If table Is Nothing Then
                If showMessages = True Then
                    message = TranslationModule.Translate("No Data Received....")
                    If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(message, logView, Nothing, String.Empty, True)
                    If showMessages Then XtraMessageBox.Show(message, TranslationModule.Translate("Warning..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            ElseIf formatType = 1 Then
                ' The file is written only after the whole loop, so a check failure in any row
                ' aborts the entire export and writes nothing.
                For Each labelRow In table.Rows
                    ' The barcode must be exactly 7 characters. This guarantees that the
                    ' Substring(2, 5) below never throws.
                    If labelRow("BARKOD").ToString.Length <> 7 Then
                        message = String.Format(TranslationModule.Translate("[{0} Stock Code() - ({1} Invalid Barcode No...."), labelRow("STOCK_CODE"), labelRow("BARKOD"))
                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(message, logView, Nothing, String.Empty, True)
                        If showMessages Then XtraMessageBox.Show(message, TranslationModule.Translate("Warning..."), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                    ' Format 1 accepts a shelf code of up to 6 characters.
                    If labelRow("PLACE").ToString.Length > 6 Then
                        message = String.Format(TranslationModule.Translate(".....Code({0}) -Shelf Code({1}) - ....."), labelRow("STOCK_CODE"), labelRow("PLACE"))
                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(message, logView, Nothing, String.Empty, True)
                        If showMessages Then XtraMessageBox.Show(message, TranslationModule.Translate("Warning..."), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                    output += ""
                    ' Takes characters 3 to 7 of the barcode, so "1234567" becomes "34567".
                    output += labelRow("BARKOD").ToString.Substring(2, 5)

                    If labelRow("WEBSITE_PRODUCT_NAME").ToString.Length > 0 Then
                        ' PadRight never truncates, so a name longer than 40 characters widens
                        ' this record and shifts every later field. STOCK_CODE is used when the
                        ' website name is empty.
                        output += labelRow("WEBSITE_PRODUCT_NAME").ToString.PadRight(40, " "c)
                    Else
                        output += labelRow("STOCK_CODE").ToString.PadRight(40, " "c)
                    End If

                    ' Together with the next line, this adds 17 blank columns.
                    output += New String(" "c, 13)
                    output += New String(" "c, 4)

                    ' Quote characters are removed from the shelf code, which is then zero-padded
                    ' on the left to 5 characters, so "A12" becomes "00A12". A 6-character code
                    ' stays 6 characters wide.
                    output += StripSeparators(labelRow("PLACE").ToString).PadLeft(5, "0"c)
                    output += IIf(labelRow("SplitIndicator") = 1, "", "")
                    ' The full barcode and CRLF end the record. When every field fits, a format 1
                    ' record is 5+40+17+5+7 = 74 characters plus the line break.
                    output += labelRow("BARKOD") & vbCrLf 'PRODUCT BARCODE
                Next labelRow
            ElseIf formatType = 2 Then
                ' Format 2 applies the same barcode rule but allows a shelf code of up to 7
                ' characters.
                For Each scaleRow In table.Rows
                    If scaleRow("BARKOD").ToString.Length <> 7 Then
                        message = String.Format(TranslationModule.Translate("[{0} Stock Code() - ({1} Invalid Barcode No...."), scaleRow("STOCK_CODE"), scaleRow("BARKOD"))
                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(message, logView, Nothing, String.Empty, True)
                        If showMessages Then XtraMessageBox.Show(message, TranslationModule.Translate("Warning..."), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                    If scaleRow("PLACE").ToString.Length > 7 Then
                        message = String.Format(TranslationModule.Translate(".....Code({0}) -Shelf Code({1}) - ....."), scaleRow("STOCK_CODE"), scaleRow("PLACE"))
                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(message, logView, Nothing, String.Empty, True)
                        If showMessages Then XtraMessageBox.Show(message, TranslationModule.Translate("Warning..."), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If

                    output += ""
                    ' The barcode is left-padded with zeros to 13 characters, so "1234567" becomes
                    ' "0000001234567".
                    output += scaleRow("BARKOD").ToString.PadLeft(13, "0"c)
                    output += ""
                    output += New String(" "c, 4)
                    ' After 4 spaces, barcode characters 3 to 7 are repeated. Twelve spaces
                    ' follow.
                    output = output + "" + scaleRow("BARKOD").ToString.Substring(2, 5)
                    output += ""
                    output += New String(" "c, 12)
                    output += ""
                    output += ""

                    If scaleRow("WEBSITE_PRODUCT_NAME").ToString.Length > 0 Then
                        ' The name field is 48 wide and is followed by another 48 blank columns.
                        ' PadRight does not truncate longer names.
                        output += scaleRow("WEBSITE_PRODUCT_NAME").ToString.PadRight(48, " "c)
                    Else
                        output += scaleRow("STOCK_CODE").ToString.PadRight(48, " "c)
                    End If

                    output += New String(" "c, 48)
                    output += IIf(scaleRow("SplitIndicator") = 1, "", "")
                    ' The shelf code is zero-padded to 6 characters, so a 7-character code stays 7
                    ' wide. A fitting format 2 record is 13+4+5+12+48+48+6+6+3 = 145 characters
                    ' plus CRLF.
                    output += StripSeparators(scaleRow("PLACE").ToString).PadLeft(6, "0"c)
                    output += New String(" "c, 6)
                    output += New String(" "c, 3)
                    output += vbCrLf
                Next scaleRow
            End If

            ' An empty output skips the write, and control falls through to the default False
            ' return.
            If output.Length > 0 Then
                If AppHelper.IsFileAccessible(filePath) Then
                    Try
                        ' A failed delete is logged and shown as a 10-second alert, but the write
                        ' below is still attempted.
                        My.Computer.FileSystem.DeleteFile(filePath)
                    Catch
                        message = "Hata Oluştu." & TranslationModule.Translate("Dosya silinirken hata oluştu") & " - " & filePath
                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(message, logView, Nothing, String.Empty, True)
                        GridHelper.ShowTimedAlert("Hata Oluştu." & TranslationModule.Translate("Dosya silinirken hata oluştu") & " - " & filePath, 10000)
                    End Try
                End If
                ' The text is written with code page 1253.
                AppHelper.WriteBytesWithCodePage(filePath, output, 1253)
                message = String.Format(TranslationModule.Translate("Dosya Oluştu...."), filePath)
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(message, logView, Nothing, String.Empty, True)
                ' On success, the message is shown through ShowErrorAlert for 5000 ms, and only
                ' when showMessages is True.
                If showMessages Then GridHelper.ShowErrorAlert(message, 5000)
                Return True
            End If
        Catch ex As Exception
            ' Any exception in the query, the row loops or the write is logged and shown as a
            ' 10-second alert even when showMessages is False, and the function returns False.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow("HATA: " + ex.Message.ToString, logView, Nothing, String.Empty, True)

            GridHelper.ShowTimedAlert("HATA: " + ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Results go back through the ByRef total and description. FirstRowIndex 0 to 5 combines only
    ''' the discount inputs. 6 to 13 also include a list price looked up here. Any other value
    ''' leaves total at 0, which then clears the description.
    ''' </summary>
    Public Shared Sub BuildAmountDescription(discount1 As Decimal, campaignRate As Decimal, discount2 As Decimal, customerDiscount As Decimal, ByRef total As Decimal, ByRef description As String, dateFrom As Integer, dateTo As Integer, stockId As Integer, listCode As Integer)
        Try
            ' When CodeChars(1) is empty, this is the only path that returns a non-empty
            ' description together with a zero total.
            If CStr(FormLauncher.CodeChars(1)) = "" Then
                total = 0
                description = TranslationModule.Translate("PriceList Code Not Defined....")

                Return
            End If
            Dim listPrice As Decimal = 0
            Dim priceText$ = String.Empty

            ' Every later branch appends to description, so a non-zero result still begins with
            ' the translated "No Campaign" text.
            total = 0
            description = TranslationModule.Translate("No Campaign")
            ' Mode 13 is tested before the ">= 6" branch, so it alone reads ANTLISTEFIYAT by
            ' listCode and stockId. It divides the price by BIRIM, using 1 when BIRIM is null.
            ' priceText is set only when the price is positive.
            If FormLauncher.FirstRowIndex = 13 Then
                listPrice = DataAccess2.ExecuteScalarDecimal("SELECT TOP 1 " & DataAccess.BuildQualifiedPath("FIYAT", "") & "/ISNULL(BIRIM, 1) FROM ANTLISTEFIYAT AS LIST INNER JOIN ANTSTOKKARTI AS STK " & _
                                           "ON STK.PRODUCT_CODE = LIST.URUN_KODU WHERE LIST.LISTE_KODU = '" & listCode.ToString & "' AND STOK_ID = " & stockId.ToString & "")
                If listPrice > 0 Then
                    priceText = AppHelper.RoundDecimalToText(listPrice, 2) + "<Explain>" + TranslationModule.Translate("590001 - Purchase Price") + "</Explain>"

                End If
            ElseIf FormLauncher.FirstRowIndex >= 6 Then
                ' For modes 6 to 12, a price row matches when its start date is on or before
                ' dateTo and its end date is on or after dateFrom, which is the usual overlap test
                ' for a date range.
                listPrice = DataAccess2.ExecuteScalarDecimal("SELECT TOP 1 " & DataAccess.BuildQualifiedPath("FIYAT", "") & "/BR FROM OZELFIYAT WHERE BAS_TAR <= '" & dateTo.ToString & "' AND BIT_TAR >= '" & dateFrom.ToString & "")
                If listPrice > 0 Then
                    priceText = AppHelper.RoundDecimalToText(listPrice, 2) + "<Explain>" + TranslationModule.Translate("Specific Price Discount") + "</Explain>"
                End If
            End If


            ' Modes 0 to 5 ignore listPrice. Modes 7 to 12 repeat modes 0 to 5 with listPrice
            ' added to the total and priceText prefixed to each description part.
            If FormLauncher.FirstRowIndex = 0 Then
                ' Mode 0 example: customerDiscount 5 and campaignRate 3 give a total of 8.
                total = customerDiscount + campaignRate
                description += AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 1 Then
                total = discount2 + discount1 + customerDiscount + campaignRate
                description += AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>" + AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"

            ElseIf FormLauncher.FirstRowIndex = 2 Then
                ' Mode 2 takes one value from each pair. The first is customerDiscount unless it
                ' is 0, in which case discount2 is used. The second is campaignRate unless it is
                ' 0, in which case discount1 is used. For example, customerDiscount 0, discount2 4
                ' and campaignRate 2 give 6. The second part is prefixed with the literal "ELSE".
                If customerDiscount = 0 Then
                    total += discount2
                    description += AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>"
                Else
                    total += customerDiscount
                    description += AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>"
                End If
                If campaignRate = 0 Then
                    total += discount1
                    description += "ELSE" + AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>"
                Else
                    total += campaignRate
                    description += "ELSE" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
                End If
            ElseIf FormLauncher.FirstRowIndex = 3 Then
                ' Mode 3 reverses the priority of mode 2. discount2 wins over customerDiscount and
                ' discount1 wins over campaignRate. A zero discount2 falls back to
                ' customerDiscount.
                If discount2 = 0 Then
                    total += customerDiscount
                    description += AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>"
                Else
                    total += discount2
                    description += AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>"
                End If
                If discount1 = 0 Then
                    total += campaignRate
                    description += "ELSE" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
                Else
                    total += discount1
                    description += "ELSE" + AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>"
                End If
            ElseIf FormLauncher.FirstRowIndex = 4 Then
                total = discount1 + campaignRate
                description += AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 5 Then
                total = discount2 + customerDiscount
                description += AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>" + AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 6 Then 'price list price
                ' Mode 6 is the list price alone. Its label is a fixed English tag and is not
                ' passed through Translate.
                total = listPrice
                description += AppHelper.RoundDecimalToText(total, 2) + "<Explain>Price List Price</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 7 Then
                ' Mode 7 is mode 0 plus listPrice. With listPrice 100, customerDiscount 5 and
                ' campaignRate 3, the total is 108.
                total = listPrice + customerDiscount + campaignRate
                description += priceText + AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 8 Then
                total = listPrice + discount2 + discount1 + customerDiscount + campaignRate
                description += priceText + AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>" + AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 9 Then
                ' Mode 9 is mode 2 on top of listPrice. priceText is inserted before both parts,
                ' so it appears twice in the description.
                total = listPrice
                If customerDiscount = 0 Then
                    total += discount2
                    description += priceText + AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>"
                Else
                    total += customerDiscount
                    description += priceText + AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>"
                End If
                If campaignRate = 0 Then
                    total += discount1
                    description += "ELSE" + priceText + AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>"
                Else
                    total += campaignRate
                    description += "ELSE" + priceText + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
                End If
            ElseIf FormLauncher.FirstRowIndex = 10 Then
                ' Mode 10 is mode 3 on top of listPrice, again with priceText before each part.
                total = listPrice
                If discount2 = 0 Then
                    total += customerDiscount
                    description += priceText & AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>"
                Else
                    total += discount2
                    description += priceText & AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>"
                End If

                If discount1 = 0 Then
                    total += campaignRate
                    description += "ELSE" + priceText + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
                Else
                    total += discount1
                    description += "ELSE" + priceText + AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>"
                End If
            ElseIf FormLauncher.FirstRowIndex = 11 Then
                ' Mode 11 is mode 4 plus listPrice.
                total = listPrice + discount1 + campaignRate
                description += priceText + AppHelper.RoundDecimalToText(discount1, 2) + "<Explain>" + TranslationModule.Translate("Discount 1") + "</Explain>" + AppHelper.RoundDecimalToText(campaignRate, 2) + "<Explain>" + TranslationModule.Translate("Campaign Course") + "</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 12 Then
                ' Mode 12 is mode 5 plus listPrice.
                total = listPrice + discount2 + customerDiscount
                description += priceText + AppHelper.RoundDecimalToText(discount2, 2) + "<Explain>" + TranslationModule.Translate("Discount 2") + "</Explain>" + AppHelper.RoundDecimalToText(customerDiscount, 2) + "<Explain>" + TranslationModule.Translate("Customer Discount 1") + "</Explain>"
            ElseIf FormLauncher.FirstRowIndex = 13 Then
                ' Mode 13 uses the ANTLISTEFIYAT price alone. priceText stays empty when that
                ' price was not positive.
                total = listPrice
                description += priceText
            End If
            ' A zero total clears the description, including the leading "No Campaign" text.
            ' Negative totals keep theirs.
            If total = 0 Then

                description = String.Empty
            End If
        Catch
            ' Any exception, including a failed scalar query, resets both outputs to zero and
            ' empty.
            total = 0
            description = String.Empty
        End Try
    End Sub

    ''' <summary>
    ''' Removes straight double quotes and the literal sequence in the second Replace from the text.
    ''' Any exception produces an empty string.
    ''' </summary>
    Private Shared Function StripSeparators(value As String) As String
        Dim result$
        Try
            result = value.Replace("""", String.Empty).Replace("â€œ", String.Empty).ToString
        Catch
            result = ""
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Temporary cost rows are read and keyed by PRODUCT_CODE. A cost is chosen for each row, net
    ''' and gross amounts are computed, and one script string is collected per row. All the scripts
    ''' are handed over in a single call after the loop, so nothing runs if the loop throws.
    ''' </summary>
    Public Shared Sub ImportWithProgress(useCostList As Boolean, fallbackToBase As Boolean, flag As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl)
        Try
            Dim row As DataRow
            Dim cost As Decimal
            Dim stockTable As DataTable
            Dim costTable As DataTable
            stockTable = New DataTable
            costTable = New DataTable
            'querying stocks

            Dim sql As String = "" +
                                "" +
                                "SELECT " +
                                vbCrLf +
                                "       TMP.PRODUCT_CODE, " +
                                "       TMP.STOK_ADI, " +
                                "       TMP.NETFIYAT, " +
                                "       TMP.DOLAR, " +
                                "       TMP.KDV, " +
                                "       TMP.TOTAL " +
                                vbCrLf +
                                "FROM ANTTEMPMALIYET AS TMP "
            ' The temporary cost rows are the driving set, and each one yields exactly one script.
            stockTable = DataAccess2.FillDataTable(sql, "UPDATED PRICES ARE BEING RETRIVED FROM THE DATABASE.....")
            ' Setting the primary key throws if PRODUCT_CODE has duplicate values, and that
            ' exception lands in the outer Catch.
            stockTable.PrimaryKey = New DataColumn() {stockTable.Columns("PRODUCT_CODE")}

            'querying cost lists
            If useCostList = True Then
                Try
                    sql = "" +
                          "SELECT " +
                          vbCrLf +
                          "       UPR.MALIYET_FIYATI, " +
                          "       UPR.STOK_KARTI_ID, " +
                          "       UPR.MALIYET_FIYATI2, " +
                          "       UPR.MALIYET_FIYATI3, " +
                          "       UPR.MALIYET_FIYATI4 " +
                          vbCrLf +
                          "FROM ANTMALIYETLISTESI AS UPR"
                    ' If the cost list query fails, a message box is shown and the method returns
                    ' before any script is built.
                    costTable = DataAccess2.FillDataTable(sql, "UPDATED PRICES ARE BEING RETRIVED FROM THE DATABASE.....")
                    ' The key lets Rows.Find look up a cost row by product code inside the loop.
                    costTable.PrimaryKey = New DataColumn() {costTable.Columns("PRODUCT_CODE")}
                Catch ex As Exception
                    XtraMessageBox.Show(TranslationModule.Translate("Query Error. ERROR: ") + vbCrLf + ex.Message.ToString, TranslationModule.Translate("Warning..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End Try
            End If


            'progress bar
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = False
            ' Maximum equals the row count and each row calls PerformStep once with Step 1, so the
            ' bar reaches Maximum on the last row.
            progressBar.Properties.Maximum = stockTable.Rows.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            'query 1 stocks
            Dim amount As Decimal
            Dim costRow As DataRow
            Dim scripts As New List(Of String)
            Dim grossAmount As Decimal

            For Each row In (stockTable.Rows)
                progressBar.PerformStep()
                ' DoEvents repaints the form on every row. It also lets other UI events run in the
                ' middle of the loop.
                Application.DoEvents()

                ' Cost precedence: without the cost list, BASEPRI is used. With it, a missing row
                ' means BASEPRI. A matching row means MALIYET_FIYATI4 rounded to 8 places, which
                ' falls back to BASEPRI only when it is 0 and fallbackToBase is True.
                If useCostList = True Then
                    costRow = costTable.Rows.Find(row("PRODUCT_CODE").ToString)
                    If (costRow Is Nothing) Then
                        cost = CDec(row("BASEPRI"))
                    Else
                        cost = AppHelper.ParseRoundedDecimal(costRow("MALIYET_FIYATI4"), 8)
                        If cost = 0 And fallbackToBase = True Then
                            cost = CDec(row("BASEPRI"))
                        End If
                    End If
                Else
                    cost = CDec(row("BASEPRI"))
                End If

                ' Math.Round without a mode rounds midpoints to even. Example: cost 12.5 and TOTAL
                ' 4 give 50.00, and KDV 18 then gives 50 + 9 = 59.00 gross.
                amount = Math.Round((cost * row("TOTAL")), 2)
                grossAmount = Math.Round(amount + (amount * row("KDV")) / 100, 2)
                ' The script holds today's date, the cost rounded to 4 places, KDV, the amount,
                ' the gross amount and the product code. The amount already has 2 places, so
                ' rounding it to 4 places away from zero leaves it unchanged.
                scripts.Add("" +
                          AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) + "" +
                          AppHelper.NormalizeDecimalPoint(Math.Round(cost, 4, MidpointRounding.AwayFromZero)) + "" +
                          AppHelper.NormalizeDecimalPoint(row("KDV")) + "" +
                          AppHelper.NormalizeDecimalPoint(Math.Round(amount, 4, MidpointRounding.AwayFromZero)) + "" +
                          AppHelper.NormalizeDecimalPoint(grossAmount) + "" & row("PRODUCT_CODE"))
            Next row

            ' The scripts are executed together after the loop. A True result shows nothing, and
            ' any other result shows a warning box.
            If DataAccess2.RunScriptsWithProgressAndSql(My.Forms.AppHost, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then
            Else
                XtraMessageBox.Show(TranslationModule.Translate("UPDATES CANNOT BE TRANSFERED TO ANT...."), "MALIYET BILGILERI HATALI...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            ' Any other exception, such as a missing column or a failed cast, is shown as a
            ' 10-second alert. When it happens before the script call, no script runs.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

End Class
