' Turns WooCommerce API results (orders, customers and payment gateways) into ADO.NET tables for
' display, fetches one page of orders, and sends a PUT request for each order id in a list. Orders
' become an ordersInfo/salesInfo pair joined by a DataRelation on the order id. Each order gets
' its product line rows, plus at most one shipping row and one fee row, whose product id and
' description come from the srw_divider settings table. Customers become a customers table plus a
' Billing_Shipping table holding one row per address. Errors are caught inside each method except
' the fetch, shown as a timed alert where one is raised, and reported as Nothing or False.
Imports System.Threading
Imports AlnoLin
Imports System.Collections.Generic
Imports DevExpress.XtraSplashScreen
Imports RestSharp

Partial Public NotInheritable Class WooCommerceSync
    ''' <summary>
    ''' Builds one ordersInfo row per order and one salesInfo row per line item, plus optional
    ''' shipping and fee rows. Any exception, including one from a Nothing list or bad data, shows a
    ''' 10-second alert and returns Nothing instead of a partial DataSet.
    ''' </summary>
    Public Shared Function BuildProductTable(aa As List(Of WooCommerceNET.WooCommerce.v3.Order)) As DataSet
        Try
            'Orders info :
            Dim dtOrders As New DataTable("ordersInfo")

            ' "id" becomes the primary key only after all rows are added. If aa holds the same
            ' order twice, that assignment throws, and the method ends through the Catch path.
            DataAccess.AddIntColumn(dtOrders, "id", -1, False, 0, False)
            DataAccess.AddDateColumn(dtOrders, "date_created", False)
            DataAccess.AddStringColumn(dtOrders, "status", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(dtOrders, "shipping_total", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtOrders, "discount_total", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtOrders, "discount_code", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtOrders, "subtotal", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtOrders, "total_tax", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtOrders, "total", True, String.Empty, 0D, -1)

            DataAccess.AddStringColumn(dtOrders, "payment_method", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "payment_method_title", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dtOrders, "customer_id", -1, False, 0, False)
            DataAccess.AddStringColumn(dtOrders, "first_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "last_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "email", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "phone", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "customer_note", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "billing_city", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "billing_postcode", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "billing_company", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "billing_address_1", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "billing_address_2", False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(dtOrders, "shipping_first_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "shipping_last_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "shipping_city", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "shipping_postcode", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "shipping_company", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "shipping_address_1", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtOrders, "shipping_address_2", False, 0, String.Empty, String.Empty, -1)

            'Sales Info:
            Dim dtSales As New DataTable("salesInfo")
            ' row_id is the salesInfo key because one order owns many sales rows. "id" repeats the
            ' order id so the orderDetails relation can find the parent row.
            DataAccess.AddIntColumn(dtSales, "row_id", -1, False, 0, False)
            DataAccess.AddIntColumn(dtSales, "id", -1, False, 0, False)
            DataAccess.AddIntColumn(dtSales, "product_id", -1, False, 0, False)
            DataAccess.AddStringColumn(dtSales, "sku", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtSales, "name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(dtSales, "quantity", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtSales, "price", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtSales, "total_tax", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dtSales, "total", True, String.Empty, 0D, -1)
            ' i numbers salesInfo rows across the whole list, not per order. For example, order A
            ' with 3 products and a shipping line takes row_id 1–4, and order B with 2 products
            ' then takes 5–6.
            Dim order1 As New WooCommerceNET.WooCommerce.v3.Order, i As Integer = 0
            Dim yy As DataTable = Nothing
            ' srw_divider rows are looked up by CrCfID. Row 0 supplies product_id and CrCfID_Descr
            ' for shipping rows, and row 1 supplies them for fee rows. A missing row only raises
            ' an alert, and the build goes on without that kind of extra row.
            yy = DataAccess2.FillDataTable("srw_divider", "Est")
            yy.PrimaryKey = New DataColumn() {yy.Columns("CrCfID")}
            Dim d_m As DataRow = yy.Rows.Find(0)
            If d_m Is Nothing Then
                GridHelper.ShowTimedAlert("Local Marketing" & vbNewLine & "not defined correctly, you should define it 1st in ""Options""", 10000)
            End If
            Dim fr As DataRow = yy.Rows.Find(1)
            If fr Is Nothing Then
                GridHelper.ShowTimedAlert("Freelance source" & vbNewLine & "not defined correctly, you should define it 1st in ""Options""", 10000)
            End If
            For recordNr As Integer = 0 To aa.Count - 1
                order1 = aa(recordNr)
                With order1
                    Dim billing As WooCommerceNET.WooCommerce.v2.OrderBilling = .billing, shipping As WooCommerceNET.WooCommerce.v2.OrderShipping = .shipping

                    Dim dr As DataRow = dtOrders.NewRow

                    dr.Item("id") = order1.id
                    ' status is stored through TranslateLabel, so the grid shows the translated
                    ' label rather than the raw API status text.
                    dr.Item("status") = TranslateLabel(order1.status)
                    dr.Item("date_created") = order1.date_created

                    dr.Item("payment_method") = order1.payment_method
                    dr.Item("payment_method_title") = order1.payment_method_title
                    dr.Item("customer_id") = order1.customer_id
                    dr.Item("customer_note") = order1.customer_note

                    ' When the order has no billing or shipping block, those columns keep their
                    ' column defaults instead of failing the row.
                    If billing IsNot Nothing Then
                        dr.Item("email") = billing.email
                        dr.Item("phone") = billing.phone
                        dr.Item("first_name") = billing.first_name
                        dr.Item("last_name") = billing.last_name
                        dr.Item("billing_city") = billing.city
                        dr.Item("billing_postcode") = billing.postcode
                        dr.Item("billing_company") = billing.company
                        dr.Item("billing_address_1") = billing.address_1
                        dr.Item("billing_address_2") = billing.address_2
                    End If
                    If shipping IsNot Nothing Then
                        dr.Item("shipping_first_name") = shipping.first_name
                        dr.Item("shipping_last_name") = shipping.last_name
                        dr.Item("shipping_city") = shipping.city
                        dr.Item("shipping_postcode") = shipping.postcode
                        dr.Item("shipping_company") = shipping.company
                        dr.Item("shipping_address_1") = shipping.address_1
                        dr.Item("shipping_address_2") = shipping.address_2
                    End If

                    'Lines
                    Dim subT As Decimal = Nothing

                    Dim order_LineItem As WooCommerceNET.WooCommerce.v2.OrderLineItem
                    ''Products
                    For iproduct As Integer = 0 To order1.line_items.Count - 1
                        order_LineItem = order1.line_items(iproduct)
                        With order_LineItem
                            Dim drLine As DataRow = dtSales.NewRow
                            i += 1
                            drLine.Item("row_id") = i
                            drLine.Item("id") = order1.id
                            drLine.Item("product_id") = .product_id
                            drLine.Item("sku") = .sku
                            drLine.Item("name") = .name
                            drLine.Item("quantity") = .quantity
                            drLine.Item("price") = .price
                            drLine.Item("total_tax") = .total_tax
                            drLine.Item("total") = .total

                            subT += .total

                            dtSales.Rows.Add(drLine)
                        End With
                    Next
                    'shipping_lines
                    Dim order_shipping_line As WooCommerceNET.WooCommerce.v2.OrderShippingLine
                    ' Only the first shipping line is used, and any further shipping lines are
                    ' ignored. The row is named "<CrCfID_Descr> - <method_title>", with quantity 1
                    ' and both price and total set to the line total.
                    If order1.shipping_lines IsNot Nothing Then
                        If order1.shipping_lines.Count > 0 Then
                            order_shipping_line = order1.shipping_lines(0)
                            If d_m IsNot Nothing Then
                                '' + Shipping row
                                With order_shipping_line
                                    Dim drLine As DataRow = dtSales.NewRow
                                    i += 1
                                    drLine.Item("row_id") = i
                                    drLine.Item("id") = order1.id
                                    drLine.Item("product_id") = d_m.Item("product_id")
                                    drLine.Item("sku") = "Shipping"

                                    drLine.Item("name") = d_m.Item("CrCfID_Descr") & " - " & .method_title
                                    drLine.Item("quantity") = 1
                                    drLine.Item("price") = .total
                                    drLine.Item("total_tax") = .total_tax
                                    drLine.Item("total") = .total

                                    dtSales.Rows.Add(drLine)
                                End With
                            End If
                        End If
                    End If

                    ' The first fee line's total is written to the order's discount_code column
                    ' even when the fee settings row is missing. A fee row in salesInfo is added
                    ' only when fr exists.
                    If order1.fee_lines IsNot Nothing Then
                        If order1.fee_lines.Count > 0 Then
                            Dim order_fee_line As WooCommerceNET.WooCommerce.v2.OrderFeeLine = order1.fee_lines(0)
                            dr.Item("discount_code") = order_fee_line.total
                            If fr IsNot Nothing Then
                                '' + Fee row
                                With order_fee_line
                                    Dim drLine As DataRow = dtSales.NewRow
                                    i += 1
                                    drLine.Item("row_id") = i
                                    drLine.Item("id") = order1.id
                                    drLine.Item("product_id") = fr.Item("product_id")
                                    drLine.Item("sku") = "Fee"
                                    drLine.Item("name") = fr.Item("CrCfID_Descr") & " - " & .name
                                    drLine.Item("quantity") = 1
                                    drLine.Item("price") = .total
                                    drLine.Item("total_tax") = .total_tax
                                    drLine.Item("total") = .total

                                    dtSales.Rows.Add(drLine)
                                End With
                            End If
                        End If
                    End If
                    ' Shipping, discount, tax and total are copied from the order as the API
                    ' returns them, while subtotal is the figure computed above.
                    dr.Item("shipping_total") = order1.shipping_total
                    dr.Item("discount_total") = order1.discount_total
                    dr.Item("subtotal") = subT
                    dr.Item("total_tax") = order1.total_tax
                    dr.Item("total") = order1.total

                    dtOrders.Rows.Add(dr)
                End With
            Next
            dtOrders.PrimaryKey = New DataColumn() {dtOrders.Columns("id")}
            dtSales.PrimaryKey = New DataColumn() {dtSales.Columns("row_id")}
            Dim ds As New DataSet
            ds.Tables.Add(dtOrders)
            ds.Tables.Add(dtSales)

            ' The relation makes ordersInfo.id the parent of salesInfo.id. Every sales row is
            ' created inside its own order's loop, so each child id already has a parent row when
            ' the relation is added.
            Dim column1() As DataColumn = {ds.Tables("ordersInfo").Columns("id")}
            Dim column2() As DataColumn = {ds.Tables("salesInfo").Columns("id")}
            Dim relation As New DataRelation("orderDetails", column1, column2)
            ds.Relations.Add(relation)
            Return ds

        Catch ex As Exception

            GridHelper.ShowTimedAlert("Error" & vbCrLf & ex.Message.ToString, 10000)

            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' This overload shows a wait form while it works, and the Finally block closes it on success
    ''' and on failure alike. It returns customers and Billing_Shipping as two separate tables with
    ''' no relation between them.
    ''' </summary>
    Public Shared Function BuildProductTable(aa As List(Of WooCommerceNET.WooCommerce.v3.Customer)) As DataSet
        Try
            SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
            Dim ds1 As DataSet
            'Customers info :
            Dim dtCusts As New DataTable("customers")

            DataAccess.AddIntColumn(dtCusts, "customer_id", -1, False, 0, False)
            DataAccess.AddStringColumn(dtCusts, "first_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtCusts, "last_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtCusts, "email", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtCusts, "phone", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtCusts, "username", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(dtCusts, "date_created", False)


            'Billing Info:
            Dim dtBilling As New DataTable("Billing_Shipping")

            ' key joins the customer id with a suffix, so customer 42 gives "42_billing" and
            ' "42_shipping". This table gets no primary key, so duplicate customers add duplicate
            ' rows here without error.
            DataAccess.AddStringColumn(dtBilling, "key", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dtBilling, "customer_id", -1, False, 0, False)
            DataAccess.AddStringColumn(dtBilling, "first_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtBilling, "last_name", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtBilling, "company", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtBilling, "address_1", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtBilling, "address_2", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtBilling, "city", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtBilling, "postcode", False, 0, String.Empty, String.Empty, -1)


            Dim cod As New WooCommerceNET.WooCommerce.v3.Customer()
            For i As Integer = 0 To aa.Count - 1
                cod = aa(i)

                ' The customer's phone comes only from the billing address, and it stays empty
                ' when the customer has no billing block.
                Dim phoneB As String = String.Empty

                Dim billing As WooCommerceNET.WooCommerce.v3.CustomerBilling = cod.billing
                Dim shipping As WooCommerceNET.WooCommerce.v3.CustomerShipping = cod.shipping

                'billing
                If billing IsNot Nothing Then
                    Dim dr1 As DataRow = dtBilling.NewRow

                    dr1.Item("key") = cod.id & "_billing"
                    dr1.Item("customer_id") = cod.id
                    dr1.Item("first_name") = billing.first_name
                    dr1.Item("last_name") = billing.last_name
                    dr1.Item("address_1") = billing.address_1
                    dr1.Item("address_2") = billing.address_2
                    dr1.Item("company") = billing.company
                    dr1.Item("postcode") = billing.postcode
                    dr1.Item("city") = billing.city
                    phoneB = billing.phone
                    dtBilling.Rows.Add(dr1)
                End If
                'shippind address
                If shipping IsNot Nothing Then
                    Dim dr1 As DataRow = dtBilling.NewRow
                    dr1.Item("key") = cod.id & "_shipping"
                    dr1.Item("customer_id") = cod.id
                    dr1.Item("first_name") = shipping.first_name
                    dr1.Item("last_name") = shipping.last_name
                    dr1.Item("address_1") = shipping.address_1
                    dr1.Item("address_2") = shipping.address_2
                    dr1.Item("company") = shipping.company
                    dr1.Item("postcode") = shipping.postcode
                    dr1.Item("city") = shipping.city
                    dtBilling.Rows.Add(dr1)
                End If

                Dim dr As DataRow = dtCusts.NewRow

                dr.Item("customer_id") = cod.id
                dr.Item("first_name") = cod.first_name
                dr.Item("last_name") = cod.last_name
                dr.Item("email") = cod.email
                dr.Item("phone") = phoneB
                dr.Item("date_created") = cod.date_created
                dr.Item("username") = cod.username


                dtCusts.Rows.Add(dr)
            Next

            ' Setting customer_id as the key throws if the same customer appears twice; the Catch
            ' then shows the alert and the method returns Nothing.
            dtCusts.PrimaryKey = New DataColumn() {dtCusts.Columns("customer_id")}
            ds1 = New DataSet

            ds1.Tables.Add(dtCusts)
            ds1.Tables.Add(dtBilling)

            Return ds1
        Catch ex As Exception

            GridHelper.ShowTimedAlert("Error" & vbCrLf & ex.Message.ToString, 10000)

            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function
    ''' <summary>
    ''' When com is 3, this requests one page of up to 100 orders of any status, newest id first.
    ''' For any other com value it passes Nothing, so GetAll uses its own default query. Exceptions
    ''' are not caught here and reach the caller through the Task.
    ''' </summary>
    Public Shared Async Function FetchOrdersAsync(wcO As WooCommerceNET.WooCommerce.v3.WCObject, page As Integer, com As Integer) As Task(Of List(Of WooCommerceNET.WooCommerce.v3.Order))
        Dim result As List(Of WooCommerceNET.WooCommerce.v3.Order)
        ' page and per_page are Integers placed into a String dictionary, so they are converted to
        ' text when the dictionary is built.
        Dim ll As New Dictionary(Of String, String) From {
            {"page", page},
            {"per_page", 100},
            {"orderby", "id"},
            {"order", "desc"},
            {"status", "any"}
        }
        result = Await wcO.Order.GetAll(If(com = 3, ll, Nothing))
        Return result
    End Function
    ''' <summary>
    ''' Sends an empty-body PUT for each non-empty order id, using a key and secret read from the
    ''' application's stored settings. The returned value reflects only the last request made. For
    ''' ids {"5","","7"}, 5 and 7 are sent, and the result is True only if 7 answers 200. An empty
    ''' list returns False.
    ''' </summary>
    Public Shared Async Function BuildProductTable(ll As List(Of String)) As Task(Of Boolean)
        Dim result As Boolean = False
        Try
            Dim Key As String = GetSetting("KM-e", "WC", "key")
            Dim Secret As String = GetSetting("KM-e", "WC", "secret")
            ' The 100000 ms timeout (100 seconds) applies to each request through the shared
            ' client.
            Dim options As New RestClientOptions With {
    .Timeout = TimeSpan.FromMilliseconds(100000)
}
            Dim client As New RestClient(options)
            Dim hst As String = lx.wc_url_gt()

            For j As Integer = 0 To ll.Count - 1
                Dim temp As String = ll(j)
                ' Empty entries are skipped without changing the result. A Nothing entry throws at
                ' .Length and ends the loop through the Catch path.
                If temp.Length = 0 Then
                    Continue For
                End If

                ' The URL has the form
                ' host/wp-json/wc/v3/orders/<id>?consumer_key=…&consumer_secret=…, so the
                ' credentials travel in the query string.
                Dim a As String = hst + "/wp-json/wc/v3/orders/" + temp + "?consumer_key=" + Key +
        "&consumer_secret=" + Secret

                Dim req = New RestRequest(a, Method.Put)
                Dim response As RestResponse = Await client.ExecuteAsync(req)
                ' Only 200 counts as success, so any other status, including other 2xx codes,
                ' leaves result False for that request.
                result = response.StatusCode = Net.HttpStatusCode.OK
            Next

        Catch ex As Exception
            ' On an exception, already-sent requests are not undone, and the method reports False.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            result = False
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Maps each gateway to a row with code = id and title = method_title. Unlike the other
    ''' overloads, any exception returns Nothing without an alert.
    ''' </summary>
    Public Shared Function BuildProductTable(aa As List(Of WooCommerceNET.WooCommerce.v3.PaymentGateway)) As DataTable
        Try
            Dim dtPayment As New DataTable("PaymentGateways")
            Dim col As DataColumn = New DataColumn("code")
            col.DataType = System.Type.GetType("System.String")
            dtPayment.Columns.Add(col)
            Dim col2 As DataColumn = New DataColumn("title")
            col2.DataType = System.Type.GetType("System.String")
            dtPayment.Columns.Add(col2)
            For Each pg As WooCommerceNET.WooCommerce.v3.PaymentGateway In aa
                Dim dr As DataRow = dtPayment.NewRow
                dr("code") = pg.id
                dr("title") = pg.method_title

                dtPayment.Rows.Add(dr)
            Next
            Return dtPayment
        Catch
            Return Nothing
        End Try

    End Function
End Class
