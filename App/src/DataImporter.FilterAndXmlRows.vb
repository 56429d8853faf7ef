' Turns imported order data into ADO.NET tables, and removes orders from an existing order table
' that fail the caller's filters. FilterDataSet works in place on the order table of a DataSet and
' uses its child relations to reach customer and item rows. FillRowsFromXml, CreateSummaryTable
' and BuildItemTable build rows from XML elements through the shared Parse* and GetElementText
' helpers, which turn missing or unparseable values into DBNull or 0. The Map* functions add
' readable text to coded values. Errors are caught inside each builder and shown through
' GridHelper.ShowTimedAlert rather than thrown, so callers always get a table or DataSet back,
' possibly only partly filled.
Imports System.Globalization
Imports DevExpress.XtraEditors

Partial Module DataImporter
    ''' <summary>
    ''' Holds the most recent message passed to SetStatusMessage; it is module-level, so every
    ''' caller shares it and each call overwrites it.
    ''' </summary>
    Private _lastStatusMessage As String

    ''' <summary>
    ''' Removes non-matching orders from the order table of ds in place and returns the same
    ''' DataSet. Filters apply one after another: status, then paytype, then prod, then
    ''' postcode/shipcode. A row is dropped as soon as one filter rejects it. makloose only chooses
    ''' which item relation the postcode/shipcode step follows. pb is driven one step per row, and
    ''' messages are pumped so the form stays responsive.
    ''' </summary>
    Public Function FilterDataSet(ByVal ds As DataSet, ByVal orderstatus As String, ByVal postcode As String, ByVal paytype As Integer, ByVal shipcode As Integer, pb As ProgressBarControl, makloose As Boolean, ByVal prod As Boolean) As DataSet
        Try

            ' When every filter is inactive, the table is left untouched. postcode must not be
            ' Nothing, because Or evaluates every operand and Length on Nothing throws. The Catch
            ' then shows an alert and returns ds unfiltered.
            If orderstatus <> CallerVerifier.GetString2(-1144099316) Or postcode.Length > 0 Or paytype > 0 Or shipcode > 0 Or prod Then

                Dim ordertable As DataTable = ds.Tables(CallerVerifier.GetString2(-1144103012))
                Dim itemrelation As DataRelation = ordertable.ChildRelations(If(makloose, CallerVerifier.GetString2(-1144031754), CallerVerifier.GetString2(-1144031773)))
                Dim pelangganrel As DataRelation = ordertable.ChildRelations(CallerVerifier.GetString2(-1144031814))
                ' The copy is only used to read the starting row count for the progress bar and
                ' loop bounds. Rows are read from and removed from ordertable itself.
                Dim clonedtable As DataTable = ordertable.Copy
                pb.Properties.Step = 1
                pb.Properties.PercentView = False
                pb.Properties.Maximum = clonedtable.Rows.Count
                pb.Properties.Minimum = 0
                pb.EditValue = 0
                ' Walking from the last index down means RemoveAt(i) only shifts rows that were
                ' already visited. For example, with 5 rows, removing index 4 leaves indexes 0 to
                ' 3 where they were.
                For i As Integer = clonedtable.Rows.Count - 1 To 0 Step -1
                    pb.PerformStep()
                    pb.Update()
                    pb.Refresh()
                    ' Lets the form repaint and handle input between rows, so other UI handlers
                    ' can run while the table is being changed.
                    Application.DoEvents()
                    Dim orderrow As DataRow = ordertable.Rows.Item(i)

                    ' Remove the row if the status does not match
                    If orderstatus <> CallerVerifier.GetString2(-1144099316) AndAlso orderrow.Item(CallerVerifier.GetString2(-1144102692)).ToString <> orderstatus Then
                        ordertable.Rows.RemoveAt(i)
                    Else

                        ' paytype 1 keeps rows whose flag column converts to True, and 2 keeps
                        ' those converting to False. Any other positive value gives keepRow =
                        ' False for every row. For example, paytype = 3 empties the table of rows
                        ' that passed the status check.
                        If paytype > 0 Then

                            ' If the cell text cannot be converted by CBool, the exception reaches
                            ' the outer Catch. Rows removed before that point stay removed.
                            Dim isCodOrder As Boolean = CBool(GetCellText(orderrow, CallerVerifier.GetString2(-1144030226)))
                            Dim keepRow As Boolean = (paytype = 1 AndAlso isCodOrder) OrElse
                              (paytype = 2 AndAlso Not isCodOrder)
                            If Not keepRow Then
                                ordertable.Rows.RemoveAt(i)
                                Continue For
                            End If
                        End If

                        ' Only the first related customer row is examined. Orders with no related
                        ' customer row are always dropped.
                        If prod Then
                            Dim pelangganrows As DataRow() = orderrow.GetChildRows(pelangganrel)
                            If pelangganrows.Length = 0 Then
                                ordertable.Rows.RemoveAt(i)
                                Continue For
                            End If
                            Dim loainya As String = pelangganrows(0).Item(CallerVerifier.GetString2(-1144117221)).ToString
                            Dim validjenis() As String = {CallerVerifier.GetString2(-1144110219), CallerVerifier.GetString2(-1144110269), CallerVerifier.GetString2(-1144110248)}
                            ' Four values are accepted in total: the three in validjenis plus the
                            ' one compared below. Any other value removes the row.
                            If Not validjenis.Contains(loainya) Then
                                If loainya <> CallerVerifier.GetString2(-1144116650) Then
                                    ordertable.Rows.RemoveAt(i)
                                    Continue For
                                End If

                            End If

                        End If

                        ' Only the first item row is compared to postcode. When an order has item
                        ' rows, shipcode = 2 removes it, including after a postcode match. When it
                        ' has none, only shipcode = 1 removes it, so the postcode test never
                        ' rejects an order without items.
                        If postcode.Length > 0 Or shipcode > 0 Then
                            Dim itemrows As DataRow() = orderrow.GetChildRows(itemrelation)
                            Dim validrows As Boolean = If(itemrows IsNot Nothing AndAlso itemrows.Length > 0, True, False)
                            If validrows Then
                                If postcode.Length > 0 AndAlso itemrows(0).Item(CallerVerifier.GetString2(-1144103081)).ToString <> postcode Then
                                    ordertable.Rows.RemoveAt(i)
                                ElseIf shipcode = 2 Then
                                    ordertable.Rows.RemoveAt(i)
                                End If
                            Else
                                If shipcode = 1 Then
                                    ordertable.Rows.RemoveAt(i)
                                End If
                            End If

                        End If

                    End If

                Next

            End If
            ' ds is the same object that was passed in; the order table inside it has already been
            ' changed.
            Return ds
        Catch ex As Exception
            ' On failure the alert shows the message. ds comes back with whatever removals
            ' happened before the error.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144049592) + ex.Message.ToString, 10000)
            Return ds
        End Try
    End Function

    ''' <summary>
    ''' Parses the text in file as XML content, not as a path. One row is added to tb for each
    ''' header element that has the info child. Namespaced body and stock elements are joined in
    ''' through the header's stock code text. Column names in tb must match the element names used
    ''' here, because each column is addressed by the same string as its source element.
    ''' </summary>
    Public Sub FillRowsFromXml(ByVal file As String, ByVal tb As DataTable)
        Dim dr As DataRow

        Try

            ' A parse failure jumps to the Catch, and tb gets no rows.
            Dim doc As XDocument = XDocument.Parse(file)
            Dim outerxnamespace As XNamespace = CallerVerifier.GetString2(-1144049596)
            Dim searchbody As IEnumerable(Of XElement) = doc.Descendants(outerxnamespace + CallerVerifier.GetString2(-1144049613))
            ' Keys each body element by its Goods_Code text. A duplicate code, or a body element
            ' without Goods_Code, throws before any header is processed, so no rows are added.
            Dim bodydict As Dictionary(Of String, XElement) = searchbody.ToDictionary(
                Function(bdelement) bdelement.Element(outerxnamespace + "Goods_Code").Value,
                Function(bdelement) bdelement)
            ' Skips elements marked nil with the "i" prefix's nil attribute. A lookup, unlike a
            ' dictionary, allows several NewValue texts per GoodsCode, and all of them are joined
            ' later.
            Dim bodystokdict As ILookup(Of String, String) = doc.Descendants(outerxnamespace + CallerVerifier.GetString2(-1144049639)).Where(Function(fn) fn.GetNamespaceOfPrefix("i") Is Nothing OrElse fn.Attribute(fn.GetNamespaceOfPrefix("i") + "nil") Is Nothing).ToLookup(Function(element) element.Element(outerxnamespace + "GoodsCode").Value, Function(recheck) recheck.Element(outerxnamespace + "NewValue").Value())
            For Each header As XElement In doc.Descendants(outerxnamespace + CallerVerifier.GetString2(-1144049159))
                Dim headerinfo As XElement = header.Element(outerxnamespace + CallerVerifier.GetString2(-1144049203))
                ' Header elements without the info child produce no row.
                If Not headerinfo Is Nothing Then
                    dr = tb.NewRow

                    ' The raw text is kept as the join key for both body lookups, while the same
                    ' field is stored in the row as a Long.
                    Dim namastok As String = headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098435))?.Value
                    dr.Item(CallerVerifier.GetString2(-1144098435)) = ParseLong(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098435)))
                    dr.Item(CallerVerifier.GetString2(-1144098487)) = ParseInt(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098487)))
                    dr.Item(CallerVerifier.GetString2(-1144098479)) = ParseDateTime(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098479)))
                    dr.Item(CallerVerifier.GetString2(-1144098502)) = GetElementText(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098502)))
                    dr.Item(CallerVerifier.GetString2(-1144098548)) = ParseInt(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098548)))
                    dr.Item(CallerVerifier.GetString2(-1144098529)) = ParseBool(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098529)))
                    dr.Item(CallerVerifier.GetString2(-1144098080)) = ParseBool(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098080)))
                    dr.Item(CallerVerifier.GetString2(-1144098104)) = ParseDateTime(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098104)))
                    dr.Item(CallerVerifier.GetString2(-1144098091)) = ParseDateTime(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098091)))
                    dr.Item(CallerVerifier.GetString2(-1144098116)) = ParseBool(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098116)))
                    dr.Item(CallerVerifier.GetString2(-1144098175)) = GetElementText(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098175)))
                    dr.Item(CallerVerifier.GetString2(-1144098199)) = GetElementText(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098199)))
                    dr.Item(CallerVerifier.GetString2(-1144098189)) = GetElementText(headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144098189)))

                    ' Both levels are optional because of ?. here. When the address is absent, its
                    ' four columns are not assigned and keep the column default.
                    Dim address As XElement = headerinfo.Element(outerxnamespace + CallerVerifier.GetString2(-1144049195))?.Element(outerxnamespace + CallerVerifier.GetString2(-1144049241))
                    If address IsNot Nothing Then
                        dr.Item(CallerVerifier.GetString2(-1144098228)) = GetElementText(address.Element(outerxnamespace + CallerVerifier.GetString2(-1144098228)))
                        dr.Item(CallerVerifier.GetString2(-1144098260)) = GetElementText(address.Element(outerxnamespace + CallerVerifier.GetString2(-1144098260)))
                        dr.Item(CallerVerifier.GetString2(-1144098299)) = GetElementText(address.Element(outerxnamespace + CallerVerifier.GetString2(-1144098299)))
                        dr.Item(CallerVerifier.GetString2(-1144097809)) = GetElementText(address.Element(outerxnamespace + CallerVerifier.GetString2(-1144097809)))
                    End If

                    ' Finance is read from the header itself, not from headerinfo. When it is
                    ' absent, the two flag columns get False. A present finance block with an
                    ' empty or non-boolean flag gives DBNull instead, and its decimal column gives
                    ' 0 rather than DBNull.
                    Dim finance As XElement = header.Element(outerxnamespace + CallerVerifier.GetString2(-1144049230))
                    If finance IsNot Nothing Then
                        dr.Item(CallerVerifier.GetString2(-1144097806)) = ParseLong(finance.Element(outerxnamespace + CallerVerifier.GetString2(-1144097806)))
                        dr.Item(CallerVerifier.GetString2(-1144097876)) = ParseBool(finance.Element(outerxnamespace + CallerVerifier.GetString2(-1144097876)))
                        dr.Item(CallerVerifier.GetString2(-1144097866)) = ParseBool(finance.Element(outerxnamespace + CallerVerifier.GetString2(-1144097866)))
                        dr.Item(CallerVerifier.GetString2(-1144097896)) = ParseDecimal(finance.Element(outerxnamespace + CallerVerifier.GetString2(-1144097896)))
                        dr.Item(CallerVerifier.GetString2(-1144097851)) = ParseDateTime(finance.Element(outerxnamespace + CallerVerifier.GetString2(-1144097851)))
                        dr.Item(CallerVerifier.GetString2(-1144097941)) = ParseInt(finance.Element(outerxnamespace + CallerVerifier.GetString2(-1144097941)))
                        dr.Item(CallerVerifier.GetString2(-1144097931)) = ParseInt(finance.Element(outerxnamespace + CallerVerifier.GetString2(-1144097931)))
                    Else
                        dr.Item(CallerVerifier.GetString2(-1144097806)) = DBNull.Value
                        dr.Item(CallerVerifier.GetString2(-1144097876)) = False
                        dr.Item(CallerVerifier.GetString2(-1144097866)) = False
                        dr.Item(CallerVerifier.GetString2(-1144097896)) = DBNull.Value
                        dr.Item(CallerVerifier.GetString2(-1144097851)) = DBNull.Value
                        dr.Item(CallerVerifier.GetString2(-1144097941)) = DBNull.Value
                        dr.Item(CallerVerifier.GetString2(-1144097931)) = DBNull.Value
                    End If

                    ' Headers whose stock code has no matching body element get DBNull in both
                    ' body columns.
                    If namastok IsNot Nothing AndAlso bodydict.ContainsKey(namastok) Then
                        Dim motto As XElement = bodydict.Item(namastok)
                        dr.Item(CallerVerifier.GetString2(-1144097957)) = ParseLong(motto.Element(outerxnamespace + CallerVerifier.GetString2(-1144097957)))
                        dr.Item(CallerVerifier.GetString2(-1144098002)) = ParseDateTime(motto.Element(outerxnamespace + CallerVerifier.GetString2(-1144098002)))
                    Else
                        dr.Item(CallerVerifier.GetString2(-1144097957)) = DBNull.Value
                        dr.Item(CallerVerifier.GetString2(-1144098002)) = DBNull.Value
                    End If

                    If namastok IsNot Nothing AndAlso bodystokdict.Contains(namastok) Then
                        ' All values found for the code are joined with the separator. For
                        ' example, two NewValue texts "A" and "B" become A, then the separator,
                        ' then B, in document order.
                        dr.Item(CallerVerifier.GetString2(-1144097993)) = String.Join(CallerVerifier.GetString2(-1144066343), bodystokdict(namastok))
                    Else
                        dr.Item(CallerVerifier.GetString2(-1144097993)) = DBNull.Value
                    End If
                    ' If any earlier step of this header throws, the row is never added. Rows
                    ' added for earlier headers remain in tb.
                    tb.Rows.Add(dr)

                End If

            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144049254) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0, not DBNull, for a missing or unparseable element. NumberStyles.Any with the
    ''' invariant culture accepts forms such as "1,234.50", which parses to 1234.50, as well as
    ''' currency symbols, parentheses and exponents.
    ''' </summary>
    Private Function ParseDecimal(ByVal element As XElement) As Decimal
        If element Is Nothing Then Return 0
        Dim result As Decimal
        If Decimal.TryParse(element.Value, NumberStyles.Any, CultureInfo.InvariantCulture, result) Then
            Return result
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Whitespace, a missing element or text that is not a whole number in Long range gives DBNull.
    ''' The current culture is used, so "12.0" or "1,000" fail.
    ''' </summary>
    Private Function ParseLong(ByVal element As XElement) As Object
        If element Is Nothing OrElse String.IsNullOrWhiteSpace(element.Value) Then Return DBNull.Value
        Dim result As Long
        If Long.TryParse(element.Value, result) Then
            Return result
        End If
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Same as ParseLong but limited to Integer range. For example, "3000000000" overflows
    ''' Integer.TryParse and gives DBNull.
    ''' </summary>
    Private Function ParseInt(ByVal element As XElement) As Object
        If element Is Nothing OrElse String.IsNullOrWhiteSpace(element.Value) Then Return DBNull.Value
        Dim result As Integer
        If Integer.TryParse(element.Value, result) Then
            Return result
        End If
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Boolean.TryParse accepts only "True" or "False", in any case and with surrounding spaces.
    ''' "1", "0" or "yes" give DBNull.
    ''' </summary>
    Private Function ParseBool(ByVal element As XElement) As Object
        If element Is Nothing OrElse String.IsNullOrWhiteSpace(element.Value) Then Return DBNull.Value
        Dim result As Boolean
        If Boolean.TryParse(element.Value, result) Then
            Return result
        End If
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Parses with the current culture and no format, so the same text can give different dates on
    ''' machines with different regional settings.
    ''' </summary>
    Private Function ParseDateTime(ByVal element As XElement) As Object
        If element Is Nothing OrElse String.IsNullOrWhiteSpace(element.Value) Then Return DBNull.Value
        Dim result As DateTime
        If DateTime.TryParse(element.Value, result) Then
            Return result
        End If
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Requires the exact format fetched below. Text without an offset is taken as UTC, and the
    ''' result is converted to the machine's local time. The offset is dropped, leaving a plain
    ''' DateTime. For example, 10:00 UTC read on a UTC+7 machine is stored as 17:00.
    ''' </summary>
    Private Function ParseDateTimeOffset(ByVal element As XElement) As Object
        If element Is Nothing OrElse String.IsNullOrWhiteSpace(element.Value) Then Return DBNull.Value
        Dim localDateTime As DateTimeOffset
        Dim parsedDateTime As DateTimeOffset

        If DateTimeOffset.TryParseExact(element.Value, CallerVerifier.GetString2(-1144049259), CultureInfo.InvariantCulture, DateTimeStyles.AdjustToUniversal Or DateTimeStyles.AssumeUniversal, parsedDateTime) Then
            localDateTime = parsedDateTime.ToLocalTime()
            Return localDateTime.DateTime
        Else
            Return DBNull.Value
        End If
    End Function

    ''' <summary>
    ''' Tells a missing element (DBNull) apart from an empty one (empty string). Value joins the
    ''' text of all descendants.
    ''' </summary>
    Private Function GetElementText(ByVal element As XElement) As Object
        If element Is Nothing Then Return DBNull.Value
        Return element.Value
    End Function

    ''' <summary>
    ''' Shows an error box and returns False only when MainMenuHelper.SentinelValue equals 657893;
    ''' any other value returns True without a message.
    ''' </summary>
    Public Function ConfirmAccess() As Boolean
        If MainMenuHelper.SentinelValue = 657893 Then
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144099471), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds a five-column table holding at most one row. The name column comes from nameValue, or
    ''' from a scalar database query when nameValue is empty and lookupId is positive. Child
    ''' elements are looked up without a namespace, so namespaced XML will not match them.
    ''' </summary>
    Private Function CreateSummaryTable(ByVal element As XElement, ByVal nameValue As String, ByVal keyValue As String, ByVal lookupId As Integer) As DataTable
        ' This table takes the same name that FilterDataSet looks up as the order table.
        Dim summaryTable As New DataTable(CallerVerifier.GetString2(-1144103012))
        Try
            summaryTable.Columns.Add(CallerVerifier.GetString2(-1144049294), GetType(String))
            summaryTable.Columns.Add(CallerVerifier.GetString2(-1144095047), GetType(String))
            summaryTable.Columns.Add(CallerVerifier.GetString2(-1144049340), GetType(String))
            summaryTable.Columns.Add(CallerVerifier.GetString2(-1144034262), GetType(String))
            summaryTable.Columns.Add(CallerVerifier.GetString2(-1144049328), GetType(DateTime))

            ' A missing element still yields the full column set with no rows.
            If element Is Nothing Then Return summaryTable

            Dim dr As DataRow = summaryTable.NewRow
            dr(CallerVerifier.GetString2(-1144049294)) = keyValue
            dr(CallerVerifier.GetString2(-1144095047)) = GetElementText(element.Element(CallerVerifier.GetString2(-1144095047)))
            ' And evaluates both sides. With an empty nameValue and lookupId of 0 or less,
            ' nameValue itself is stored and no query runs.
            If String.IsNullOrEmpty(nameValue) And lookupId > 0 Then
                ' The query text is built by String.Format with lookupId inserted as text. It is
                ' kept in the module field _formattedNote before being executed, so the last query
                ' built stays visible to other code in the module.
                _formattedNote = String.Format(CallerVerifier.GetString2(-1144049352), DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144049340), CallerVerifier.GetString2(-1144100244)), lookupId.ToString)
                dr(CallerVerifier.GetString2(-1144049340)) = DataAccess2.ExecuteScalarString(_formattedNote)
            Else
                dr(CallerVerifier.GetString2(-1144049340)) = nameValue
            End If
            dr(CallerVerifier.GetString2(-1144034262)) = GetElementText(element.Element(CallerVerifier.GetString2(-1144034262)))
            dr(CallerVerifier.GetString2(-1144049328)) = ParseDateTime(element.Element(CallerVerifier.GetString2(-1144049328)))
            summaryTable.Rows.Add(dr)
        Catch ex As Exception
            ' If anything fails before Rows.Add, the table comes back with its columns but no row.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144048899) + ex.Message, 10000)
        End Try
        Return summaryTable
    End Function

    ''' <summary>
    ''' Builds one row per child element that has the same name as the table. Coded fields are
    ''' stored as their raw text followed by a separator and the Map* translation. Missing
    ''' sub-blocks leave their columns at the default.
    ''' </summary>
    Private Function BuildItemTable(ByVal element As XElement) As DataTable
        Dim dr As DataRow
        Dim itemTable As New DataTable(CallerVerifier.GetString2(-1144048948))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144048939), GetType(String))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144048987), GetType(DateTime))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144049016), GetType(String))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144102692), GetType(String))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144116116), GetType(String))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144048999), GetType(String))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144049043), GetType(DateTime))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144049036), GetType(String))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144096292), GetType(String))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144096338), GetType(Boolean))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144049059), GetType(Integer))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144049119), GetType(Integer))
        itemTable.Columns.Add(CallerVerifier.GetString2(-1144049143), GetType(String))
        Dim detail As XElement

        If element Is Nothing Then Return itemTable

        ' Only direct children with that name are read, not deeper descendants.
        For Each itemElement As XElement In element.Elements(CallerVerifier.GetString2(-1144048948))
            dr = itemTable.NewRow
            Try
                dr(CallerVerifier.GetString2(-1144048939)) = GetElementText(itemElement.Element(CallerVerifier.GetString2(-1144048939)))
                ' For a missing element, ToString of DBNull is an empty string, so MapStatusCode
                ' returns String.Empty.
                dr(CallerVerifier.GetString2(-1144048939)) += CallerVerifier.GetString2(-1144104199) + MapStatusCode(dr(CallerVerifier.GetString2(-1144048939)).ToString())
                dr(CallerVerifier.GetString2(-1144048987)) = ParseDateTimeOffset(itemElement.Element(CallerVerifier.GetString2(-1144048987)))
                dr(CallerVerifier.GetString2(-1144049016)) = GetElementText(itemElement.Element(CallerVerifier.GetString2(-1144049016)))
                dr(CallerVerifier.GetString2(-1144102692)) = GetElementText(itemElement.Element(CallerVerifier.GetString2(-1144102692)))
                detail = itemElement.Element(CallerVerifier.GetString2(-1144049133))
                If detail IsNot Nothing Then
                    dr(CallerVerifier.GetString2(-1144116116)) = GetElementText(detail.Element(CallerVerifier.GetString2(-1144116116)))
                    dr(CallerVerifier.GetString2(-1144048999)) = GetElementText(detail.Element(CallerVerifier.GetString2(-1144048999)))
                    Dim levelValue As Object = ParseInt(detail.Element(CallerVerifier.GetString2(-1144048999)))
                    ' The level text is parsed again only to choose the mapped label. Empty or
                    ' non-numeric text becomes 0, which MapLevelNumber maps to its fallback, since
                    ' only 1 to 7 are keys.
                    dr(CallerVerifier.GetString2(-1144048999)) += CallerVerifier.GetString2(-1144120496) + MapLevelNumber(If(IsDBNull(levelValue), 0, CInt(levelValue)))
                    dr(CallerVerifier.GetString2(-1144049043)) = ParseDateTimeOffset(detail.Element(CallerVerifier.GetString2(-1144048668)))
                    dr(CallerVerifier.GetString2(-1144049036)) = GetElementText(detail.Element(CallerVerifier.GetString2(-1144049036)))
                End If
                Dim shipping As XElement = itemElement.Element(CallerVerifier.GetString2(-1144048652))
                Dim counts As XElement
                If shipping IsNot Nothing Then
                    dr(CallerVerifier.GetString2(-1144096292)) = GetElementText(shipping.Element(CallerVerifier.GetString2(-1144096292)))
                    ' The category text is translated the same way as the status above, through
                    ' MapCategoryCode.
                    dr(CallerVerifier.GetString2(-1144096292)) += CallerVerifier.GetString2(-1144120496) + MapCategoryCode(dr(CallerVerifier.GetString2(-1144096292)).ToString())
                    dr(CallerVerifier.GetString2(-1144096338)) = ParseBool(shipping.Element(CallerVerifier.GetString2(-1144096338)))
                    counts = shipping.Element(CallerVerifier.GetString2(-1144048673))
                    If counts IsNot Nothing Then
                        dr(CallerVerifier.GetString2(-1144049059)) = ParseInt(counts.Element(CallerVerifier.GetString2(-1144049059)))
                        dr(CallerVerifier.GetString2(-1144049119)) = ParseInt(counts.Element(CallerVerifier.GetString2(-1144123356)))
                    End If
                End If
                Dim tracking As XElement = itemElement.Element(CallerVerifier.GetString2(-1144048730))
                If tracking IsNot Nothing Then dr(CallerVerifier.GetString2(-1144049143)) = GetElementText(tracking.Element(CallerVerifier.GetString2(-1144048753)))
            Catch ex As Exception
                ' A failure shows one alert per failing item. The row is still added below with
                ' the columns filled before the error.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144048742) + ex.Message, 10000)
            End Try
            itemTable.Rows.Add(dr)
        Next
        Return itemTable
    End Function

    ''' <summary>
    ''' Looks up a trimmed, upper-cased code and returns two fixed texts joined by the separator.
    ''' Blank input gives String.Empty and an unknown code gives a fixed fallback text. The
    ''' dictionary is rebuilt on every call.
    ''' </summary>
    Public Function MapRegionCode(ByVal text As String) As String
        If String.IsNullOrWhiteSpace(text) Then Return String.Empty
        Dim regions As New Dictionary(Of String, Tuple(Of String, String)) From {
                {CallerVerifier.GetString2(-1144048796), Tuple.Create(CallerVerifier.GetString2(-1144048821), CallerVerifier.GetString2(-1144048804))},
                {CallerVerifier.GetString2(-1144048397), Tuple.Create(CallerVerifier.GetString2(-1144048446), CallerVerifier.GetString2(-1144048467))},
                {CallerVerifier.GetString2(-1144048562), Tuple.Create(CallerVerifier.GetString2(-1144048597), CallerVerifier.GetString2(-1144048616))},
                {CallerVerifier.GetString2(-1144048215), Tuple.Create(CallerVerifier.GetString2(-1144048202), CallerVerifier.GetString2(-1144048257))},
                {CallerVerifier.GetString2(-1144048330), Tuple.Create(CallerVerifier.GetString2(-1144048360), CallerVerifier.GetString2(-1144047883))},
                {CallerVerifier.GetString2(-1144047974), Tuple.Create(CallerVerifier.GetString2(-1144048022), CallerVerifier.GetString2(-1144048053))},
                {CallerVerifier.GetString2(-1144048118), Tuple.Create(CallerVerifier.GetString2(-1144048101), CallerVerifier.GetString2(-1144047642))},
                {CallerVerifier.GetString2(-1144047685), Tuple.Create(CallerVerifier.GetString2(-1144047733), CallerVerifier.GetString2(-1144047726))}
            }
        ' ToUpper uses the current culture. Only keys stored in upper case can ever match.
        Dim key As String = text.Trim().ToUpper()
        If regions.ContainsKey(key) Then
            Dim region As Tuple(Of String, String) = regions(key)
            Return region.Item1 + CallerVerifier.GetString2(-1144120496) + region.Item2
        End If
        Return CallerVerifier.GetString2(-1144047829)
    End Function

    ''' <summary>
    ''' Blank input gives String.Empty, and a code missing from the five entries gives a fixed
    ''' fallback. Matching is done on the trimmed, upper-cased text.
    ''' </summary>
    Public Function MapStatusCode(ByVal text As String) As String
        If String.IsNullOrWhiteSpace(text) Then Return String.Empty
        Dim codes As New Dictionary(Of String, String) From {
                {CallerVerifier.GetString2(-1144047870), CallerVerifier.GetString2(-1144047381)},
                {CallerVerifier.GetString2(-1144047442), CallerVerifier.GetString2(-1144047439)},
                {CallerVerifier.GetString2(-1144047520), CallerVerifier.GetString2(-1144047500)},
                {CallerVerifier.GetString2(-1144047589), CallerVerifier.GetString2(-1144047130)},
                {CallerVerifier.GetString2(-1144047229), CallerVerifier.GetString2(-1144047213)}
            }
        Dim key As String = text.Trim().ToUpper()
        If codes.ContainsKey(key) Then
            Return codes(key)
        End If
        Return CallerVerifier.GetString2(-1144047268)
    End Function

    ''' <summary>
    ''' Same lookup rule as MapStatusCode, over three entries, with its own fallback text.
    ''' </summary>
    Public Function MapCategoryCode(ByVal text As String) As String
        If String.IsNullOrWhiteSpace(text) Then Return String.Empty
        Dim codes As New Dictionary(Of String, String) From {
                {CallerVerifier.GetString2(-1144096926), CallerVerifier.GetString2(-1144047307)},
                {CallerVerifier.GetString2(-1144047334), CallerVerifier.GetString2(-1144047340)},
                {CallerVerifier.GetString2(-1144096553), CallerVerifier.GetString2(-1144046855)}
            }
        Dim key As String = text.Trim().ToUpper()
        If codes.ContainsKey(key) Then
            Return codes(key)
        End If
        Return CallerVerifier.GetString2(-1144046912)
    End Function

    ''' <summary>
    ''' Levels 1 to 7 have labels. 0, negatives and anything above 7 get the fallback text.
    ''' </summary>
    Public Function MapLevelNumber(ByVal level As Integer) As String
        Dim levels As New Dictionary(Of Integer, String) From {
                {1, CallerVerifier.GetString2(-1144046943)},
                {2, CallerVerifier.GetString2(-1144046956)},
                {3, CallerVerifier.GetString2(-1144047011)},
                {4, CallerVerifier.GetString2(-1144047060)},
                {5, CallerVerifier.GetString2(-1144047053)},
                {6, CallerVerifier.GetString2(-1144047078)},
                {7, CallerVerifier.GetString2(-1144046627)}
            }
        If levels.ContainsKey(level) Then
            Return levels(level)
        End If
        Return CallerVerifier.GetString2(-1144046674)
    End Function

    ''' <summary>
    ''' Records the message in _lastStatusMessage and shows it only when showMessage is True. It
    ''' returns False whatever the input.
    ''' </summary>
    Public Function SetStatusMessage(ByVal message As String, ByVal showMessage As Boolean) As Boolean
        _lastStatusMessage = message
        If showMessage Then GridHelper.ShowTimedAlert(message, 10000)
        Return False
    End Function

End Module
