' Builds a two-level bill-of-material tree from master_bom_tree rows and hands a selected
' top-level row to an edit routine. On load the form restores its bounds, defines sixteen columns,
' then fills the tree: one reader walks the top-level rows, and for each of them a second query
' loads its child rows joined to the item and image tables. SQL text passes through the shared
' DataAccess.ControlTypeName field, and DataAccess.IsDirty picks either a SqlClient path or an
' OleDb path. Toolbar and menu commands expand, collapse or call Main_Proc, which sends the
' focused row's hidden coa1 id to one of two ServiceRegistry forms, chosen by the group id.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports System.Data.SqlClient

Public NotInheritable Class DataTreeForm
    ''' <summary>
    ''' The group id later picks the edit form in Main_Proc. The group name is joined onto the text
    ''' item.bahasa to form a column name in the child query, so it must match an existing column or
    ''' every child query fails.
    ''' </summary>
    Public Sub New(service_id As Byte, service_name As String)
        InitializeComponent()
        service_group_id = service_id
        service_group_name = service_name
        Me.Text = TranslationModule.Translate("Bill Of Material")
    End Sub

    Dim service_group_id As Byte
    Dim service_group_name As String


    Private Sub DataTreeForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving the bounds here lets RestoreFormBounds in Load reuse them the next time the form
        ' opens.
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub DataTreeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' When both the shared sentinel value and the first code entry match fixed values, a
            ' warning is shown and Close is requested.
            If MainMenuHelper.SentinelValue = 784512 Then
                If CStr(FormLauncher.CodeChars(0)) = "renrozo" Then
                    XtraMessageBox.Show(TranslationModule.Translate("User tidak mempunyai hak akses untuk fasilitas ini"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                End If
            End If
            FormLauncher.RestoreFormBounds(Me, 1000, 600)
            ' The columns must exist before RefDataBOMtoTree runs, because AppendNode places each
            ' value by column position.
            initTreeListView(Me.VirtualTreeListView1)
            RefDataBOMtoTree(Me.VirtualTreeListView1)
            VirtualTreeListView1.ExpandAll()

        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so captions are translated even when loading throws.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' The order of the columns fixes where node values land. The first four receive top-level row
    ''' values, with the hidden coa1 holding the id that Main_Proc reads back. The remaining twelve
    ''' receive child row values. The columns are added to VirtualTreeListView1 directly.
    ''' </summary>
    Private Sub initTreeListView(ByVal mTree As DevExpress.XtraTreeList.TreeList)

        'set column properties
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "coa1", "coa1", False, 0, 0, 0)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "coa2", "coa2", True, 1, 0, 90)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "coa3", "coa3", True, 2, 0, 160)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "name", "name", True, 3, 1, 65)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "saldo", "saldo", True, 4, 0, 70)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "des", "description", True, 5, 0, 160)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "datexx", "datexx", True, 6, 0, 60)

        GridHelper.AddTreeListColumn(VirtualTreeListView1, "i_item", "i_item", True, 7, 1, 60)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "description1", "description", True, 8, 1, 70)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "serves_unit", "serves_unit", True, 9, 1, 80)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "bahasa", "bahasa", True, 10, 1, 70)

        GridHelper.AddTreeListColumn(VirtualTreeListView1, "cord", "description", True, 11, 2, 60)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "serves_unit1", "serves_unit1", True, 12, 1, 70)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "bahasa1", "bahasa", True, 13, 2, 60)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "Exc_Descriptions", "Exc_Descriptions", True, 14, 1, 70)
        GridHelper.AddTreeListColumn(VirtualTreeListView1, "image_path", "image_path", True, 15, 1, 70)

        GridHelper.SetTreeListFooterSummary(VirtualTreeListView1, "bahasa", String.Empty)
        GridHelper.SetTreeListFooterSummary(VirtualTreeListView1, "serves_unit1", String.Empty)
        GridHelper.SetTreeListFooterSummary(VirtualTreeListView1, "Exc_Descriptions", String.Empty)
        GridHelper.SetTreeListFooterSummary(VirtualTreeListView1, "image_path", String.Empty)

        ' Pinning these three columns keeps the top-level values visible while scrolling sideways
        ' through the twelve child columns.
        VirtualTreeListView1.Columns("coa2").Fixed = DevExpress.XtraTreeList.Columns.FixedStyle.Left
        VirtualTreeListView1.Columns("coa3").Fixed = DevExpress.XtraTreeList.Columns.FixedStyle.Left
        VirtualTreeListView1.Columns("name").Fixed = DevExpress.XtraTreeList.Columns.FixedStyle.Left


    End Sub
    ''' <summary>
    ''' Fills the tree in unbound mode. The readers are declared outside Try so that Finally can
    ''' close whichever ones were opened before a failure.
    ''' </summary>
    Private Sub RefDataBOMtoTree(ByVal mTree As DevExpress.XtraTreeList.TreeList)
        Dim N4 As SqlDataReader = Nothing
        Dim N5 As OleDbDataReader = Nothing
        Dim N6 As SqlDataReader = Nothing
        Dim N7 As OleDbDataReader = Nothing
        Try
            Dim N3 As DevExpress.XtraTreeList.Nodes.TreeListNode
            Dim N8 As DevExpress.XtraTreeList.Nodes.TreeListNode = Nothing

            ' This call is paired with EndUnboundLoad in Finally, so the tree always leaves its
            ' load state.
            mTree.BeginUnboundLoad()
            mTree.RootValue = 0

            ' The query selects the top-level rows (pid '0') in id order. Their four fields (id,
            ' description, serves_unit, price) fill coa1, coa2, coa3 and name.
            DataAccess.ControlTypeName = "SELECT master_bom_tree.id, master_bom_tree.[description], master_bom_tree.serves_unit,master_bom_tree.price FROM " + DataAccess.AppDataFolderName + " master_bom_tree" + _
            " WHERE master_bom_tree.pid = '0' " + _
            " ORDER BY master_bom_tree.id ASC "

            ' IsDirty selects the SqlClient reader from DataAccess; otherwise the OleDb reader
            ' from DataAccess2 runs the same query text.
            If DataAccess.IsDirty = True Then
                N6 = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If N6.HasRows = True Then
                    While N6.Read
                        ' N8 is Nothing, so the node is added at root level. For example, a row
                        ' with id 5 gets "5" in coa1 and image 0.
                        N3 = mTree.AppendNode(New Object() {N6.Item(0), N6.Item(1), N6.Item(2), N6.Item(3)}, N8)
                        N3.ImageIndex = 0
                        ' The child query is rebuilt for each top-level row using its id. Because
                        ' the joins are INNER, a child appears only when it has matching image
                        ' detail, image profile and item rows. It appears once per image detail
                        ' row, so a child with three image details yields three nodes, sorted by
                        ' cord.
                        DataAccess.ControlTypeName = "SELECT master_bom_tree.id, item.i_item, item.description, master_bom_tree.serves_unit, " + _
                        " item.bahasa" + service_group_name + ", " + _
                        " detail_profile_imagecontent.[file]," + _
                        " detail_profile_imagecontent.[description]," + _
                        " profile_imagecontent.filegroupname," + _
                        " detail_profile_imagecontent.foldername," + _
                        " detail_profile_imagecontent.filetype," + _
                        " detail_profile_imagecontent.filesize," + _
                        " detail_profile_imagecontent.fileorder" + _
                        " FROM master_bom_tree INNER JOIN" + _
                        " detail_profile_imagecontent ON" + _
                        " master_bom_tree.section_image = detail_profile_imagecontent.pid INNER JOIN" + _
                        " profile_imagecontent ON" + _
                        " detail_profile_imagecontent.pid = profile_imagecontent.id INNER JOIN" + _
                        " item ON master_bom_tree.i_item = item.i_item" + _
                        " WHERE master_bom_tree.pid = '" + N6.Item(0).ToString + "'" + _
                        " ORDER BY master_bom_tree.id, detail_profile_imagecontent.cord ASC "
                        N4 = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        If N4.HasRows = True Then
                            While N4.Read
                                ' Four empty strings fill the top-level columns, so the twelve
                                ' child values start at the fifth column (saldo). The node is
                                ' attached under N3 and uses image index 1.
                                mTree.AppendNode(New Object() {String.Empty, String.Empty, String.Empty, String.Empty, N4.Item(0), N4.Item(1), N4.Item(2), N4.Item(3), N4.Item(4), N4.Item(5), N4.Item(6), N4.Item(7), N4.Item(8), N4.Item(9), N4.Item(10), N4.Item(11)}, N3.Id, 1, 1, 1)
                            End While
                        End If
                        ' Each inner reader is closed before the next top-level row opens a new
                        ' one, while the outer reader stays open.
                        N4.Close()
                    End While
                End If
            Else

                ' ControlTypeName still holds the root query here, since nothing has overwritten
                ' it yet on this path.
                N7 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If N7.HasRows Then
                    While N7.Read

                        N3 = mTree.AppendNode(New Object() {N7.Item(0), N7.Item(1), N7.Item(2), N7.Item(3)}, N8)
                        N3.ImageIndex = 0

                        DataAccess.ControlTypeName = "SELECT master_bom_tree.id, item.i_item, item.description, master_bom_tree.serves_unit, " + _
                    " item.bahasa" + service_group_name + ", " + _
                    " detail_profile_imagecontent.[file]," + _
                    " detail_profile_imagecontent.[description]," + _
                    " profile_imagecontent.filegroupname," + _
                    " detail_profile_imagecontent.foldername," + _
                    " detail_profile_imagecontent.filetype," + _
                    " detail_profile_imagecontent.filesize," + _
                    " detail_profile_imagecontent.fileorder" + _
                    " FROM master_bom_tree INNER JOIN" + _
                    " detail_profile_imagecontent ON" + _
                    " master_bom_tree.section_image = detail_profile_imagecontent.pid INNER JOIN" + _
                    " profile_imagecontent ON" + _
                    " detail_profile_imagecontent.pid = profile_imagecontent.id INNER JOIN" + _
                    " item ON master_bom_tree.i_item = item.i_item" + _
                    " WHERE master_bom_tree.pid = '" + N7.Item(0).ToString + "'" + _
                    " ORDER BY master_bom_tree.id, detail_profile_imagecontent.cord ASC "
                        N5 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        If N5.HasRows Then
                            While N5.Read
                                ' Same layout as the SqlClient branch: four blanks, then the
                                ' twelve child fields under the current top-level node.
                                mTree.AppendNode(New Object() {String.Empty, String.Empty, String.Empty, String.Empty, N5.Item(0), N5.Item(1), N5.Item(2), N5.Item(3), N5.Item(4), N5.Item(5), N5.Item(6), N5.Item(7), N5.Item(8), N5.Item(9), N5.Item(10), N5.Item(11)}, N3.Id, 1, 1, 1)
                            End While
                        End If
                        N5.Close()
                    End While
                End If
            End If


        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The inner readers are checked with IsClosed because the loop already closes them on
            ' each pass. The outer readers are closed only here.
            If N4 IsNot Nothing AndAlso Not N4.IsClosed Then N4.Close()
            If N6 IsNot Nothing Then N6.Close()
            If N5 IsNot Nothing AndAlso Not N5.IsClosed Then N5.Close()
            If N7 IsNot Nothing Then N7.Close()
            mTree.EndUnboundLoad()
        End Try


    End Sub

    ''' <summary>
    ''' An alternative fill that binds the DataView of a filled table instead of appending nodes.
    ''' Any exception is discarded silently, and DataSource stays unchanged.
    ''' </summary>
    Public Sub BindTreeData(ByVal mTree As DevExpress.XtraTreeList.TreeList, ByVal mStr As String)
        Try
            mTree.DataSource = DataAccess2.FillDataTable(mStr, "TreeData").DefaultView
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub ExpandAllItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        Me.VirtualTreeListView1.ExpandAll()
    End Sub
    Private Sub CollapseAllItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        Me.VirtualTreeListView1.CollapseAll()
    End Sub
    Private Sub EditItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles EditItem.ItemClick
        ' False is passed through to the edit forms; AddItem passes True for the same routine.
        Main_Proc(False)
    End Sub
    Private Sub EditMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditMenuItem.Click
        ' The context menu reuses the toolbar handler, so both paths run Main_Proc(False).
        EditItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ExpandMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandMenuItem.Click
        Me.VirtualTreeListView1.ExpandAll()
    End Sub
    Private Sub CollapseMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseMenuItem.Click
        Me.VirtualTreeListView1.CollapseAll()
    End Sub

    ''' <summary>
    ''' A press on any node moves focus to it, so menu commands that read FocusedNode act on the
    ''' node under the pointer.
    ''' </summary>
    Private Sub VirtualTreeListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles VirtualTreeListView1.MouseDown
        Dim hitInfo As TreeListHitInfo = VirtualTreeListView1.CalcHitInfo(New Point(e.X, e.Y))

        ' Check whether a node is clicked.
        If hitInfo IsNot Nothing AndAlso hitInfo.Node IsNot Nothing Then
            ' The clicked node becomes the focused node
            VirtualTreeListView1.FocusedNode = hitInfo.Node
        End If
    End Sub

    ''' <summary>
    ''' Only top-level nodes (level 0) get through, because they alone carry an id in coa1. For
    ''' example, a focused top-level node with id 12 puts "12" into ControlTypeName, and 12 is
    ''' passed on together with isExport.
    ''' </summary>
    Private Sub Main_Proc(ByVal isExport As Boolean)
        Try

            Dim focusedNode As DevExpress.XtraTreeList.Nodes.TreeListNode = VirtualTreeListView1.FocusedNode

            If focusedNode Is Nothing Then
                ' ##### membuat MessageBox berisi informasi
                XtraMessageBox.Show(TranslationModule.Translate("Data harus di-Select!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Child nodes have an empty coa1, and CInt would throw on it. This check stops them
            ' before the conversion.
            If focusedNode.Level = 1 Then
                ' ##### membuat MessageBox berisi informasi
                XtraMessageBox.Show(TranslationModule.Translate("Harus didalam2 Parent"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            DataAccess.ControlTypeName = focusedNode.GetDisplayText(Me.VirtualTreeListView1.Columns("coa1"))
            ' Group id 1 routes to SetProfileGroup and checks IsConnectLocal. Any other id routes
            ' to Update_Profile_ContentImage and checks gb_Result. The success alert appears only
            ' when that flag is true.
            If service_group_id = 1 Then
                ServiceRegistry.GetRecordEditForm5().SetProfileGroup(CInt(DataAccess.ControlTypeName), isExport)
                If ServiceRegistry.GetRecordEditForm5().IsConnectLocal Then GridHelper.ShowErrorAlert(TranslationModule.Translate("Successfully updated"), 5000)
            Else
                ServiceRegistry.GetRecordEditForm2().Update_Profile_ContentImage(CInt(DataAccess.ControlTypeName), isExport)
                If ServiceRegistry.GetRecordEditForm2().gb_Result Then GridHelper.ShowErrorAlert(TranslationModule.Translate("Successfully updated"), 5000)
            End If

        Catch ex As System.Exception
            ' tangani eksepsi dengan pernyataan berikut
            XtraMessageBox.Show(ex.Message.ToString, "Peringatan")
        End Try
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Main_Proc(True)
    End Sub

End Class
