' Builds a two-level tree of categories for one site and one category, lets the user tick child
' rows, and hands the ticked rows' ids to the form returned by
' ServiceRegistry.GetRecordEditForm5() for processing. On load, columns are added first, then
' nodes are filled in unbound mode from either a SQL Server reader or an OleDb connection,
' depending on DataAccess.IsLocalMode. Check events keep the parent and sibling check states in
' step and recompute the figure shown in CountItem. Saving gathers the checked children into
' arr_id, passes that list on, then deletes the processed children and any top-level node they
' leave empty.
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Public NotInheritable Class TreeSelectionForm
    ''' <summary>
    ''' Site and category ids come from the constructor and are only read when the queries are
    ''' built, so they are fixed for the form's lifetime.
    ''' </summary>
    Dim _id_site As Integer
    Dim v_id_category As Integer
    ''' <summary>
    ''' Ids of checked child rows, read from the "Category_Name" column. It is cleared and refilled
    ''' on each save, and it is also used afterwards to decide which nodes to delete.
    ''' </summary>
    Dim arr_id As List(Of String)

    ''' <summary>
    ''' Cached column reference, set by getMappedCategories and refreshCategoriesAdded before the
    ''' child-level helpers read it. The helpers depend on it being assigned first.
    ''' </summary>
    Dim column_ts_arriv_category_name As TreeListColumn

    Public Sub New(ByVal id_site As Integer, ByVal id_category As Integer)

        ' Created before InitializeComponent, so the list exists before any handler wired up by
        ' the designer can run.
        arr_id = New List(Of String)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _id_site = id_site
        v_id_category = id_category
        ' The caption pairs the translated prefix with the site_name looked up by the id, with the
        ' id concatenated into the SQL text.
        Me.Text = TranslationModule.Translate("ADV") & " - " & DataAccess2.ExecuteScalarString("SELECT site_name FROM web_sites WHERE id = " & id_site.ToString())

    End Sub

    Private Sub frm_special_offer_FormClosed(ByVal sender As System.Object,
                                             ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the Load handler, so the size and position saved here
        ' are what the next opening of the form uses.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub frm_special_offer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 930, 600)
            ' Columns must exist before nodes are appended, because AppendNode fills the cell
            ' values by column position.
            Me.InitializeCategories(DataTree)
            Me.InitializeNewCategories(DataTree)
            ' Expanding before BestFitColumns, with BestFitVisibleOnly set, lets the widths
            ' account for child rows as well as root rows.
            DataTree.ExpandAll()
            DataTree.BestFitVisibleOnly = True
            DataTree.BestFitColumns()
        Catch ex As Exception
            ' Any load failure is shown as a timed alert rather than closing the form, so the tree
            ' may be left partly filled.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs in Finally, so the form and menu are translated even when loading fails.
            TranslationModule.TranslateForm(Me, MenuBarManager, Nothing)
        End Try
    End Sub

    Private Sub InitializeCategories(ByVal treelistcategory As TreeList)
        ' Columns are declared in a fixed order, index 0 to 12. Node value arrays in
        ' InitializeNewCategories rely on this order: a root row fills indices 0 to 4, and a child
        ' row leaves 0 to 4 empty and fills 5 to 12.
        GridHelper.AddTreeListColumn(DataTree, "category", "category", False, 0, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "supported", "supported", True, 1, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "Shop", "Shop", True, 2, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "Inventory", "Inventory", True, 3, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "Category_ID", "category_id", False, 4, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "Category_Name", "English EU", False, 5, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "English NL", "English NL", True, 6, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "English EU", "English EU", True, 7, 0, 0)
        GridHelper.AddTreeListColumn(DataTree, "English UK", "English UK", True, 8, 1, 80)
        GridHelper.AddTreeListColumn(DataTree, "English DE", "English DE", True, 9, 1, 80)
        GridHelper.AddTreeListColumn(DataTree, "English IT", "English IT", True, 10, 1, 80)
        GridHelper.AddTreeListColumn(DataTree, "French FR", "French FR", True, 11, 1, 80)
        GridHelper.AddTreeListColumn(DataTree, "Arrival_Category_Name", "Arrival_Category_Name", True, 12, 0, 0)
    End Sub

    Private Sub InitializeNewCategories(ByVal treelistcategory As TreeList)
        Dim dr As SqlClient.SqlDataReader = Nothing, dr_holder As SqlClient.SqlDataReader = Nothing
        Dim dr_act As OleDbDataReader = Nothing, dr_holder_act As OleDbDataReader = Nothing
        Try
            ' BeginUnboundLoad is matched by EndUnboundLoad in the Finally block, so the tree
            ' leaves load mode even if a query throws.
            treelistcategory.BeginUnboundLoad()
            treelistcategory.RootValue = 0
            Dim id_node As TreeListNode
            Dim parent_node As TreeListNode = Nothing
            Dim db As String = "WebShop"
            ' In local mode the outer query reads site_category from the WebShopArchive database
            ' instead of WebShop.
            If DataAccess.IsLocalMode Then db = "WebShopArchive"
            ' Root query: one row per distinct arrival category linked to supported site_category
            ' rows for this site and category, ordered by English_EU. The text is kept in
            ' DataAccess.BaseUrl and passed to whichever reader branch runs below.
            DataAccess.BaseUrl = "SELECT DISTINCT ac.id, ac.Arrival_Category_Name, ac.English_NL, ac.English_EU, ac.English_UK " &
                       "FROM [" & db & "].[dbo].[site_category] sc " &
                       "left outer join " & DataAccess.BuildQualifiedPath("MyWeb", "arriv_categories") &
                       " ac on sc.Arrival_Category_ID=ac.id " &
                       "WHERE sc.site_Id = " & _id_site.ToString & " AND sc.supported = '" & DataAccess.Yes2 &
                       "' AND sc.category_id = " & v_id_category.ToString &
                       " ORDER BY ac.English_EU ASC"
            If DataAccess.IsLocalMode Then
                dr = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, DataAccess.BaseUrl, True)
                If dr.HasRows Then
                    Do While (dr.Read())
                        ' With parent_node left as Nothing, every row of the outer query becomes a
                        ' top-level node. Its five values fill the first five columns, so ac.id
                        ' lands in the "category" column, which getMappedCategoriesChild later
                        ' copies to TextEdit1.
                        id_node = treelistcategory.AppendNode(New Object() {
                                                                      dr.Item(0), dr.Item(1), dr.Item(2), dr.Item(3), dr.Item(4)}, parent_node)
                        id_node.ImageIndex = 0
                        ' Child query, run once per root row, keyed by that row's arrival category
                        ' id (dr.Item(0)). It keeps only supported rows in the Shop section. It
                        ' overwrites DataAccess.BaseUrl, which is safe because the outer reader
                        ' has already been executed.
                        DataAccess.BaseUrl = "SELECT site_category.category_id, categories.Arrival_Name as 'Name', " &
                                   "categories.English_NL, categories.English_EU, categories.English_UK, " &
                                   "categories.English_DE, categories.English_IT, categories.French_FR " &
                                   "FROM [dbo].[site_category] " &
                                   "left outer join [MyWeb].[arriv_categories] categories on site_category.Arrival_Category_ID=categories.id " &
                                   "WHERE site_category.Arrival_Category_ID = " & dr.Item(0).ToString &
                                   " AND supported = '" & DataAccess.Yes2 &
                                   "' and Section='Shop' ORDER BY categories.English_EU ASC"
                        dr_holder = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, DataAccess.BaseUrl, True)
                        If dr_holder.HasRows Then
                            Do While (dr_holder.Read())
                                ' The five empty strings skip the root-only columns. The child's
                                ' category_id therefore lands in the "Category_Name" column, which
                                ' is the value collected into arr_id on save, and its last field
                                ' (French_FR) lands in "Arrival_Category_Name", which is used to
                                ' match siblings.
                                treelistcategory.AppendNode(New Object() {
                                                                        String.Empty, String.Empty, String.Empty, String.Empty,
                                                                        String.Empty, dr_holder.Item(0),
                                                                        dr_holder.Item(1),
                                                                        dr_holder.Item(2), dr_holder.Item(3),
                                                                        dr_holder.Item(4), dr_holder.Item(5),
                                                                        dr_holder.Item(6), dr_holder.Item(7)},
                                                            id_node.Id, 1, 1, 1)
                            Loop
                        End If
                        ' Each child reader is closed before the next outer row opens another one.
                        dr_holder.Close()
                    Loop
                End If
                dr.Close()
            Else
                ' Non-local mode runs the same root query text, built above, over
                ' DataAccess2.OleConnection. The child query below uses unqualified table names
                ' instead of the bracketed database paths used in the local branch.
                dr_act = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, DataAccess.BaseUrl, True)
                If dr_act.HasRows Then
                    Do While (dr_act.Read())
                        id_node = treelistcategory.AppendNode(New Object() {
                                                                      dr_act.Item(0), dr_act.Item(1), dr_act.Item(2), dr_act.Item(3), dr_act.Item(4)}, parent_node)
                        id_node.ImageIndex = 0
                        DataAccess.BaseUrl = "SELECT site_category.category_id, categories.Arrival_Name as Name, " &
                                   "categories.English_NL, categories.English_EU, categories.English_UK, " &
                                   "categories.English_DE, categories.English_IT, categories.French_FR " &
                                   "FROM site_category " &
                                   "left outer join arriv_categories categories on site_category.Arrival_Category_ID=categories.id " &
                                   "WHERE site_category.Arrival_Category_ID = " & dr_act.Item(0).ToString &
                                   " AND supported = '" & DataAccess.Yes2 &
                                   "' and Section='Shop' ORDER BY categories.English_EU ASC"
                        ' Same per-root child lookup as in the local branch, through the OleDb
                        ' connection.
                        dr_holder_act = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, DataAccess.BaseUrl, True)
                        If dr_holder_act.HasRows Then
                            Do While (dr_holder_act.Read())
                                treelistcategory.AppendNode(New Object() {
                                                                        String.Empty, String.Empty, String.Empty, String.Empty,
                                                                        String.Empty, dr_holder_act.Item(0),
                                                                        dr_holder_act.Item(1),
                                                                        dr_holder_act.Item(2), dr_holder_act.Item(3),
                                                                        dr_holder_act.Item(4), dr_holder_act.Item(5),
                                                                        dr_holder_act.Item(6), dr_holder_act.Item(7)},
                                                            id_node.Id, 1, 1, 1)
                            Loop
                        End If
                        dr_holder_act.Close()
                    Loop
                End If
                dr_act.Close()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Laden in cat ophalen mislukt: " & ex.Message.ToString(), 10000)
        Finally
            ' Closes any reader left open when an exception skipped the normal Close calls. The
            ' IsClosed checks avoid closing a reader twice.
            If dr_holder IsNot Nothing AndAlso Not dr_holder.IsClosed Then dr_holder.Close()
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If dr_holder_act IsNot Nothing AndAlso Not dr_holder_act.IsClosed Then dr_holder_act.Close()
            If dr_act IsNot Nothing AndAlso Not dr_act.IsClosed Then dr_act.Close()
            treelistcategory.EndUnboundLoad()
        End Try
    End Sub

    ''' <summary>
    ''' Recursive, so the state reaches every descendant, not just direct children. On a leaf the
    ''' loop body never runs.
    ''' </summary>
    Private Sub CheckAllChildNodes(ByVal node As TreeListNode, ByVal state As CheckState)
        For I As Integer = 0 To node.Nodes.Count - 1
            node.Nodes(I).CheckState = state
            CheckAllChildNodes(node.Nodes(I), state)
        Next
    End Sub

    ''' <summary>
    ''' Replaces the tree's DataSource with a DataView of the filled table. Any exception is
    ''' swallowed, leaving the previous DataSource in place.
    ''' </summary>
    Public Sub BindTree(ByVal treelist As TreeList, ByVal query As String)
        Try
            treelist.DataSource = DataAccess2.FillDataTable(query, "Columns").DefaultView
        Catch ex As Exception
        End Try
    End Sub

    Private Sub treelistcategory_AfterCheckNode(ByVal sender As Object, ByVal e As NodeEventArgs) _
        Handles DataTree.AfterCheckNode
        ' Only levels 0 and 1 are handled. Ticking a root cascades its state down; ticking a child
        ' can spread its state to matching siblings and then recomputes the parent.
        If e.Node.Level = 0 Then
            CheckAllChildNodes(e.Node, e.Node.CheckState)
        ElseIf e.Node.Level = 1 Then
            Dim objvarient_column As TreeListColumn = Me.DataTree.Columns("Arrival_Category_Name")
            ' Siblings are synced only when this node has a non-null, non-empty
            ' Arrival_Category_Name. Nodes without one change alone.
            If Not IsDBNull(e.Node.GetValue(objvarient_column)) AndAlso e.Node.GetValue(objvarient_column) <> String.Empty Then _
                CheckAllvarientChildNodes(e.Node.ParentNode, e.Node.CheckState, CStr(e.Node.GetValue(objvarient_column)))
            ' Run after the sibling sync, so the parent's state reflects every sibling just
            ' changed.
            NodeCheckingChangesTwoWay(e.Node.ParentNode)
        End If
        ' The counter is recomputed on every check change at any level.
        updateCounter()
        DataTree.Refresh()
    End Sub

    ''' <summary>
    ''' Compares each direct child of the given parent against the value. Null cells are skipped
    ''' before comparing, and the node that raised the event is included in the loop.
    ''' </summary>
    Private Sub CheckAllvarientChildNodes(ByVal node As TreeListNode, ByVal state As CheckState, value As String)
        For I As Integer = 0 To node.Nodes.Count - 1
            If Not IsDBNull(node.Nodes(I).GetValue("Arrival_Category_Name")) AndAlso node.Nodes(I).GetValue("Arrival_Category_Name") = value Then
                node.Nodes(I).CheckState = state
            End If
        Next
    End Sub

    Private Sub NodeCheckingChangesTwoWay(ByVal node As TreeListNode)
        ' The parent becomes Checked only when every child is checked, and otherwise Unchecked; it
        ' is never set to Indeterminate. For example, 3 of 4 children checked gives Unchecked, and
        ' 4 of 4 gives Checked. A node with no children counts 0 = 0 and becomes Checked.
        If (node.Nodes.Count = countnumberofchildnotesunderroot(node)) Then
            node.CheckState = CheckState.Checked
        Else
            node.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Counts only direct children whose state is exactly Checked; Indeterminate children are not
    ''' counted. Any exception yields 0.
    ''' </summary>
    Private Function countnumberofchildnotesunderroot(ByVal node As TreeListNode) As Integer
        Try
            Dim countnoofchild As Integer = 0
            For I As Integer = 0 To node.Nodes.Count - 1
                If node.Nodes(I).CheckState = CheckState.Checked Then
                    countnoofchild = countnoofchild + 1
                End If
            Next
            Return countnoofchild
        Catch
            Return 0
        End Try
    End Function

#Region "Menu Items"
    Private Sub ExpandAllNodes(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandItem.ItemClick
        DataTree.ExpandAll()
    End Sub

    Private Sub CollapseAllNodes(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseItem.ItemClick
        DataTree.CollapseAll()
    End Sub

    Private Sub CheckAllNodes(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        ' The counter is recomputed after a bulk check, the same as after single-node checks.
        DataTree.CheckAll()
        updateCounter()
    End Sub

    Private Sub UncheckAllNodes(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        DataTree.UncheckAll()
        updateCounter()
    End Sub
#End Region

    Private Sub updateCounter()
        Try
            Dim counted_categories As Integer = 0
            ' Sums the checked direct children of each top-level node; checked roots themselves
            ' are not counted. For example, roots with 3 and 1 checked children give 4.
            For i As Integer = 0 To DataTree.Nodes.Count - 1
                If DataTree.Nodes(i).Level = 0 Then
                    counted_categories += countChildren(DataTree.Nodes(i))
                End If
            Next
            CountItem.Caption = counted_categories.ToString
        Catch
            ' "Laden" doubles as a sentinel: refreshCategories refuses to save while CountItem
            ' shows it.
            CountItem.Caption = "Laden"
        End Try
    End Sub

    Private Function countChildren(ByVal node As TreeListNode) As Integer
        Try
            Dim countnoofchild As Integer = 0
            For I As Integer = 0 To node.Nodes.Count - 1
                If node.Nodes(I).CheckState = CheckState.Checked Then
                    countnoofchild = countnoofchild + 1
                End If
            Next
            Return countnoofchild
        Catch
            Return 0
        End Try
    End Function

    Private Sub refreshCategories(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' The button is disabled for the whole save and re-enabled in Finally, including on
            ' the early Return below.
            SaveItem.Enabled = False
            If CountItem.Caption = "Laden" Then
                XtraMessageBox.Show(TranslationModule.Translate("Please wait for the form to finish loading categories"), TranslationModule.Translate("Kon niet zijn"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' arr_id must be filled before it is handed over, and the nodes are removed only after
            ' ProcessCategories has run, because refreshCategoriesAdded uses the same arr_id to
            ' pick what to delete.
            getMappedCategories()
            ServiceRegistry.GetRecordEditForm5().ReplaceExisting = True
            ServiceRegistry.GetRecordEditForm5().CategoryIds = arr_id
            ServiceRegistry.GetRecordEditForm5().ProcessCategories()
            refreshCategoriesAdded()
            ' Recounts after deletion, so the caption reflects the rows still left in the tree.
            updateCounter()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Zowel nieuwe als oude categorie"), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), "Kon niet zijn")
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Deletes top-level nodes that have no children left. Nodes are gathered first and deleted
    ''' afterwards, because deleting inside the index loop would shift DataTree.Nodes.
    ''' </summary>
    Private Sub removeAllSelectedCategories()
        Try
            Dim current_node As TreeListNode
            Dim nodes_to_collapse As New List(Of TreeListNode)
            For i As Integer = 0 To DataTree.Nodes.Count - 1
                If DataTree.Nodes(i).Level = 0 Then
                    current_node = DataTree.Nodes(i)
                    If current_node.Nodes.Count = 0 Then
                        nodes_to_collapse.Add(DataTree.Nodes(i))
                    End If
                End If
            Next
            If nodes_to_collapse.Count > 0 Then
                removeAllSelectedCategories(nodes_to_collapse)
            End If
        Catch
        End Try
    End Sub

    Private Sub getMappedCategories()
        ' Cleared first, so ids from an earlier save do not carry over.
        arr_id.Clear()
        column_ts_arriv_category_name = DataTree.Columns.ColumnByName("Category_Name")
        For i As Integer = 0 To DataTree.Nodes.Count - 1
            If DataTree.Nodes(i).Level = 0 Then
                getMappedCategoriesChild(DataTree.Nodes(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each checked child adds its id to arr_id. TextEdit1 is overwritten with the root's
    ''' "category" value for every checked child, so it ends up holding the value from the last root
    ''' visited that has a checked child.
    ''' </summary>
    Private Sub getMappedCategoriesChild(ByVal rootnode As TreeListNode)
        Dim col As TreeListColumn = DataTree.Columns.ColumnByName("category")
        For i As Integer = 0 To rootnode.Nodes.Count - 1
            If rootnode.Nodes(i).CheckState = CheckState.Checked Then
                ServiceRegistry.GetRecordEditForm5().TextEdit1.Text = CStr(rootnode.GetValue(col))
                arr_id.Add(CStr(rootnode.Nodes(i).GetValue(column_ts_arriv_category_name)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes processed children before the empty-root sweep, so roots emptied by this save are
    ''' removed in the same pass. Exceptions are swallowed, which can leave the tree only partly
    ''' pruned.
    ''' </summary>
    Private Sub refreshCategoriesAdded()
        Try
            column_ts_arriv_category_name = DataTree.Columns.ColumnByName("Category_Name")
            For i As Integer = 0 To DataTree.Nodes.Count - 1
                If DataTree.Nodes(i).Level = 0 Then
                    removeAllSelectedCategoriesChild(DataTree.Nodes(i))
                End If
            Next
            removeAllSelectedCategories()
        Catch
        End Try
    End Sub

    Private Sub removeAllSelectedCategoriesChild(ByVal rootnode As TreeListNode)
        Try
            Dim nodes_to_collapse As New List(Of TreeListNode)
            For i As Integer = 0 To rootnode.Nodes.Count - 1
                ' A child is removed only if it is still checked and its id is in arr_id; both
                ' conditions are evaluated because And does not short-circuit.
                If ((rootnode.Nodes(i).CheckState = CheckState.Checked) And
                    (arr_id.Contains(CStr(rootnode.Nodes(i).GetValue(column_ts_arriv_category_name))))) Then
                    nodes_to_collapse.Add(rootnode.Nodes(i))
                End If
            Next
            If nodes_to_collapse.Count > 0 Then
                removeAllSelectedCategories(nodes_to_collapse)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Single-node overload; it deletes the node, refreshes the tree, and ignores any failure.
    ''' </summary>
    Private Sub removeAllSelectedCategories(ByVal rootnode As TreeListNode)
        Try
            DataTree.DeleteNode(rootnode)
            DataTree.Refresh()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every node in the list, then refreshes once. A failure partway through stops the
    ''' loop, and the earlier deletions stand.
    ''' </summary>
    Private Sub removeAllSelectedCategories(ByVal rootnodes As List(Of TreeListNode))
        Try
            For Each rootnode As TreeListNode In rootnodes
                DataTree.DeleteNode(rootnode)
            Next
            DataTree.Refresh()
        Catch
        End Try
    End Sub

    Private Sub ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckAllMenu.Click
        ' The handler reuses the bar-item logic; the Nothing arguments are never read there.
        CheckAllNodes(Nothing, Nothing)
    End Sub

    Private Sub UnselectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles UncheckAllMenu.Click
        UncheckAllNodes(Nothing, Nothing)
    End Sub

    Private Sub ExpandAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ExpandAllMenu.Click
        DataTree.ExpandAll()
    End Sub

    Private Sub CollapseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CollapseAllMenu.Click
        DataTree.CollapseAll()
    End Sub

    Private Sub RefreshMenuStripItem_Click(sender As Object, e As EventArgs) Handles SaveMenu.Click
        ' Routes the context menu to the same save path, including its "Laden" check and button
        ' disabling.
        refreshCategories(Nothing, Nothing)
    End Sub

    Private Sub treelist_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) _
        Handles DataTree.MouseDown
        ' Moves focus to the node under the pointer on any mouse button. A press that hits no node
        ' leaves the focus unchanged.
        Dim hi As TreeListHitInfo = Me.DataTree.CalcHitInfo(New Point(e.X, e.Y))
        If (hi IsNot Nothing) AndAlso (hi.Node IsNot Nothing) Then
            Me.DataTree.FocusedNode = hi.Node
        End If
    End Sub

End Class
