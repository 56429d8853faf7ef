' Loads billing import rows from the Chargement table for one agency into a two-level checkable
' tree, where each top-level node is a group row and its children are the detail rows. Checking a
' group cascades to its children, and checking a child syncs its siblings and its parent. A label
' keeps a running count of checked children. Saving gathers the Fichier values of checked children
' into a list, hands that list to the record edit form, then removes the saved children and any
' groups left empty. The shared fields l_maa and C_gc carry data between the save steps, so the
' steps must run in that order.
Imports System.Data.OleDb
Imports DevExpress.XtraTreeList
Imports System.Data.SqlClient
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors

Public Class CheckableTreeForm
    ''' <summary>
    ''' agen filters the queries by Agence; Annee is sent as the Periode filter, while the Annee
    ''' filter comes from DataAccess.ExportFolderName.
    ''' </summary>
    Dim agen, Annee As Integer
    ''' <summary>
    ''' Fichier values of the checked children collected by get_values; the same list object is
    ''' later given to the edit form and read again by My_Delete.
    ''' </summary>
    Dim l_maa As New List(Of String)
    ''' <summary>
    ''' Fichier column, looked up by name before each walk that reads child values.
    ''' </summary>
    Dim C_gc As TreeListColumn
    Public Sub New(ByVal _agen As Integer, ByVal _Annee As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        agen = _agen
        Me.Annee = _Annee
        ' The caption shows the agency number after the translated title.
        Me.Text = TranslationModule.Translate("Importation de facturation") & " : " & agen.ToString
    End Sub

    Private Sub MyForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub MyForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' 940 by 600 is passed as the size to use when restoring the saved bounds.
            FormLauncher.RestoreFormBounds(Me, 940, 600)
            SetColumns(Tr_Sel)
            ' Columns must exist before Getdata appends value arrays to the nodes.
            Getdata(Tr_Sel)
            Tr_Sel.ExpandAll()
            Tr_Sel.BestFitVisibleOnly = True
            Tr_Sel.BestFitColumns()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even if loading failed.
            TranslationModule.TranslateForm(Me, MenuManager, Nothing)
        End Try
    End Sub
    Private Sub SetColumns(ByVal tl As TreeList)
        GridHelper.AddTreeListColumn(Tr_Sel, "Le", "Le", False, 0, 0, 0)

        GridHelper.AddTreeListColumn(Tr_Sel, "N° Client", "Numéro client", True, 1, 0, 0)

        GridHelper.AddTreeListColumn(Tr_Sel, "Raison sociale", "Raison sociale", True, 2, 0, 0)

        GridHelper.AddTreeListColumn(Tr_Sel, "N° Facture", "N° Facture", True, 3, 0, 0)

        GridHelper.AddTreeListColumn(Tr_Sel, "Fichier", "Nom du fichier", False, 4, 0, 0)

        GridHelper.AddTreeListColumn(Tr_Sel, "Colonne6", "Colonne 6", True, 5, 0, 0)

        GridHelper.AddTreeListColumn(Tr_Sel, "Colonne7", "Colonne 7", True, 6, 0, 0)

        GridHelper.AddTreeListColumn(Tr_Sel, "Colonne8", "Colonne8", True, 7, 1, 80)

        GridHelper.AddTreeListColumn(Tr_Sel, "Colonne9", "Colonne9", True, 8, 1, 80)

        GridHelper.AddTreeListColumn(Tr_Sel, "Colonne10", "Colonne10", True, 9, 1, 80)

        GridHelper.AddTreeListColumn(Tr_Sel, "Colonne11", "Colonne 11", True, 10, 1, 80)

        GridHelper.AddTreeListColumn(Tr_Sel, "NFact", "NFact", True, 11, 0, 0)
    End Sub
    Private Sub Getdata(ByVal tl As TreeList)
        Dim xnc As SqlDataReader = Nothing
        Dim era As OleDb.OleDbDataReader = Nothing

        Dim dnc As SqlDataReader = Nothing
        Dim dra As OleDb.OleDbDataReader = Nothing
        Try
            tl.BeginUnboundLoad()
            tl.RootValue = 0

            Dim pnod As TreeListNode
            Dim n As TreeListNode = Nothing

            ' The group key is the first selected column; it also leads the sort order.
            Dim ttb As String = "Le"
            ' With IsDirty set, the group key is N°Agence instead of Le, and the sort uses the
            ' same key.
            If DataAccess.IsDirty Then ttb = "[N°Agence]"

            ' ControlTypeName is a shared string that holds the SQL text. It is overwritten for
            ' each group below, so after loading it holds the last child query.
            DataAccess.ControlTypeName = "SELECT Distinct " & ttb & ",NFact,forme,Agence,Fichier From Chargement " &
                    " Where Agence=" & agen.ToString & " AND Annee=" & DataAccess.ExportFolderName & " AND Periode=" & Annee.ToString & " Order By " & ttb & ",Fichier,NFact "

            ' With IsDirty set, data comes through SqlClient via DataAccess; otherwise it comes
            ' through OleDb via DataAccess2.
            If DataAccess.IsDirty Then
                dnc = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                If dnc.HasRows Then
                    While dnc.Read
                        ' n is Nothing, so each group row becomes a root node holding its first
                        ' four selected columns.
                        pnod = tl.AppendNode(New Object() {dnc.Item(0), dnc.Item(1), dnc.Item(2), dnc.Item(3)}, n)
                        pnod.ImageIndex = 0
                        ' Children are matched by NFact equal to the group's first column, and
                        ' single quotes are doubled for the string literal.
                        DataAccess.ControlTypeName = "SELECT NFact,forme,[Nom du fichier],Agence From Chargement  Where NFact='" & dnc.Item(0).ToString.Replace("'", "''") & "' AND Annee=" & DataAccess.ExportFolderName &
                   " Order By Le,Fichier,NFact "

                        xnc = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        If xnc.HasRows Then
                            While xnc.Read
                                ' Child values start with four empty strings so the detail fields
                                ' land in positions 4 to 7. The node is attached under pnod.Id
                                ' with image index 1.
                                tl.AppendNode(New Object() {String.Empty, String.Empty, String.Empty, String.Empty, xnc.Item(0), xnc.Item(1), xnc.Item(2), xnc.Item(3)}, pnod.Id, 1, 1, 1)
                            End While
                        End If
                        xnc.Close()

                    End While
                End If
                dnc.Close()

            Else
                dra = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If dra.HasRows Then
                    While dra.Read
                        pnod = tl.AppendNode(New Object() {dra.Item(0), dra.Item(1), dra.Item(2), dra.Item(3)}, n)
                        pnod.ImageIndex = 0

                        ' In this branch children are matched on the group's Le value plus agency
                        ' and Annee, with quotes doubled.
                        DataAccess.ControlTypeName = "SELECT NFact,forme,fichier,Agence From Chargement  Where Le='" & dra.Item(0).ToString.Replace("'", "''") & "'" &
                             " AND Agence=" & agen.ToString & " AND Annee=" & DataAccess.ExportFolderName &
                             " Order By Fichier,NFact "

                        era = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        If era.HasRows Then
                            While era.Read
                                tl.AppendNode(New Object() {String.Empty, String.Empty, String.Empty, String.Empty, era.Item(0), era.Item(1), era.Item(2), era.Item(3)}, pnod.Id, 1, 1, 1)
                            End While
                        End If
                        era.Close()
                    End While
                End If
                dra.Close()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Erreur de chargement des données" & ex.Message.ToString, 10000)
        Finally
            ' If an exception interrupts the loops, any reader still open is closed here.
            ' EndUnboundLoad still runs to finish the batched load.
            If xnc IsNot Nothing AndAlso Not xnc.IsClosed Then xnc.Close()
            If dnc IsNot Nothing AndAlso Not dnc.IsClosed Then dnc.Close()
            If era IsNot Nothing AndAlso Not era.IsClosed Then era.Close()
            If dra IsNot Nothing AndAlso Not dra.IsClosed Then dra.Close()
            tl.EndUnboundLoad()
        End Try

    End Sub
    ''' <summary>
    ''' Recursively gives state s to every descendant of n, not only its direct children.
    ''' </summary>
    Private Sub Chang_child(ByVal n As TreeListNode, ByVal s As CheckState)
        'change state of childs of the specifec node
        For i As Integer = 0 To n.Nodes.Count - 1
            n.Nodes(i).CheckState = s
            Chang_child(n.Nodes(i), s)
        Next

    End Sub
    Public Sub BindTree(ByVal tl As TreeList, ByVal req As String)

        Try
            ' Any failure is swallowed and leaves the previous DataSource in place.
            tl.DataSource = DataAccess2.FillDataTable(req, "gettabl").DefaultView
        Catch
        End Try


    End Sub

    Private Sub Tr_Sel_AfterCheckNode(sender As Object, e As NodeEventArgs) Handles Tr_Sel.AfterCheckNode


        ' A group check cascades to its whole subtree.
        If e.Node.Level = 0 Then

            Chang_child(e.Node, e.Node.CheckState)

        ElseIf e.Node.Level = 1 Then


            Dim column As TreeListColumn = Tr_Sel.Columns("NFact")
            ' The sibling sync runs only when the child has a non-empty NFact value.
            If e.Node.GetValue(column) <> String.Empty Then


                ' Siblings whose NFact equals this child's NFact take the same check state. For
                ' example, checking one of two children sharing NFact "A" checks both.
                Chang_child(e.Node.ParentNode, e.Node.CheckState, e.Node.GetValue(column))

            End If

            ' Recomputes the parent after the sibling change, so the parent reflects the final
            ' child states.
            Sync_father(e.Node.ParentNode)
        End If

        my_Select_Count()
        Tr_Sel.Refresh()


    End Sub
    ''' <summary>
    ''' Unlike the two-argument overload, this one touches only the direct children of n and does
    ''' not recurse.
    ''' </summary>
    Private Sub Chang_child(ByVal n As TreeListNode, ByVal s As CheckState, ByVal sd As String)

        'change state of childs of the specifec node if condition are validated
        For i As Integer = 0 To n.Nodes.Count - 1

            If n.Nodes(i).GetValue("NFact") = sd Then
                n.Nodes(i).CheckState = s
            End If

        Next

    End Sub
    Private Sub Sync_father(ByVal _n As TreeListNode)
        ' The parent is checked only when every child is checked, and unchecked otherwise, never
        ' indeterminate. For example, with 2 of 3 children checked the parent becomes unchecked.
        If _n.Nodes.Count = Count_child_select(_n) Then
            _n.CheckState = CheckState.Checked
        Else
            _n.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Function Count_child_select(ByVal _n As TreeListNode) As Integer


        Try

            Dim k As Integer = 0

            For i As Integer = 0 To _n.Nodes.Count - 1

                If _n.Nodes(i).CheckState = CheckState.Checked Then

                    k = k + 1
                End If
            Next

            Count_child_select = k

        Catch
            Count_child_select = 0
        End Try

    End Function
    Private Sub ExpandItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandItem.ItemClick
        Tr_Sel.ExpandAll()
    End Sub
    Private Sub CollapseItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseItem.ItemClick
        Tr_Sel.CollapseAll()
    End Sub
    Private Sub CheckAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckAllItem.ItemClick
        Tr_Sel.CheckAll()
        my_Select_Count()
    End Sub
    Private Sub UncheckAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        Tr_Sel.UncheckAll()
        my_Select_Count()
    End Sub
    ''' <summary>
    ''' Sums the checked direct children of each root node; checked group nodes themselves are not
    ''' counted. For example, groups with 2 and 1 checked children give "3". SaveItem reads this
    ''' caption to decide whether anything is selected.
    ''' </summary>
    Private Sub my_Select_Count()

        Try

            Dim m_k As Integer = 0

            For i As Integer = 0 To Tr_Sel.Nodes.Count - 1
                If Tr_Sel.Nodes(i).Level = 0 Then
                    m_k = m_k + count_select(Tr_Sel.Nodes(i))
                End If

            Next

            CountLabel.Caption = m_k.ToString

        Catch
            CountLabel.Caption = "0"

        End Try

    End Sub
    Private Function count_select(ByVal n As TreeListNode) As Integer

        Try

            Dim k As Integer = 0

            ' Counts only direct children that are fully Checked.
            For i As Integer = 0 To n.Nodes.Count - 1

                If n.Nodes(i).CheckState = CheckState.Checked Then

                    k = k + 1
                End If
            Next

            count_select = k

        Catch
            count_select = 0
        End Try

    End Function
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        Try
            ' Disabled to block a second save while one runs. Finally re-enables it, including on
            ' the Exit Sub path.
            SaveItem.Enabled = False

            If CountLabel.Caption = "0" Then
                XtraMessageBox.Show(TranslationModule.Translate("Vous devez sélectionner une facture"), TranslationModule.Translate("Attention!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' l_maa must be filled before it is handed over and before My_Delete uses it to match
            ' nodes.
            get_values()
            ServiceRegistry.GetRecordEditForm2().actif = True
            ' Assigns a reference to the same list, so the edit form sees the list l_maa currently
            ' holds.
            ServiceRegistry.GetRecordEditForm2().L_new = l_maa
            ServiceRegistry.GetRecordEditForm2().index_form()
            ' Deleting runs after index_form has used the selection, followed by a recount so the
            ' label matches the remaining checks.
            My_Delete()
            my_Select_Count()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Achevé"), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, "Attention!")
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Removes root nodes that have no children left, which happens after My_Delete has taken away
    ''' every child of a group.
    ''' </summary>
    Private Sub deCochage()

        Try


            Dim nl As TreeListNode
            Dim l_ml As New List(Of TreeListNode)

            ' Empty groups are gathered first and deleted afterwards, so the indexed loop does not
            ' run over a shrinking collection.
            For m As Integer = 0 To Tr_Sel.Nodes.Count - 1
                If Tr_Sel.Nodes(m).Level = 0 Then

                    nl = Tr_Sel.Nodes(m)

                    If nl.Nodes.Count = 0 Then l_ml.Add(Tr_Sel.Nodes(m))
                End If
            Next

            If l_ml.Count > 0 Then
                DeleteChck(l_ml)
            End If

        Catch
        End Try
    End Sub
    Private Sub get_values()
        Try

            ' Cleared so each save sends only the current selection.
            l_maa.Clear()
            C_gc = Tr_Sel.Columns.ColumnByName("Fichier")

            For k As Integer = 0 To Tr_Sel.Nodes.Count - 1
                If Tr_Sel.Nodes(k).Level = 0 Then
                    Tree_selected_values(Tr_Sel.Nodes(k))
                End If
            Next

        Catch
            Throw
        End Try
    End Sub
    Private Sub Tree_selected_values(ByVal v_Node As TreeListNode)

        Try


            For p As Integer = 0 To v_Node.Nodes.Count - 1

                If v_Node.Nodes(p).CheckState = CheckState.Checked Then

                    ' Adds one Fichier value per checked child, so duplicate values can appear.
                    l_maa.Add(v_Node.Nodes(p).GetValue(C_gc))

                End If
            Next
        Catch
            Throw
        End Try
    End Sub
    Private Sub My_Delete()

        Try

            ' Re-fetched so deletion does not depend on get_values having run first.
            C_gc = Tr_Sel.Columns.ColumnByName("Fichier")

            For p As Integer = 0 To Tr_Sel.Nodes.Count - 1

                If Tr_Sel.Nodes(p).Level = 0 Then

                    Delete_selected_values(Tr_Sel.Nodes(p))
                End If
            Next

            ' Runs after the child deletions so groups emptied by them are removed too.
            deCochage()
        Catch
        End Try
    End Sub
    Private Sub Delete_selected_values(ByVal v_Node As TreeListNode)


        Try

            Dim l_Node As New List(Of TreeListNode)

            For p As Integer = 0 To v_Node.Nodes.Count - 1

                ' A child is removed only if it is still checked and its Fichier value was in the
                ' saved list.
                If v_Node.Nodes(p).CheckState = CheckState.Checked _
                    And l_maa.Contains(v_Node.Nodes(p).GetValue(C_gc)) Then

                    l_Node.Add(v_Node.Nodes(p))
                End If
            Next

            ' Deleted after the loop, because removing nodes inside the indexed loop would shift
            ' the remaining indexes.
            If l_Node.Count > 0 Then DeleteChck(l_Node)

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Deletes every node in the list and refreshes once. Any failure is swallowed, and nodes after
    ''' the failing one stay in the tree.
    ''' </summary>
    Private Sub DeleteChck(ByVal _l As List(Of TreeListNode))

        Try
            For Each n As TreeListNode In _l
                Tr_Sel.DeleteNode(n)
            Next
            Tr_Sel.Refresh()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub DeleteNode(ByVal n As TreeListNode)

        Try
            Tr_Sel.DeleteNode(n)
            Tr_Sel.Refresh()
        Catch

        End Try

    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        ' The toolbar handlers ignore their arguments, so Nothing is passed for both.
        CheckAllItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        UncheckAllItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ExpandMenuItem.Click
        Tr_Sel.ExpandAll()
    End Sub
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CollapseMenuItem.Click
        Tr_Sel.CollapseAll()
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub Tr_Sel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tr_Sel.MouseDown
        ' Focuses the node under the pointer on any button press, so the focused node follows the
        ' click point.
        Dim hi As TreeListHitInfo = Tr_Sel.CalcHitInfo(New Point(e.X, e.Y))
        If Not hi Is Nothing AndAlso Not hi.Node Is Nothing Then
            Tr_Sel.FocusedNode = hi.Node
        End If
    End Sub
End Class
