' A window for maintaining a tree of application records and their versions. VLoad reads the rows
' flagged isTree=1 and builds an unbound tree under a synthetic root keyed -1. It attaches each
' node to its parent level by level, and tags it with the version found in a server table.
' Focusing a node fills the details grid and the edit fields through CategoryTree_AfterFocusNode,
' which the add, save, remove, refresh and delete handlers also call directly after they write to
' the database. DataAccess.ControlTypeName serves as a shared holder for SQL text. The Tag and
' TabIndex of EditButton carry the target selection that RefreshButton_Click reads.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public NotInheritable Class TreeRecordForm
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Saves the window bounds for the next RestoreFormBounds in VLoad, then clears the
    ''' registration that VLoad made, so the registry no longer refers to this closed form.
    ''' </summary>
    Private Sub TreeRecordForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetTreeRecordForm(Nothing)
    End Sub
    ''' <summary>
    ''' Set only by ShowRootItem_ItemClick, which stores the root node here before filtering.
    ''' </summary>
    Dim VFocusedNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Nothing
    ''' <summary>
    ''' Holds the node most recently appended during VLoad, so VLoad can keep the root reference and
    ''' set image and tag values on each new node.
    ''' </summary>
    Dim VAddedNode As DevExpress.XtraTreeList.Nodes.TreeListNode
    ''' <summary>
    ''' After the tree is built, the Tag and TabIndex of EditButton are reset to the "nothing
    ''' chosen" state that RefreshButton_Click treats as no target (empty Tag with TabIndex 1).
    ''' </summary>
    Private Sub TreeRecordForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            VLoad()
            EditButton.Text = "تعديل"
            EditButton.Tag = String.Empty
            EditButton.TabIndex = 1

        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch on every call, so any nodes hidden by ShowRootItem become
    ''' visible again. A wait form stays up for the whole build, and the Finally block closes it
    ''' even on failure.
    ''' </summary>
    Private Sub VLoad()
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            ServiceRegistry.SetTreeRecordForm(Me)
            FormLauncher.RestoreFormBounds(Me, 980, 700)
            ' Only rows with isTree=1 become nodes. Other rows stay in the table, but this window
            ' never shows them.
            Dim dtTmp As DataTable = RemoteSync.LoadSortedTree("Select * from tbl_2application where isTree=1", String.Empty)
            ' Finds the deepest canTree level, which sets how many level passes the loop below
            ' makes. If no rows are returned, maxTmp stays 0 and only the root is added.
            Dim maxTmp As Integer = 0
            For Each row In dtTmp.Rows
                If row("canTree") > maxTmp Then
                    maxTmp = row("canTree")
                End If
            Next
            CategoryTree.Columns.Clear()
            ' The key column is hidden (width 0), and only the label column is shown, at width
            ' 600.
            GridHelper.AddTreeListColumn(CategoryTree, "Id_tree", "Id_tree", False, 0, 0, 0)
            GridHelper.AddTreeListColumn(CategoryTree, "label", "label", True, 1, 0, 600)
            ' FindNodeByKeyID looks nodes up by Id_tree through this key, both for parent lookups
            ' during loading and for refocusing after a save.
            CategoryTree.KeyFieldName = "Id_tree"
            With CategoryTree
                CategoryTree.ClearNodes()
                CategoryTree.BeginUnboundLoad()
                CategoryTree.RootValue = 0
                Dim MROOT As TreeListNode = Nothing
                ' The synthetic root gets key -1. hasMainFocused and several handlers test for -1
                ' to tell the root apart from real records.
                VAddedNode = .AppendNode(New Object() {-1, "Application"}, MROOT)
                VAddedNode.ImageIndex = 0
                MROOT = VAddedNode
                Dim parentNode As TreeListNode = Nothing

                ' Loads the server table and keys it by Url_Server_C. The Find below looks up each
                ' record's Id_tree in that column, so a match means a version exists for that
                ' record.
                DataAccess.ControlTypeName = "App_MainDownload_Servers"
                Dim T2 As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "Db_Server_C")
                T2.PrimaryKey = New DataColumn() {T2.Columns("Url_Server_C")}
                Dim i As Integer = 1
                ' Adds rows one canTree level at a time, so a parent at a lower level already
                ' exists when its children are placed. For example, a level-2 row whose Main
                ' points to a level-1 row finds its parent. A level-1 row whose Main points to a
                ' level-2 row finds nothing on that pass and is skipped for good.
                While i <= maxTmp
                    Dim dtFmt As DataRow
                    For Each dtFmt In dtTmp.Rows
                        If dtFmt("canTree") = i Then
                            ' Main=0 marks a top-level record, which hangs directly under the
                            ' synthetic root. Any other Main value is looked up as the parent's
                            ' Id_tree.
                            If dtFmt("Main") = 0 Then
                                parentNode = MROOT
                            Else
                                parentNode = CategoryTree.FindNodeByKeyID(dtFmt("Main"))
                            End If
                            ' Rows whose parent was not found (parent filtered out by isTree, or
                            ' not yet placed because of the level order) are silently left out of
                            ' the tree.
                            If Not parentNode Is Nothing Then
                                Dim rowFind As DataRow = T2.Rows.Find(dtFmt("Id_tree"))
                                Dim Appearanc As Integer
                                Dim ImageIndexx As Integer
                                ' No server row gives version 0 and image 3. A match gives that
                                ' row's version and image 2. For example, a record with version 5
                                ' on the server shows the label, the marker text, "5" and a
                                ' trailing space.
                                If rowFind Is Nothing Then
                                    Appearanc = 0
                                    ImageIndexx = 3
                                Else
                                    Appearanc = rowFind("version")
                                    ImageIndexx = 2
                                End If
                                ' The label gets the marker text plus the version appended.
                                ' VUpdateFocusedLabel later finds that marker with LastIndexOf to
                                ' replace only the version part.
                                VAddedNode = .AppendNode(New Object() {dtFmt("Id_tree"), dtFmt("label") & " الاصدار الفعلي " & Appearanc & " "}, parentNode.Id, 0, ImageIndexx, 1)
                                ' The version is also kept in Tag. expandNodes compares this value
                                ' to hide nodes, and it is set only here, so it reflects the last
                                ' VLoad.
                                VAddedNode.Tag = Appearanc
                                VAddedNode.ImageIndex = ImageIndexx
                                VAddedNode.SelectImageIndex = 1
                            End If
                        End If
                    Next
                    i += 1
                End While
                ' Ends the unbound load before expanding and best-fitting, so the layout is
                ' computed once over the complete tree.
                CategoryTree.EndUnboundLoad()
                CategoryTree.ExpandAll()
                CategoryTree.BestFitVisibleOnly = True
                CategoryTree.BestFitColumns()
            End With

        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Re-reads the focused record's version from tbl_2application and rewrites only the tail of
    ''' its label. The node's Tag is not changed here. If nothing is focused, the exception is
    ''' caught and shown as an alert.
    ''' </summary>
    Private Sub VUpdateFocusedLabel()
        Try
            Dim VFocusedNodeTmp As DevExpress.XtraTreeList.Nodes.TreeListNode = CategoryTree.FocusedNode
            DataAccess.ControlTypeName = "select version from tbl_2application where Id_tree=" & VFocusedNodeTmp.GetValue("Id_tree") & " "
            Dim VFocusedNodeTmp2 As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Dim tmpOn As String
            tmpOn = VFocusedNodeTmp.GetValue("label")
            ' The label is cut at the last marker occurrence. For "X" + marker + "3 " with a new
            ' version of 4, the result is "X" + marker + "4 ". The root label "Application" has no
            ' marker, so it falls to the alert branch.
            Dim Pos1 As Integer = tmpOn.LastIndexOf(" الاصدار الفعلي ")
            If Pos1 > -1 Then
                tmpOn = tmpOn.Substring(0, Pos1) & " الاصدار الفعلي " & VFocusedNodeTmp2.ToString & " "
                VFocusedNodeTmp.SetValue("label", tmpOn)
            Else
                GridHelper.ShowTimedAlert("يرجى تحديث البيانات", 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one insert per target row of tbl_2application, confirms the count with the user, and
    ''' runs the batch. On success it refreshes the focused label and the details panel.
    ''' </summary>
    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        Try
            If Not hasMainFocused() Then
                XtraMessageBox.Show("برجاء اختيار صف من القائمة", "تنبيه", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Dim VFocusedNodeTmp As DevExpress.XtraTreeList.Nodes.TreeListNode = CategoryTree.FocusedNode
                ' An empty Tag together with TabIndex 1 is the unselected state set in the Load
                ' handler. Any other combination counts as a chosen target.
                If EditButton.Tag.Length = 0 And EditButton.TabIndex = 1 Then
                    XtraMessageBox.Show(TranslationModule.Translate("برجاء اختيار صف برنامج مراد تحديثه"), TranslationModule.Translate("تنبيه"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    Dim Updateversin As Integer = VFocusedNodeTmp.GetValue("Id_tree")
                    ' With TabIndex 0, the filter compares the Id and app_id columns of each row.
                    ' Otherwise the Tag text is used as the Id to match.
                    Dim sTable As String = "Select * from  tbl_2application " & IIf(EditButton.TabIndex = 0, "where Id=app_id", "where Id =" & EditButton.Tag & " ") & ""
                    Dim App_Tbl As DataTable = DataAccess2.FillDataTable(sTable, "tbl_2application")
                    ' Keying by Id_tree makes the table reject duplicate Id_tree values among the
                    ' fetched rows. That exception reaches the outer Catch, and nothing is run.
                    App_Tbl.PrimaryKey = New DataColumn() {App_Tbl.Columns("Id_tree")}
                    Dim Servers As List(Of String) = New List(Of String)
                    For Each dtRow As DataRow In App_Tbl.Rows
                        ' Each statement inserts the fetched row's Id_tree with the focused node's
                        ' Id_tree (Updateversin) as the version value.
                        Servers.Add("insert Into tbl_2application (Id_tree,version) values (" & dtRow("Id_tree") & "," & Updateversin & ")")
                    Next

                    ' The wait form is closed before the confirmation box so the question is not
                    ' covered. The Finally block closes it again on every path.
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    ' Only {0} (the statement count) appears in the format text. The extra label
                    ' argument is used only if the translated text contains {1}.
                    Dim ResultMain As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("هل أنت بالتأكيد تريد تحديث النظام بعدد {0} برنامج"), Servers.Count, VFocusedNodeTmp.GetValue("label")), TranslationModule.Translate("التحديث"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If ResultMain = System.Windows.Forms.DialogResult.Yes Then
                        If DataAccess2.RunScriptsWithBarItem(Me, Servers, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True) Then
                            VUpdateFocusedLabel()
                            ' The handler reads CategoryTree.FocusedNode rather than its
                            ' arguments, so passing Nothing reloads the details for the current
                            ' focus.
                            CategoryTree_AfterFocusNode(Nothing, Nothing)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when a real record is focused. It returns False for no focus, for the -1
    ''' root, and for any exception while reading the key, such as a value that cannot be compared.
    ''' </summary>
    Private Function hasMainFocused() As Boolean
        Try
            Dim currentNode As TreeListNode = CategoryTree.FocusedNode
            If (currentNode Is Nothing) Then
                Return False
            End If
            If (currentNode.GetValue("Id_tree") = -1) Then
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the grid and the edit fields for the focused node. Other handlers also call it with
    ''' Nothing after they change data, because it reads the focus itself.
    ''' </summary>
    Private Sub CategoryTree_AfterFocusNode(ByVal sender As Object, e As DevExpress.XtraTreeList.NodeEventArgs) Handles CategoryTree.AfterFocusNode
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim rot = CategoryTree.FocusedNode
            If Not rot Is Nothing Then
                ' For the root, the grid is unbound and the editors get the same defaults as
                ' vDelete, so Add starts from a blank top-level entry.
                If rot.GetValue("Id_tree") = -1 Then
                    RecordsGrid.DataSource = Nothing
                    GridGroup.Text = "برجاء اختيار صف داخلي"
                    NameEdit.Text = String.Empty
                    CodeEdit.Text = String.Empty
                    OrderSpin.EditValue = 0
                    LevelSpin.EditValue = 1
                    VisibleCheck.Checked = False
                    DefaultCheck.Checked = True
                Else
                    ' Both branches of the IIf give the same schema name, so LanguageIndex does
                    ' not change the query.
                    DataAccess.ControlTypeName = "SELECT         * from   " & IIf(DatabaseHelper.LanguageIndex = 1, "Application1", "Application1") & ".viw_2applicationCn " & "  Where " & " Id_tree=" & rot.GetValue("Id_tree") & " " & " "
                    RecordsGrid.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "Application1")
                    ' These column settings assume the view returns UserName, Id_tree, label,
                    ' canTree and name. A missing column throws, and the outer Catch shows the
                    ' loading alert.
                    RecordsView.Columns("UserName").Visible = False
                    RecordsView.Columns("Id_tree").Visible = False
                    RecordsView.Columns("label").Width = 45
                    RecordsView.Columns("canTree").Width = 45
                    RecordsView.Columns("name").Width = 245
                    ' The group caption shows the number of rows in the view for this record.
                    GridGroup.Text = "تفاصيل البرنامج " & RecordsView.RowCount.ToString
                    DataAccess.ControlTypeName = "select * from tbl_2application where Id_tree=" & rot.GetValue("Id_tree") & " "
                    Dim dtNmodulesTmp As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "Application1")
                    If dtNmodulesTmp Is Nothing Then
                        GridHelper.ShowTimedAlert("خطأ في النظام لم يتم تحميل البيانات", 10000)
                    End If
                    ' Rows(0) throws when no record matches, or when the table is Nothing after
                    ' the alert above. The inner Catch reports it, and the editors keep their
                    ' previous values.
                    Try
                        NameEdit.Text = AppHelper.ToStringOrEmpty(dtNmodulesTmp.Rows(0)("label"))
                        CodeEdit.Text = AppHelper.ToStringOrEmpty(dtNmodulesTmp.Rows(0)("name"))
                        OrderSpin.EditValue = dtNmodulesTmp.Rows(0)("orivity")
                        LevelSpin.EditValue = dtNmodulesTmp.Rows(0)("canTree")
                        VisibleCheck.Checked = dtNmodulesTmp.Rows(0)("SbkdAddToken")
                        DefaultCheck.Checked = dtNmodulesTmp.Rows(0)("isTree")
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
                    End Try
                End If
            Else
                ' When nothing has focus, only the grid and caption are cleared. The editors keep
                ' their contents.
                RecordsGrid.DataSource = Nothing
                GridGroup.Text = "برجاء اختيار صف داخلي"
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ اثناء تحميل البيانات" & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' The menu item reuses the double-click path, which acts on the grid's focused row.
    ''' </summary>
    Private Sub CaptionMenuItem_Click(ByVal sender As Object, e As EventArgs) Handles CaptionMenuItem.Click
        RecordsView_DoubleClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Opens the lookup grid for the focused detail row's Id_tree. The row is skipped when that
    ''' cell holds DBNull.
    ''' </summary>
    Private Sub RecordsView_DoubleClick(ByVal sender As Object, e As EventArgs) Handles RecordsView.DoubleClick
        If Not RecordsView.GetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns("Id_tree")) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(RecordsView.GetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns("Id_tree"))), Nothing, String.Empty, Nothing, False, Nothing, RecordsView, Nothing, Nothing)
        End If
    End Sub
    Private Sub CollapseItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseItem.ItemClick
        CategoryTree.CollapseAll()
    End Sub
    Private Sub ExpandItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandItem.ItemClick
        CategoryTree.ExpandAll()
    End Sub
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick
        CategoryTree.ShowPrintPreview()
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ' Rebuilds the tree without clearing the edit fields, so any text typed there stays in
        ' place.
        VLoad()
    End Sub
    ''' <summary>
    ''' Starts from the -1 root and hides every descendant whose version tag is 0. Any failure, such
    ''' as a missing root, is ignored without a message.
    ''' </summary>
    Private Sub ShowRootItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowRootItem.ItemClick
        Try
            VFocusedNode = CategoryTree.FindNodeByKeyID(-1)
            expandNodes(VFocusedNode, 0)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Walks the subtree depth-first. Each child is made visible unless its Tag equals c, so this
    ''' call can both hide and re-show nodes. The recursion continues into hidden children too.
    ''' </summary>
    Private Sub expandNodes(ByVal aRoot As TreeListNode, ByVal c As Integer)
        Dim i As Integer
        For i = 0 To aRoot.Nodes.Count - 1
            ' The root's own Tag is never tested, because the loop starts at its children. Nodes
            ' whose server row was missing received Tag 0 in VLoad and match here when c is 0.
            If aRoot.Nodes(i).Tag = c Then
                aRoot.Nodes(i).Visible = False
            Else
                aRoot.Nodes(i).Visible = True
            End If
            expandNodes(aRoot.Nodes(i), c)
        Next i
    End Sub

    ''' <summary>
    ''' Shows the page selector modally and passes EditButton in. RefreshButton_Click reads any Tag
    ''' or TabIndex set on the button to choose its target rows.
    ''' </summary>
    Private Sub EditButton_Click(sender As Object, e As EventArgs) Handles EditButton.Click
        Dim tmpForm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, EditButton, TranslationModule.Translate("العودة"))
        Me.AddOwnedForm(tmpForm)
        tmpForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Queues one RemoveApp insert for each selected row in the details grid, rather than deleting
    ''' directly. After the batch succeeds, it refreshes the label and the grid.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Try
            If Not hasMainFocused() Then
                XtraMessageBox.Show("برجاء اختيار صف من القائمة", "تنبيه", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Dim VFocusedNodeTmp As DevExpress.XtraTreeList.Nodes.TreeListNode = CategoryTree.FocusedNode
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                Dim Gridlist As New List(Of String)
                ' Multi-selection in the details grid decides how many rows are queued. With none
                ' selected, the wait form is closed before the error so the message stays visible.
                Dim selectedRows As Integer() = RecordsView.GetSelectedRows()
                If selectedRows.Length = 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show("برجاء تحديد صف واحد على الأقل", "تنبيه", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    For Each selectedRow As Integer In selectedRows
                        ' The Id column of each selected grid row becomes the Ap_ID value.
                        Gridlist.Add("insert into RemoveApp(Ap_ID) values (" & RecordsView.GetRowCellValue(selectedRow, RecordsView.Columns("Id")) & ")")
                    Next
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    Dim ResultMain As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("هل أنت بالتأكيد تريد حذف عدد {0} صلاحية "), selectedRows.Length), TranslationModule.Translate("تأكيد"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If ResultMain = System.Windows.Forms.DialogResult.Yes Then
                        ' The fifth argument here is 2, while RefreshButton_Click passes 0 for the
                        ' same call.
                        If DataAccess2.RunScriptsWithBarItem(Me, Gridlist, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True) Then
                            VUpdateFocusedLabel()
                            CategoryTree_AfterFocusNode(Nothing, Nothing)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key runs the same removal path as the menu item and the delete button.
    ''' </summary>
    Private Sub RecordsView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RecordsView.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                DeleteMenuItem_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub
    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        DeleteMenuItem_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The chosen file path goes into CodeEdit, which Add and Save store in the name column. Errors
    ''' from the file dialog are ignored.
    ''' </summary>
    Private Sub FormatButton_Click(sender As Object, e As EventArgs) Handles FormatButton.Click
        Try
            CodeEdit.Text = AppHelper.BrowseForFilteredFile("اختيار ملف", CodeEdit.Text, False, "All files (*.*)|*.*", String.Empty)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a new record as a child of the focused node. The focused node's Id_tree becomes the
    ''' new row's Main. Focusing the root gives Main 0, which places the new row at the top level.
    ''' </summary>
    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        Try
            Dim VFocusedNodeTmp As DevExpress.XtraTreeList.Nodes.TreeListNode = CategoryTree.FocusedNode
            If VFocusedNodeTmp Is Nothing Then
                XtraMessageBox.Show("برجاء اختيار صف من القائمة", "تنبيه", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                If NameEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("ليس هناك اي بيانات مدخلة لتسجيلها"), TranslationModule.Translate("تنبيه"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    Dim Updateversin As Integer = VFocusedNodeTmp.GetValue("Id_tree")
                    ' The root's key -1 is mapped to 0 because VLoad treats Main=0 as top level.
                    If Updateversin = -1 Then
                        Updateversin = 0
                    End If
                    Dim Isinvent As String
                    ' Picks one of two date text forms for today, depending on DataAccess.IsDirty.
                    ' The result is written into App_Id.
                    If DataAccess.IsDirty = True Then
                        Isinvent = AppHelper.QuoteWithSuffix(AppHelper.GetTodayShortDate(), String.Empty)
                    Else
                        Isinvent = "'" & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & "'"
                    End If
                    ' The text fields go through EscapeQuotes. The two check boxes write
                    ' DataAccess.ExportFolderName when checked and DataAccess.ConfigFileName when
                    ' not, inserted unquoted as the column values.
                    Dim adds As String = "insert into tbl_2application (label,Main,name,orivity,canTree,SbkdAddToken,isTree,App_Id) values ('" &
                                                                AppHelper.EscapeQuotes(NameEdit.Text) & "'," &
                                                                CStr(Updateversin) & ",'" &
                                                                AppHelper.EscapeQuotes(CodeEdit.Text) & "'," &
                                                                CInt(OrderSpin.Value).ToString() & "," &
                                                                CInt(LevelSpin.Value).ToString() & "," &
                                                                IIf(VisibleCheck.Checked, DataAccess.ExportFolderName, DataAccess.ConfigFileName) & "," &
                                                                IIf(DefaultCheck.Checked, DataAccess.ExportFolderName, DataAccess.ConfigFileName) & "," &
                                                                Isinvent &
                                                             ")"
                    Dim ResultMain As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("هل أنت بالتأكيد تريد تسجل برنامج فى للقسم {0}"), VFocusedNodeTmp.GetValue("label")), TranslationModule.Translate("تأكيد"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If ResultMain = System.Windows.Forms.DialogResult.Yes Then
                        ' After a successful insert, the editors are reset and the tree rebuilt.
                        ' The new row appears only if its isTree value matches VLoad's isTree=1
                        ' filter and its parent is placed on an earlier level pass.
                        If DataAccess2.ExecuteScalarInTransaction(adds, True) > 0 Then
                            vDelete()
                            VLoad()
                            ' Refocuses the parent by key. After a top-level add, Updateversin is
                            ' 0 while the root's key is -1, so no node is found unless a record
                            ' has Id_tree 0.
                            VFocusedNodeTmp = CategoryTree.FindNodeByKeyID(Updateversin)
                            If Not VFocusedNodeTmp Is Nothing Then
                                VFocusedNodeTmp.Selected = True
                                CategoryTree_AfterFocusNode(Nothing, Nothing)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the editor defaults: empty text, order 0, level 1, VisibleCheck cleared and
    ''' DefaultCheck set. This matches the root case in CategoryTree_AfterFocusNode.
    ''' </summary>
    Private Sub vDelete()
        NameEdit.Text = String.Empty
        CodeEdit.Text = String.Empty
        OrderSpin.EditValue = 0
        LevelSpin.EditValue = 1
        VisibleCheck.Checked = False
        DefaultCheck.Checked = True
    End Sub
    ''' <summary>
    ''' Deletes the focused record only when it has no children, checked both in the tree and in the
    ''' database.
    ''' </summary>
    Private Sub RemoveButton_Click(sender As Object, e As EventArgs) Handles RemoveButton.Click
        Try
            If Not hasMainFocused() Then
                XtraMessageBox.Show("برجاء اختيار صف من القائمة", "تنبيه", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Dim VFocusedNodeTmp As DevExpress.XtraTreeList.Nodes.TreeListNode = CategoryTree.FocusedNode
                ' HasChildren sees only children shown in the tree. The count query below also
                ' catches children that VLoad left out.
                If VFocusedNodeTmp.HasChildren Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("لا يمكن تغير بيانات القسم " & VFocusedNodeTmp.GetValue("label") & " لأنها تحتوى على برامج فرعية ", "تنبيه")
                    Exit Sub
                Else
                    ' Counts the rows whose Main points at this record, including rows with isTree
                    ' other than 1 and rows skipped by the level order.
                    DataAccess.ControlTypeName = "select count(*) from tbl_2application where Main=" & VFocusedNodeTmp.GetValue("Id_tree") & " "
                    Dim VduUnit As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If VduUnit > 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("لا يمكن تغير بيانات القسم " & VFocusedNodeTmp.GetValue("label") & "و  لأنه تابع لــ " & VduUnit.ToString & " برامج ", "تنبيه")
                        Exit Sub
                    Else
                        Dim Updateversin As Integer = VFocusedNodeTmp.GetValue("Id_tree")
                        ' The delete removes every row with this Id_tree. A successful run
                        ' rebuilds the tree, while the editors keep the deleted record's values.
                        Dim strSql = "Delete from  tbl_2application Where Id_tree=" & Updateversin & ""
                        Dim ResultMain As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("هل أنت بالتأكيد تريد مسح الاصدار للقسم {0}"), VFocusedNodeTmp.GetValue("label")), TranslationModule.Translate("تأكيد"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If ResultMain = System.Windows.Forms.DialogResult.Yes Then
                            If DataAccess2.ExecuteWithStatus(strSql, 30, False, True, True) > 0 Then
                                VLoad()
                            End If
                        End If
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Updates the focused record itself, unlike AddButton_Click, which uses the focused node as
    ''' the parent. It writes the same fields and the same check box and date values as Add.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            Dim VFocusedNodeTmp As DevExpress.XtraTreeList.Nodes.TreeListNode = CategoryTree.FocusedNode
            If VFocusedNodeTmp Is Nothing Then
                XtraMessageBox.Show("برجاء اختيار صف من القائمة", "تنبيه", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                If NameEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("ليس هناك اي بيانات مدخلة لتسجيلها"), TranslationModule.Translate("تنبيه"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    ' For the root, -1 becomes 0, so saving while the root is focused targets rows
                    ' with Id_tree 0.
                    Dim Updateversin As Integer = VFocusedNodeTmp.GetValue("Id_tree")
                    If Updateversin = -1 Then
                        Updateversin = 0
                    End If
                    Dim Isinvent As String
                    If DataAccess.IsDirty = True Then
                        Isinvent = AppHelper.QuoteWithSuffix(AppHelper.GetTodayShortDate(), String.Empty)
                    Else
                        Isinvent = "'" & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & "'"
                    End If
                    ' App_Id is overwritten with today's date text on every save, just as Add sets
                    ' it on insert.
                    Dim adds As String = "update tbl_2application set label='" & AppHelper.EscapeQuotes(NameEdit.Text) & "'," &
                                                              "name='" & AppHelper.EscapeQuotes(CodeEdit.Text) & "'," &
                                                              "orivity=" & CInt(OrderSpin.Value).ToString() & "," &
                                                              "canTree= " & CInt(LevelSpin.Value).ToString() & "," &
                                                              "SbkdAddToken=  " & IIf(VisibleCheck.Checked, DataAccess.ExportFolderName, DataAccess.ConfigFileName) & "," &
                                                              "isTree=  " & IIf(DefaultCheck.Checked, DataAccess.ExportFolderName, DataAccess.ConfigFileName) & "," &
                                                              "App_Id=" & Isinvent &
                                                          " Where Id_tree=" & Updateversin.ToString()
                    Dim ResultMain As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("هل أنت بالتأكيد تريد تعديل برنامج فى للقسم {0}"), VFocusedNodeTmp.GetValue("label")), TranslationModule.Translate("تأكيد"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If ResultMain = System.Windows.Forms.DialogResult.Yes Then
                        If DataAccess2.ExecuteNonQueryTransacted(adds) > 0 Then
                            vDelete()
                            VLoad()
                            ' Refocuses the edited record by its own key after the rebuild. The
                            ' node is not found when the record no longer passes VLoad's filter or
                            ' level order.
                            VFocusedNodeTmp = CategoryTree.FindNodeByKeyID(Updateversin)
                            If Not VFocusedNodeTmp Is Nothing Then
                                VFocusedNodeTmp.Selected = True
                                CategoryTree_AfterFocusNode(Nothing, Nothing)
                            End If
                        End If
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطأ فنى فى النظام" & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
