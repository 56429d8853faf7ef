' Builds a checkable tree of amounts for a date range and totals the amounts for whatever nodes
' the user checks. The tree has a root, level-1 rows from a top query, level-2 categories of type
' 6 under each row, and level-3 providers under each category. Each node's third cell holds an
' amount from ValueAggregator. On load the form checks permissions, sets default dates, fills two
' ID lists that LoadTable uses for extra amounts and icons, then builds the columns and the tree.
' Checking nodes refreshes the checked count, three comma-separated ID strings, and the planned,
' actual and difference totals. DataAccess (SqlClient readers) is used when DataAccess.IsDirty is
' true, otherwise DataAccess2 (OleDb readers), and DataAccess.ControlTypeName carries command text
' to previews.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' Registers itself with ServiceRegistry while open, and its form fields carry state from one event
''' handler to the next.
''' </summary>
Public Class CostBreakdownForm
    ''' <summary>
    ''' Comma-separated IDs of checked level-1 nodes, rebuilt by GetAllValueColumns and read by
    ''' LoadTotalAmount and the preview handlers.
    ''' </summary>
    Dim strWarehouseIDs As String
    ''' <summary>
    ''' Comma-separated IDs of checked level-2 nodes, filled in the same pass as strWarehouseIDs.
    ''' </summary>
    Dim strProviderIDs As String
    ''' <summary>
    ''' Comma-separated IDs of checked level-3 nodes, which feed most of the ValueAggregator calls
    ''' in LoadTotalAmount.
    ''' </summary>
    Dim strSalePersonIDs As String
    ''' <summary>
    ''' Column found by the name ProductName. It is read to get each node's first cell, which
    ''' LoadTable fills with the row ID.
    ''' </summary>
    Dim colFilter As TreeListColumn
    ''' <summary>
    ''' Amount column, bound at load after the columns exist. SetValueIfPass_Col and the
    ''' double-click handler rely on it being set.
    ''' </summary>
    Dim colTotalQuantity As TreeListColumn
    ''' <summary>
    ''' Scratch amount shared by LoadTable's loops and SetValueIfPass_Col. Each node's value is
    ''' copied into its node data array before the next assignment.
    ''' </summary>
    Dim decTotalQuantity As Decimal
    ''' <summary>
    ''' Extra amount for a level-3 node when its ID appears in one of the two ID lists.
    ''' </summary>
    Dim decTotalQuantityWarehouse As Decimal
    Dim decTotalQuantityCol As Decimal
    ''' <summary>
    ''' Node last hit by a double-click on the tree.
    ''' </summary>
    Dim nodeFocus As TreeListNode
    ''' <summary>
    ''' Result slot written by FindNodeChildrenChecked and returned by FindNodeChecked. It is reset
    ''' to Nothing before each search.
    ''' </summary>
    Dim nodeSearch As TreeListNode
    ''' <summary>
    ''' IDs from the first query in xtraFormBaoCaoNguongDoanhThu_Load. LoadTable adds
    ''' EvaluateFlaggedQueryA to a level-3 node whose ID is in this list.
    ''' </summary>
    Dim listIDOfWarehouses As New List(Of Integer)
    ''' <summary>
    ''' IDs from the second query in xtraFormBaoCaoNguongDoanhThu_Load. LoadTable adds
    ''' EvaluateFlaggedQueryD to a level-3 node whose ID is in this list.
    ''' </summary>
    Dim listIDOfProviders As New List(Of Integer)
    ''' <summary>
    ''' Scratch index from List.IndexOf. A value of -1 means the ID is not in the list.
    ''' </summary>
    Dim intPosition As Integer
    ''' <summary>
    ''' Checked-node count from the last SumTotalQualities. ShowQuantityNodeChecked compares it with
    ''' the tree size.
    ''' </summary>
    Dim intTotalQuantityWarehouse As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Full reload: rebuilds the tree and then recomputes totals.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        btnSearch_LoadData()
    End Sub

    ''' <summary>
    ''' Resets both dates to their defaults. Assigning each EditValue raises EditValueChanged, so
    ''' totals are recomputed.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        SetDefaultStartDate()
        SetDefaultEndDate()
        ' Setting this to True raises CheckedChanged only when it was unchecked, and that also
        ' runs LoadTotalAmount.
        Me.AutoRefreshCheck.Checked = True
    End Sub

    ''' <summary>
    ''' Runs five scalar queries on DataAccess2 and keeps the latest non-null date. Each query's
    ''' text is first stored in DataAccess.ControlTypeName and then passed to ExecuteScalarObject.
    ''' </summary>
    Public Sub SetDefaultEndDate()
        Try
            ' Object-typed so the comparisons below bind late to whatever type each query returns.
            Dim maxDate As Object = CDate("")
            DataAccess.ControlTypeName = ""
            ' A DBNull result, for a source with no rows, is skipped and leaves maxDate unchanged.
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If
            ' AliceBlue marks the case where no query moved maxDate off its starting value. Azure
            ' marks a date actually found in the data.
            If maxDate = CDate("") Then
                Me.EndDate.BackColor = Color.AliceBlue
            Else
                Me.EndDate.BackColor = Color.Azure
            End If
            ' This assignment raises EndDate.EditValueChanged, which recomputes totals. Any
            ' exception above skips it and leaves the editor as it was.
            Me.EndDate.EditValue = maxDate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of SetDefaultEndDate: keeps the earliest non-null date from five scalar queries and
    ''' sets StartDate from it.
    ''' </summary>
    Public Sub SetDefaultStartDate()
        Try
            Dim minDate As Object = CDate("")
            DataAccess.ControlTypeName = ""
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            ' AliceBlue means no query returned an earlier date than the starting value. Azure
            ' means one did.
            If minDate = CDate("") Then
                Me.StartDate.BackColor = Color.AliceBlue
            Else
                Me.StartDate.BackColor = Color.Azure
            End If
            ' Raises StartDate.EditValueChanged and, through it, LoadTotalAmount.
            Me.StartDate.EditValue = minDate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the window bounds that RestoreFormBounds reads at the next load.
    ''' </summary>
    Private Sub CostBreakdownForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Clears the registration made in the Load handler so ServiceRegistry no longer holds this
        ' closed form.
        ServiceRegistry.SetCostBreakdownForm(Nothing)
    End Sub

    ''' <summary>
    ''' Fills listIDOfWarehouses and listIDOfProviders, one ID per row from column 0. It must run
    ''' before LoadTable, because LoadTable reads both lists for extra amounts and icon choice.
    ''' </summary>
    Private Sub xtraFormBaoCaoNguongDoanhThu_Load()
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Dim dr As System.Data.Common.DbDataReader = Nothing
        Try
            ' Both lists are cleared before refilling, so a repeat call never leaves duplicate or
            ' stale IDs behind.
            listIDOfWarehouses.Clear()
            ' The same two queries go through SqlClient when IsDirty is true and through OleDb
            ' otherwise. Only the reader type differs between the branches.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = ""
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        listIDOfWarehouses.Add(CInt(dr(0)))
                    End While
                End If
                dr.Close()
                listIDOfProviders.Clear()
                DataAccess.ControlTypeName = ""
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        listIDOfProviders.Add(CInt(dr(0)))
                    End While
                End If
                dr.Close()
            Else
                DataAccess.ControlTypeName = ""
                ' OleDb branch: it still takes its command text from DataAccess.ControlTypeName
                ' but runs it on DataAccess2's connection string.
                dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        listIDOfWarehouses.Add(CInt(dr(0)))
                    End While
                End If
                dr.Close()
                listIDOfProviders.Clear()
                DataAccess.ControlTypeName = ""
                dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        listIDOfProviders.Add(CInt(dr(0)))
                    End While
                End If
                dr.Close()
            End If
        Catch ex As Exception
            ' A failure shows a ten-second alert rather than stopping the form. Whatever IDs were
            ' read before the error stay in the lists.
            GridHelper.ShowTimedAlert("Load giá trị Kho bị rỗng " + ex.Message.ToString, 10000)
        Finally
            ' Closes the reader on the error path too. The splash screen opened at the top is
            ' always closed here.
            If dr IsNot Nothing Then dr.Close()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Load sequence: permission gates, registration, bounds, default dates, ID lists, columns,
    ''' tree, footer summary, caption. Translation runs last in every case.
    ''' </summary>
    Private Sub xtraFormBaoCaoTinhHinhVayNo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 147 must be allowed for the current user. Otherwise an error quoting the
            ' code and AppHelper.AppInfo is shown and the form closes.
            If Not MainMenuHelper.IsFeatureAllowed(147, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Message_Hint_Have_Not_Permission") + CStr(147) + "_" + AppHelper.AppInfo, TranslationModule.Translate("Title_Message_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' A second gate on MainMenuHelper.SentinelValue and entry 7 of FormLauncher.CodeChars
            ' shows an admin-only message and closes the form.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "ITGoods" Then
                XtraMessageBox.Show(TranslationModule.Translate("Message_Only_Admin_FinishSystem"), TranslationModule.Translate("Title_Message_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Paired with SetCostBreakdownForm(Nothing) in FormClosed.
            ServiceRegistry.SetCostBreakdownForm(Me)
            FormLauncher.RestoreFormBounds(Me, 955, 750)

            ' Sets dates before the tree exists. The LoadTotalAmount calls it triggers find no
            ' nodes, so they compute with empty ID strings.
            Me.RefreshButton_Click(Nothing, Nothing)

            ' Must come before LoadTable, which reads the two ID lists this fills.
            Me.xtraFormBaoCaoNguongDoanhThu_Load()

            ' Column order matters: LoadTable's node arrays are {ID, name, amount}, so the ID
            ' lands in ProductName and the amount in TotalOfQuantity.
            GridHelper.AddTreeListColumn(Me.TreeList, "ProductName", "", False, 0, 0, 0)
            GridHelper.AddTreeListColumn(Me.TreeList, "", "", True, 1, 0, 0)
            GridHelper.AddTreeListColumn(Me.TreeList, "TotalOfQuantity", "Số tiền đến", True, 2, 2, 100)

            ' First build of the tree. Later rebuilds go through btnSearch_LoadData, which clears
            ' nodes first.
            LoadTable(Me.TreeList)
            Me.TreeList.ExpandAll()
            Me.TreeList.BestFitVisibleOnly = True
            Me.TreeList.BestFitColumns()

            ' Bound only after LoadTable so the column lookup succeeds. The footer sums the amount
            ' over all nodes, not just visible ones.
            colTotalQuantity = Me.TreeList.Columns("TotalOfQuantity")
            colTotalQuantity.AllNodesSummary = True
            colTotalQuantity.SummaryFooterStrFormat = "{0:n}"
            colTotalQuantity.SummaryFooter = SummaryItemType.Sum
            ' Initial caption shows 0 checked out of AllNodesCount - 1, so the root node is left
            ' out of the total.
            Me.grpMuaHang.Text = String.Format("Báo cáo " + TranslationModule.Translate("ThresholdOfSalesReached") + ". Đã chọn được: {1}/{2}", TranslationModule.Translate("GroupControl1"), 0, Me.TreeList.AllNodesCount - 1)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Title_Message_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even after an exception, so the captions are translated either way.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the tree and recomputes totals. It is triggered from the Refresh item and from date
    ''' validation when ShowDetailsCheck is on.
    ''' </summary>
    Private Sub btnSearch_LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Clearing first matters because LoadTable only appends. Without this, every refresh
            ' would add a second copy of the tree.
            Me.TreeList.ClearNodes()
            LoadTable(Me.TreeList)

            Me.TreeList.ExpandAll()

            Me.TreeList.BestFitVisibleOnly = True
            Me.TreeList.BestFitColumns()
            ' Totals come last so GetAllValueColumns reads check states from the freshly built
            ' tree.
            Me.LoadTotalAmount()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Load dữ liệu bị rỗng " + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the tree in three nested reader loops: level-1 rows, then categories of type 6 whose
    ''' ParentID is the row ID, then providers whose Warehouse_ID is the category ID. Each level
    ''' adds one node per row with its amount.
    ''' </summary>
    Private Sub LoadTable(ByVal tree As DevExpress.XtraTreeList.TreeList)
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Dim drsSubSub As SqlDataReader = Nothing
        Dim drsSubSubOleDb As OleDbDataReader = Nothing
        Dim ds, dsSub As SqlDataReader
        Dim dsOleDb, dsSubOleDb As OleDbDataReader
        Try
            ' Suspends redraw while nodes are appended. EndUnboundLoad in Finally must always pair
            ' with this call.
            tree.BeginUnboundLoad()
            ' With RootValue 0, nodes whose parent ID is 0 are root-level nodes.
            tree.RootValue = 0
            Dim nodeItem, nodeIDWarehouse As TreeListNode
            Dim nodeIDProvider As TreeListNode
            Dim nodeIDCats As TreeListNode = Nothing
            ' Synthetic root holding the translated "all" label. It has no amount and no tag, and
            ' every loaded row hangs under it, so it is the tree's only level-0 node.
            nodeIDWarehouse = tree.AppendNode(New Object() {"", TranslationModule.Translate("AllWarehouse")}, nodeIDCats)
            nodeIDWarehouse.ImageIndex = 0
            nodeIDCats = nodeIDWarehouse
            ' Both branches build the same tree. The SqlClient readers are used when IsDirty is
            ' true, the OleDb readers otherwise.
            If DataAccess.IsDirty Then
                ds = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, "", True)
                If ds.HasRows Then
                    While ds.Read
                        ' Level-1 amount comes from DifferenceOfAltRanges for this row ID and the
                        ' two editor dates. It goes into the node's third cell.
                        decTotalQuantity = ValueAggregator.DifferenceOfAltRanges(BuildIdFilter(CInt(ds(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                        nodeIDWarehouse = tree.AppendNode(New Object() {ds(0), ds(1), decTotalQuantity}, nodeIDCats, "cat" + ds(0).ToString.Trim())
                        nodeIDWarehouse.ImageIndex = 1
                        ' tổng số nhà cung cấp của từng kho
                        DataAccess.ControlTypeName = "SELECT * FROM categories WHERE ParentID = " + ds(0).ToString() + " and Category_type = 6;"
                        ' A reader is opened on the child rows while the parent reader is still
                        ' open. Both are closed after their loop.
                        dsSub = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        If dsSub.HasRows Then
                            While dsSub.Read
                                ' Level-2 amount uses DifferenceOfShiftedRanges for the category
                                ' ID.
                                decTotalQuantity = ValueAggregator.DifferenceOfShiftedRanges(BuildIdFilter(CInt(dsSub(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                ' Appends under the level-1 node by its Id, with image indexes 1,
                                ' 2, 2.
                                nodeIDProvider = tree.AppendNode(New Object() {dsSub(0), dsSub(1), decTotalQuantity}, nodeIDWarehouse.Id, 1, 2, 2)
                                nodeIDProvider.ImageIndex = 2
                                ' The tag prefix PROV marks level-2 nodes. FindNodeChecked looks
                                ' nodes up by this tag text.
                                nodeIDProvider.Tag = "PROV" + dsSub(0).ToString.Trim
                                ' tổng số nhà cung cấp có bán được theo kho
                                DataAccess.ControlTypeName = "SELECT Provider_ID,Provider_Name FROM providers WHERE Warehouse_ID = " + dsSub(0).ToString + " AND Dong_Thai = 0 "
                                drsSubSub = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                                If drsSubSub.HasRows Then
                                    While drsSubSub.Read
                                        ' Base level-3 amount from DifferenceOfLimitRanges. The
                                        ' next two steps may add to it.
                                        decTotalQuantity = ValueAggregator.DifferenceOfLimitRanges(BuildIdFilter(CInt(drsSubSub(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                        ' Membership in listIDOfWarehouses adds
                                        ' EvaluateFlaggedQueryA. Example: base 100 plus 20 gives
                                        ' 120. If the ID is also in listIDOfProviders,
                                        ' EvaluateFlaggedQueryD is added on top.
                                        intPosition = listIDOfWarehouses.IndexOf(CInt(drsSubSub(0)))
                                        If intPosition >= 0 Then
                                            decTotalQuantityWarehouse = ValueAggregator.EvaluateFlaggedQueryA(BuildIdFilter(CInt(drsSubSub(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                            decTotalQuantity = Decimal.Add(decTotalQuantity, decTotalQuantityWarehouse)
                                        End If
                                        intPosition = listIDOfProviders.IndexOf(CInt(drsSubSub(0)))
                                        If intPosition >= 0 Then
                                            decTotalQuantityWarehouse = ValueAggregator.EvaluateFlaggedQueryD(BuildIdFilter(CInt(drsSubSub(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                            decTotalQuantity = Decimal.Add(decTotalQuantity, decTotalQuantityWarehouse)
                                        End If

                                        ' The amount stored here includes every extra that applied
                                        ' above.
                                        nodeItem = tree.AppendNode(New Object() {drsSubSub(0), drsSubSub(1), decTotalQuantity}, nodeIDProvider.Id, 1, 3, 3)
                                        ' Icon 4 marks a provider found in either ID list, icon 3
                                        ' one found in neither. The selected icon matches so the
                                        ' mark stays visible when focused.
                                        If listIDOfWarehouses.Contains(CInt(drsSubSub(0))) Or listIDOfProviders.Contains(CInt(drsSubSub(0))) Then
                                            nodeItem.ImageIndex = 4
                                            nodeItem.SelectImageIndex = 4
                                        Else
                                            nodeItem.ImageIndex = 3
                                            nodeItem.SelectImageIndex = 3
                                        End If
                                        ' The KHAC prefix plus the ID makes the level-3 tag that
                                        ' FindNodeChecked can match.
                                        nodeItem.Tag = "KHAC" + drsSubSub(0).ToString.Trim
                                    End While
                                End If
                                ' Closes the provider reader before the next category row opens a
                                ' new one.
                                drsSubSub.Close()
                            End While
                        End If
                        dsSub.Close()
                    End While
                End If
                ds.Close()
            Else
                ' OleDb twin of the branch above, with the same tree shape, amounts, icons and
                ' tags.
                dsOleDb = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, "", True)
                If dsOleDb.HasRows Then
                    While dsOleDb.Read
                        decTotalQuantity = ValueAggregator.DifferenceOfAltRanges(BuildIdFilter(CInt(dsOleDb(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                        nodeIDWarehouse = tree.AppendNode(New Object() {dsOleDb(0), dsOleDb(1), decTotalQuantity}, nodeIDCats, "cat" + dsOleDb(0).ToString.Trim())
                        nodeIDWarehouse.ImageIndex = 1
                        ' tổng số nhà cung cấp của từng kho
                        DataAccess.ControlTypeName = "SELECT * FROM categories WHERE ParentID = " + dsOleDb(0).ToString() + " and Category_type = 6;"
                        dsSubOleDb = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        If dsSubOleDb.HasRows Then
                            While dsSubOleDb.Read
                                decTotalQuantity = ValueAggregator.DifferenceOfShiftedRanges(BuildIdFilter(CInt(dsSubOleDb(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                nodeIDProvider = tree.AppendNode(New Object() {dsSubOleDb(0), dsSubOleDb(1), decTotalQuantity}, nodeIDWarehouse.Id, 1, 2, 2)
                                nodeIDProvider.ImageIndex = 2
                                nodeIDProvider.Tag = "PROV" + dsSubOleDb(0).ToString.Trim
                                ' tổng số nhà cung cấp có bán được theo kho
                                DataAccess.ControlTypeName = "SELECT Provider_ID,Provider_Name FROM providers WHERE Warehouse_ID = " + dsSubOleDb(0).ToString + " AND Dong_Thai = 0 "
                                drsSubSubOleDb = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                                If drsSubSubOleDb.HasRows Then
                                    While drsSubSubOleDb.Read
                                        ' Same amount rule as the SqlClient branch: base
                                        ' DifferenceOfLimitRanges plus optional FlaggedQueryA and
                                        ' FlaggedQueryD extras.
                                        decTotalQuantity = ValueAggregator.DifferenceOfLimitRanges(BuildIdFilter(CInt(drsSubSubOleDb(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                        intPosition = listIDOfWarehouses.IndexOf(CInt(drsSubSubOleDb(0)))
                                        If intPosition >= 0 Then
                                            decTotalQuantityWarehouse = ValueAggregator.EvaluateFlaggedQueryA(BuildIdFilter(CInt(drsSubSubOleDb(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                            decTotalQuantity = Decimal.Add(decTotalQuantity, decTotalQuantityWarehouse)
                                        End If
                                        intPosition = listIDOfProviders.IndexOf(CInt(drsSubSubOleDb(0)))
                                        If intPosition >= 0 Then
                                            decTotalQuantityWarehouse = ValueAggregator.EvaluateFlaggedQueryD(BuildIdFilter(CInt(drsSubSubOleDb(0))), AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
                                            decTotalQuantity = Decimal.Add(decTotalQuantity, decTotalQuantityWarehouse)
                                        End If

                                        nodeItem = tree.AppendNode(New Object() {drsSubSubOleDb(0), drsSubSubOleDb(1), decTotalQuantity}, nodeIDProvider.Id, 1, 3, 3)

                                        If listIDOfWarehouses.Contains(CInt(drsSubSubOleDb(0))) Or listIDOfProviders.Contains(CInt(drsSubSubOleDb(0))) Then
                                            nodeItem.ImageIndex = 4
                                            nodeItem.SelectImageIndex = 4
                                        Else
                                            nodeItem.ImageIndex = 3
                                            nodeItem.SelectImageIndex = 3
                                        End If
                                        nodeItem.Tag = "KHAC" + drsSubSubOleDb(0).ToString.Trim
                                    End While
                                End If
                                drsSubSubOleDb.Close()
                            End While
                        End If
                        dsSubOleDb.Close()
                    End While
                End If
                dsOleDb.Close()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Title_Message_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes whichever readers are still open after an error partway through the loops.
            If drsSubSub IsNot Nothing Then drsSubSub.Close()
            If dsSub IsNot Nothing Then dsSub.Close()
            If ds IsNot Nothing Then ds.Close()
            If drsSubSubOleDb IsNot Nothing Then drsSubSubOleDb.Close()
            If dsSubOleDb IsNot Nothing Then dsSubOleDb.Close()
            If dsOleDb IsNot Nothing Then dsOleDb.Close()
            ' Restores drawing even after an error, so the tree never stays in unbound-load mode.
            tree.EndUnboundLoad()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Adds decQuantityWarehouse to the node's amount cell. Example: 250 plus 40 stores 290. It
    ''' overwrites the shared decTotalQuantity field, and an unreadable cell leaves the node
    ''' unchanged.
    ''' </summary>
    Private Sub SetValueIfPass_Col(ByVal NodeTl As TreeListNode, ByVal decQuantityWarehouse As Decimal)
        Try
            decTotalQuantity = CDec(NodeTl.GetValue(colTotalQuantity))
            NodeTl.SetValue(colTotalQuantity, (Decimal.Add(decTotalQuantity, decQuantityWarehouse)))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After any check, it cascades the new state to descendants when auto refresh is on. Then it
    ''' recounts checked nodes, rebuilds the ID strings and totals, and repaints.
    ''' </summary>
    Private Sub TreeList_AfterCheckNode(sender As Object, e As NodeEventArgs) Handles TreeList.AfterCheckNode
        ' With auto refresh off, only the clicked node changes and its children keep their own
        ' states.
        If Me.AutoRefreshCheck.Checked Then
            SetValueChildNode(e.Node, e.Node.CheckState)
        End If
        ' Updates the caption count before LoadTotalAmount rebuilds the ID strings from the
        ' current check states.
        SumTotalQualities()
        LoadTotalAmount()

        Me.TreeList.Refresh()
    End Sub

    ''' <summary>
    ''' Depth-first copy of State to every descendant. A leaf has Count - 1 = -1, so the loop is
    ''' skipped.
    ''' </summary>
    Private Sub SetValueChildNode(ByVal nodeWsale As TreeListNode, ByVal State As CheckState)
        Dim intCountNodes As Integer = nodeWsale.Nodes.Count - 1
        For i As Integer = 0 To intCountNodes
            nodeWsale.Nodes(i).CheckState = State
            SetValueChildNode(nodeWsale.Nodes(i), State)
        Next
    End Sub

    ''' <summary>
    ''' True when every node except the root is checked. Example: root plus 10 descendants gives
    ''' AllNodesCount 11, so 10 checked returns True and 9 returns False.
    ''' </summary>
    Private Function ShowQuantityNodeChecked() As Boolean
        SumTotalQualities()
        ' The root is never counted by CountChildNode, which is why the target is AllNodesCount -
        ' 1.
        If Me.intTotalQuantityWarehouse = Me.TreeList.AllNodesCount - 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Đếm tất cả các cây có trạng thái là đánh dấu kích hoạt
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SumTotalQualities()
        ' Counts only below level-0 nodes, so a checked root adds nothing. Errors leave the
        ' previous count and caption in place.
        Try
            Dim intCount As Integer = 0
            For i As Integer = 0 To Me.TreeList.Nodes.Count - 1
                If Me.TreeList.Nodes(i).Level = 0 Then
                    intCount = intCount + CountChildNode(Me.TreeList.Nodes(i))
                End If
            Next
            Me.intTotalQuantityWarehouse = intCount
            ' The caption shows checked count / non-root total, matching the count
            ' ShowQuantityNodeChecked tests.
            Me.grpMuaHang.Text = String.Format("Báo cáo " + TranslationModule.Translate("ThresholdOfSalesReached") + ". Đã chọn được: {1}/{2}", TranslationModule.Translate("GroupControl1"), intCount, Me.TreeList.AllNodesCount - 1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the number of checked descendants of nodeTL, not counting nodeTL itself. Example:
    ''' two checked children, one of which has a checked child, gives 3. Any error returns 0.
    ''' </summary>
    Private Function CountChildNode(ByVal nodeTL As TreeListNode) As Integer
        Try
            Dim intID As Integer = 0

            ' Each child is counted if checked, and its subtree is counted whether or not the
            ' child is checked.
            For i As Integer = 0 To nodeTL.Nodes.Count - 1
                If nodeTL.Nodes(i).CheckState = CheckState.Checked Then
                    intID = intID + 1
                End If
                If nodeTL.Nodes(i).HasChildren Then
                    intID = intID + CountChildNode(nodeTL.Nodes(i))
                End If
            Next
            Return intID
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Load Bảng tổng số tiền và số lượng của báo cáo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadTotalAmount()
        ' Planned total sums five Primary-style queries and actual total sums five Secondary-style
        ' ones. Difference is planned minus actual. Example: planned 500 and actual 320 give 180.
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Must run first so the three ID strings reflect the current check states.
            GetAllValueColumns()
            Dim decTotalAmount, decTotalQuanity As Decimal
            decTotalAmount = 0
            decTotalQuanity = 0
            ' Level-1 IDs feed the RangeAlt pair. If none are checked, an empty string is passed.
            decTotalAmount = ValueAggregator.SumPrimaryRangeAlt(strWarehouseIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))
            decTotalQuanity = ValueAggregator.SumSecondaryRangeAlt(strWarehouseIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text))

            ' Level-2 IDs feed the Shifted pair, added to the running totals.
            decTotalAmount = Decimal.Add(decTotalAmount, ValueAggregator.SumPrimaryShifted(strProviderIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))
            decTotalQuanity = Decimal.Add(decTotalQuanity, ValueAggregator.SumSecondaryShifted(strProviderIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))

            ' Level-3 IDs feed the Limit pair and both pairs below, so level-3 checks affect three
            ' of the five terms on each side.
            decTotalAmount = Decimal.Add(decTotalAmount, ValueAggregator.SumPrimaryLimit(strSalePersonIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))
            decTotalQuanity = Decimal.Add(decTotalQuanity, ValueAggregator.SumSecondaryLimit(strSalePersonIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))

            ' EvaluateSingleQueryC adds to planned and EvaluateSingleQueryB to actual.
            decTotalAmount = Decimal.Add(decTotalAmount, ValueAggregator.EvaluateSingleQueryC(strSalePersonIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))
            decTotalQuanity = Decimal.Add(decTotalQuanity, ValueAggregator.EvaluateSingleQueryB(strSalePersonIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))

            decTotalAmount = Decimal.Add(decTotalAmount, ValueAggregator.EvaluateSingleQueryF(strSalePersonIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))
            decTotalQuanity = Decimal.Add(decTotalQuanity, ValueAggregator.EvaluateSingleQueryE(strSalePersonIDs, AppHelper.FormatQuotedDate(StartDate.Text), AppHelper.FormatQuotedDate(EndDate.Text)))

            ' Assigned only after every query succeeds. If any query throws, all three editors
            ' keep their old values.
            Me.PlannedTotalEdit.EditValue = decTotalAmount
            Me.ActualTotalEdit.EditValue = decTotalQuanity
            ' Can be negative when the actual total exceeds the planned one.
            Me.DifferenceEdit.EditValue = decTotalAmount - decTotalQuanity

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Turns one row ID into the filter text the ValueAggregator calls take.
    ''' </summary>
    Private Function BuildIdFilter(ByVal intID As Integer) As String
        Return "" + intID.ToString() + ""
    End Function

    ''' <summary>
    ''' Cập nhật 3 list phường ban nhóm trước khi load dữ liệu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetAllValueColumns()
        ' Rebuilds the three ID strings by walking the tree from its top-level nodes. Level 1 goes
        ' to warehouses, level 2 to providers and level 3 to sale persons.
        Try
            strWarehouseIDs = String.Empty
            strProviderIDs = String.Empty
            strSalePersonIDs = String.Empty
            ' The first cell of each node is its row ID, so the IDs are read through this column.
            colFilter = Me.TreeList.Columns.ColumnByName("ProductName")
            Dim LoopIndex As Integer
            ' Only top-level nodes are in TreeList.Nodes, and deeper levels are reached through
            ' CheckLevelChildNodeVoucher.
            For LoopIndex = 0 To Me.TreeList.Nodes.Count - 1
                If Me.TreeList.Nodes(LoopIndex).Level = 0 Then
                    CheckLevelChildNodeVoucher(Me.TreeList.Nodes(LoopIndex))
                ElseIf Me.TreeList.Nodes(LoopIndex).Level = 1 Then
                    If Me.TreeList.Nodes(LoopIndex).CheckState = CheckState.Checked Then
                        strWarehouseIDs += Me.TreeList.Nodes(LoopIndex).GetValue(colFilter) & ","
                    End If
                    CheckLevelChildNodeVoucher(Me.TreeList.Nodes(LoopIndex))
                ElseIf Me.TreeList.Nodes(LoopIndex).Level = 2 Then
                    If Me.TreeList.Nodes(LoopIndex).CheckState = CheckState.Checked Then
                        strProviderIDs += Me.TreeList.Nodes(LoopIndex).GetValue(colFilter) & ","
                    End If
                    CheckLevelChildNodeVoucher(Me.TreeList.Nodes(LoopIndex))
                ElseIf Me.TreeList.Nodes(LoopIndex).Level = 3 Then
                    If Me.TreeList.Nodes(LoopIndex).CheckState = CheckState.Checked Then
                        strSalePersonIDs += Me.TreeList.Nodes(LoopIndex).GetValue(colFilter) & ","
                    End If
                    CheckLevelChildNodeVoucher(Me.TreeList.Nodes(LoopIndex))
                End If
            Next
            ' Substring drops the trailing comma. Example: checked IDs 5 and 9 accumulate as
            ' "5,9," and become "5,9".
            If strWarehouseIDs.Length > 0 Then
                strWarehouseIDs = "" + strWarehouseIDs.Substring(0, strWarehouseIDs.Length - 1) + ""
            End If
            If strProviderIDs.Length > 0 Then
                strProviderIDs = "" + strProviderIDs.Substring(0, strProviderIDs.Length - 1) + ""
            End If
            If strSalePersonIDs.Length > 0 Then
                strSalePersonIDs = "" + strSalePersonIDs.Substring(0, strSalePersonIDs.Length - 1) + ""
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Chuyển dữ liệu để thống kê bị lỗi" + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Recursive half of GetAllValueColumns. It appends each checked child's ID to the string for
    ''' its level and descends. An error stops the walk, leaving the strings partly built.
    ''' </summary>
    Private Sub CheckLevelChildNodeVoucher(ByVal nodeTL As TreeListNode)
        Try
            Dim LoopIndexChild As Integer
            ' Every child is descended into whether or not it is checked, so a checked grandchild
            ' under an unchecked parent still counts.
            For LoopIndexChild = 0 To nodeTL.Nodes.Count - 1
                If nodeTL.Nodes(LoopIndexChild).Level = 1 Then
                    If nodeTL.Nodes(LoopIndexChild).CheckState = CheckState.Checked Then
                        strWarehouseIDs += nodeTL.Nodes(LoopIndexChild).GetValue(colFilter) & ","
                    End If
                    CheckLevelChildNodeVoucher(nodeTL.Nodes(LoopIndexChild))
                ElseIf nodeTL.Nodes(LoopIndexChild).Level = 2 Then
                    If nodeTL.Nodes(LoopIndexChild).CheckState = CheckState.Checked Then
                        strProviderIDs += nodeTL.Nodes(LoopIndexChild).GetValue(colFilter) & ","
                    End If
                    CheckLevelChildNodeVoucher(nodeTL.Nodes(LoopIndexChild))
                ElseIf nodeTL.Nodes(LoopIndexChild).Level = 3 Then
                    If nodeTL.Nodes(LoopIndexChild).CheckState = CheckState.Checked Then
                        strSalePersonIDs += nodeTL.Nodes(LoopIndexChild).GetValue(colFilter) & ","
                    End If
                    CheckLevelChildNodeVoucher(nodeTL.Nodes(LoopIndexChild))
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A date change recomputes only the totals. The tree amounts are rebuilt on Validated when
    ''' ShowDetailsCheck is on.
    ''' </summary>
    Private Sub StartDate_EditValueChanged(sender As Object, e As EventArgs) Handles StartDate.EditValueChanged
        LoadTotalAmount()
    End Sub

    Private Sub EndDate_EditValueChanged(sender As Object, e As EventArgs) Handles EndDate.EditValueChanged
        LoadTotalAmount()
    End Sub

    ''' <summary>
    ''' Toggling auto refresh recomputes totals but does not change existing check states.
    ''' </summary>
    Private Sub AutoRefreshCheck_CheckedChanged(sender As Object, e As EventArgs) Handles AutoRefreshCheck.CheckedChanged
        LoadTotalAmount()
    End Sub

    ''' <summary>
    ''' Builds preview command text from the two dates and any non-empty ID strings, in level order,
    ''' and opens the summary preview. The ID strings come from the last LoadTotalAmount.
    ''' </summary>
    Private Sub ShowSummaryReport(sender As Object, e As EventArgs)
        Try
            ' DataAccess.ControlTypeName is the shared slot the preview reads. Any earlier content
            ' is replaced.
            DataAccess.ControlTypeName = "" + AppHelper.FormatQuotedDate(StartDate.Text) + "" + AppHelper.FormatQuotedDate(EndDate.Text) + ""
            Dim strFilter As String = String.Empty
            If strWarehouseIDs.Length > 0 Then strFilter = "" + strWarehouseIDs + ""
            If strProviderIDs.Length > 0 Then strFilter = strFilter + "" + strProviderIDs + ""
            If strSalePersonIDs.Length > 0 Then strFilter = strFilter + "" + strSalePersonIDs + ""
            If strFilter.Length > 0 Then DataAccess.ControlTypeName = DataAccess.ControlTypeName + "" + strFilter + ""
            ' Any exception here is caught, and no preview opens.
            FormLauncher.OpenSummaryPreview(Me, String.Empty, "", DataAccess.ControlTypeName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick
        Me.TreeList.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Sets Expanded on every node at the given Level within Node's subtree, Node included. Nodes
    ''' at other levels keep their state.
    ''' </summary>
    Private Sub ExpandAllChild(ByVal Node As TreeListNode, ByVal Level As Byte, ByVal IsExpandAll As Boolean)
        Try
            ' Needed for the level-0 case, since the loop below only checks children.
            If Node.Level = Level Then
                Node.Expanded = IsExpandAll
            End If
            Dim intCountNodes As Integer = Node.Nodes.Count - 1
            For i As Integer = 0 To intCountNodes
                If Node.Nodes(i).Level = Level Then
                    Node.Nodes(i).Expanded = IsExpandAll
                End If
                ExpandAllChild(Node.Nodes(i), Level, IsExpandAll)
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub CollapseLevel2Item_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseLevel2Item.ItemClick
        ' Each of these handlers starts from Nodes(0), the root added by LoadTable, and so covers
        ' the whole tree.
        Dim node As TreeListNode = Me.TreeList.Nodes(0)
        ExpandAllChild(node, 2, False)
    End Sub

    Private Sub CollapseLevel1Item_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseLevel1Item.ItemClick
        Dim node As TreeListNode = Me.TreeList.Nodes(0)
        ExpandAllChild(node, 1, False)
    End Sub

    Private Sub CollapseRootItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseRootItem.ItemClick
        Dim node As TreeListNode = Me.TreeList.Nodes(0)
        ' Collapsing level 0 folds the root, hiding every loaded row while deeper nodes keep their
        ' own expanded state.
        ExpandAllChild(node, 0, False)
    End Sub

    Private Sub ExpandRootItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandRootItem.ItemClick
        Dim node As TreeListNode = Me.TreeList.Nodes(0)
        ExpandAllChild(node, 0, True)
    End Sub

    Private Sub ExpandLevel1Item_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandLevel1Item.ItemClick
        Dim node As TreeListNode = Me.TreeList.Nodes(0)
        ExpandAllChild(node, 1, True)
    End Sub

    Private Sub ExpandLevel2Item_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandLevel2Item.ItemClick
        Dim node As TreeListNode = Me.TreeList.Nodes(0)
        ExpandAllChild(node, 2, True)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        Me.TreeList.ExpandAll()
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        Me.TreeList.CollapseAll()
    End Sub

    ''' <summary>
    ''' Hit-tests the mouse position. Clicks off a node, such as on blank space or a header, do
    ''' nothing.
    ''' </summary>
    Private Sub TreeList_DoubleClick(sender As Object, e As EventArgs) Handles TreeList.DoubleClick
        Dim ht As TreeListHitInfo = Me.TreeList.CalcHitInfo(Me.TreeList.PointToClient(MousePosition))
        If ht Is Nothing Then Exit Sub
        If ht.Node Is Nothing Then Exit Sub
        nodeFocus = ht.Node
        ' Puts the node's amount text into the shared ControlTypeName slot that preview calls
        ' read.
        DataAccess.ControlTypeName = CStr(nodeFocus.GetValue(colTotalQuantity))
    End Sub

    ''' <summary>
    ''' Leaving the date editor reloads the whole tree only when ShowDetailsCheck is on. Otherwise
    ''' EditValueChanged has already refreshed the totals.
    ''' </summary>
    Private Sub StartDate_Validated(sender As Object, e As EventArgs) Handles StartDate.Validated
        If ShowDetailsCheck.Checked Then
            btnSearch_LoadData()
        End If
    End Sub

    Private Sub EndDate_Validated(sender As Object, e As EventArgs) Handles EndDate.Validated
        If ShowDetailsCheck.Checked Then
            btnSearch_LoadData()
        End If
    End Sub

    ''' <summary>
    ''' Depth-first search from the root for a node whose tag equals strNodeCode, such as PROV plus
    ''' an ID. Returns Nothing when no tag matches.
    ''' </summary>
    Private Function FindNodeChecked(ByVal strNodeCode As String) As TreeListNode
        nodeSearch = Nothing
        FindNodeChildrenChecked(Me.TreeList.Nodes(0), strNodeCode)
        Return nodeSearch
    End Function

    ''' <summary>
    ''' Exit Sub ends only this frame. The caller's loop keeps visiting siblings, so if tags repeat,
    ''' the last match in depth-first order is kept.
    ''' </summary>
    Private Sub FindNodeChildrenChecked(ByVal Node As TreeListNode, ByVal strNodeCode As String)
        Try
            ' Tags are compared as text, and the tag prefixes cat, PROV and KHAC keep IDs from
            ' different levels apart.
            If Node.Tag = strNodeCode Then
                nodeSearch = Node
                Exit Sub
            Else
                Dim intCountNodes As Integer = Node.Nodes.Count - 1
                For i As Integer = 0 To intCountNodes
                    FindNodeChildrenChecked(Node.Nodes(i), strNodeCode)
                Next
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the detail preview. When every non-root node is checked, only the dates are passed.
    ''' Otherwise the ID strings from the last LoadTotalAmount are appended in level order.
    ''' </summary>
    Private Sub btnDisplayCtrl_Click(sender As Object, e As EventArgs) Handles btnDisplayCtrl.Click
        Try
            ' Recounting here also refreshes the caption before the preview opens.
            If ShowQuantityNodeChecked() Then
                DataAccess.ControlTypeName = "" + AppHelper.FormatQuotedDate(StartDate.Text) + "" + AppHelper.FormatQuotedDate(EndDate.Text) + ""
            Else
                ' Partial selection: dates first, then the combined ID filter, then a separate
                ' level-3 block with the dates repeated.
                DataAccess.ControlTypeName = "" + AppHelper.FormatQuotedDate(StartDate.Text) + "" + AppHelper.FormatQuotedDate(EndDate.Text) + ""
                Dim strFilter As String = String.Empty
                If strWarehouseIDs.Length > 0 Then strFilter = "" + strWarehouseIDs + ""
                If strProviderIDs.Length > 0 Then
                    If strFilter.Length > 0 Then
                        strFilter = strFilter + "" + strProviderIDs + ""
                    Else
                        strFilter = "" + strProviderIDs + ""
                    End If
                End If
                If strSalePersonIDs.Length > 0 Then
                    If strFilter.Length > 0 Then
                        strFilter = strFilter + "" + strSalePersonIDs + ""
                    Else
                        strFilter = strFilter + "" + strSalePersonIDs + ""
                    End If
                End If
                If strFilter.Length > 0 Then DataAccess.ControlTypeName = DataAccess.ControlTypeName + "" + strFilter + ""
                ' Level-3 IDs appear twice in the text when present: once inside the combined
                ' filter and again here with their own dates.
                If strSalePersonIDs.Length > 0 Then DataAccess.ControlTypeName = DataAccess.ControlTypeName + "" + strSalePersonIDs + "" + AppHelper.FormatQuotedDate(StartDate.Text) + "" + AppHelper.FormatQuotedDate(EndDate.Text) + ""
            End If
            FormLauncher.OpenDetailPreview(Me, String.Empty, "", DataAccess.ControlTypeName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' F9 shows an information box with the feature code 147, and F10 opens ReportHelper's control
    ''' preview for this form.
    ''' </summary>
    Private Sub CostBreakdownForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate("Message_Hint_Have_Not_Permission") + CStr(147), TranslationModule.Translate("Title_Message_Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        If e.KeyCode = Keys.F10 Then ReportHelper.ShowControlPreview(Me, String.Empty)
    End Sub

End Class
