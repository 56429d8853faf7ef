' Shows either product-tree nodes (when typeID is 1) or item groups as children of a single
' "select all" root in ItemTree, checks the caller's earlier selection, and on OK writes the new
' selection back to the caller's button or checked combo box. Load builds the tree first and then
' restores the selection, because the restore looks up root children by key. OK joins the checked
' keys, passes them through a query that keeps only matching codes, and stores the result.
' DataAccess.ControlTypeName is reused as scratch text for both SQL and parsed selections.
Imports System.Data.SqlClient

Public Class ItemPickerForm
    Dim MyReader As SqlDataReader
    Dim MyNode As TreeNode
    Dim ParentNode As TreeNode
    Private SimpleButton123 As DevExpress.XtraEditors.SimpleButton
    Private MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Private CheckedComboBoxEdit1 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Dim MyCount As Integer
    ''' <summary>
    ''' Used both as the position of "in (" and as the loop index in ertekek_beallitasa.
    ''' </summary>
    Dim CurrentCount As Integer
    ''' <summary>
    ''' Keys of the nodes to check when the form opens.
    ''' </summary>
    Dim MyErtekek As String()
    ''' <summary>
    ''' 1 selects the Termekfa tree and the Keszlet filter; any other value selects Cikkcsoportok
    ''' and the Cikkek filter.
    ''' </summary>
    Dim typeID As Integer

    ''' <summary>
    ''' Either button1 or checkedComboEdit may be Nothing. When button1 is given, it takes priority
    ''' over the combo both when loading and on OK.
    ''' </summary>
    Public Sub New(button1 As DevExpress.XtraEditors.SimpleButton, memoEdit As DevExpress.XtraEditors.MemoEdit, checkedComboEdit As DevExpress.XtraEditors.CheckedComboBoxEdit, cikk_tipus As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SimpleButton123 = button1
        Me.MemoEdit1 = memoEdit
        Me.CheckedComboBoxEdit1 = checkedComboEdit
        typeID = cikk_tipus
    End Sub

    Private Sub feltoltes(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            fa_feltolt()
            ertekek_beallitasa()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba történt a folyamat során. " & ex.Message.ToString, 10000)
        End Try
        ' Runs after the Try block, so the cursor is reset even when loading fails.
        Cursor = Cursors.Arrow
    End Sub

    Private Sub ertekek_beallitasa()
        Try
            If (SimpleButton123 IsNot Nothing) Then
                DataAccess.ControlTypeName = SimpleButton123.Tag
                ' For example, if the Tag is " and Termekfa.Fkod in (5,7)" and p is where "in ("
                ' starts, Substring(p+4, length-p-5) leaves "5,7".
                CurrentCount = DataAccess.ControlTypeName.IndexOf("in (")
                ' A match at position 0 is treated the same as no match, so nothing is restored.
                If CurrentCount > 0 Then
                    ' Keeps the text after "in (" minus its closing parenthesis. The rest is split
                    ' on commas into node keys.
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName.Substring(CurrentCount + 4, DataAccess.ControlTypeName.Length - CurrentCount - 5)
                Else
                    Exit Sub
                End If
                MyErtekek = DataAccess.ControlTypeName.Split(","c)

            Else
                ' Combo values may be quoted, as in "'5','7'". The quotes are stripped so the
                ' pieces match the node keys.
                MyErtekek = CheckedComboBoxEdit1.EditValue.ToString.Replace("'", String.Empty).Split(","c)
            End If
            MyNode = (ItemTree.Nodes(0))

            ' An empty value splits into one empty element, which means there was no earlier
            ' selection.
            If MyErtekek(0) = String.Empty Then
                Exit Sub
            End If

            For CurrentCount = 0 To MyErtekek.Length - 1
                ' Checks set from code raise AfterCheck with Action Unknown, so they do not
                ' cascade. A key with no matching node gives Nothing and throws, and the Catch
                ' then leaves the remaining keys unchecked.
                MyNode.Nodes.Item(MyErtekek(CurrentCount)).Checked = True
            Next
            SelectedCountBox.Text = MyErtekek.Length.ToString
            kivalasztottak_megszamolasa()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba történt a folyamat során. " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub fa_feltolt()
        Try
            If typeID = 1 Then
                DataAccess.ControlTypeName = "select Termekfa.Fkod, Termekfa.Fnev from Termekfa with (nolock)  where Termekfa.Fkod <> 1 order by Termekfa.slevel, Termekfa.Fnev"
            Else
                DataAccess.ControlTypeName = "select Cikkcsoportok.Cskod, Cikkcsoportok.Csnev from Cikkcsoportok with (nolock) order by Cikkcsoportok.Csnev"
            End If

            MyReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
            ItemTree.Nodes.Clear()
            SelectedCountBox.Text = "0"

            ' Root key "0". Every database row becomes a child of this root, keyed by column 0 and
            ' labelled by column 1.
            MyNode = ItemTree.Nodes.Add(CStr(0), "Minden kiválasztása")

            If MyReader.HasRows Then
                Do While MyReader.Read = True
                    With MyNode
                        .Nodes.Add(MyReader.Item(0).ToString, MyReader.Item(1).ToString, 0)
                    End With
                Loop
            End If
            MyNode.ExpandAll()
            TotalCountBox.Text = MyNode.Nodes.Count

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba történt a folyamat során. " & ex.Message.ToString, 10000)
        Finally
            ' Closes the reader even when loading throws, so the connection's reader is released.
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
        End Try
    End Sub

    Private Sub ItemTree_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles ItemTree.AfterCheck
        ' Only user actions are handled. Checks set from code, including the root update in
        ' kivalasztottak_megszamolasa, report Unknown and do not re-enter this handler.
        If e.Action <> TreeViewAction.Unknown Then
            If e.Node.Nodes.Count > 0 Then
                FormLauncher.SetNodesChecked(e.Node, e.Node.Checked)
            End If
            ' Recounts after every user check so the root's state and the count box stay in sync.
            kivalasztottak_megszamolasa()
        End If
    End Sub

    ''' <summary>
    ''' The root is checked only when every child is. With no children, 0 = 0 also checks it. Any
    ''' error is silently ignored.
    ''' </summary>
    Private Sub kivalasztottak_megszamolasa()
        Try
            Dim RootNode As TreeNode
            MyCount = 0
            RootNode = ItemTree.Nodes(0)

            For Each Node As TreeNode In RootNode.Nodes
                If Node.Checked = True Then
                    MyCount += 1
                End If
            Next

            SelectedCountBox.Text = MyCount.ToString

            If RootNode.Nodes.Count = MyCount Then
                RootNode.Checked = True
            Else
                RootNode.Checked = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With ertek "5,7", returns " and Termekfa.Fkod in (5,7)". With no selection it returns an IN
    ''' list holding a single empty literal. The column is Termekfa.Fkod whatever typeID is.
    ''' </summary>
    Private Function meretek(ByVal ertek As String) As String
        Try
            Dim vlt As String = String.Empty
            Dim meretszo As String = "Termekfa.Fkod"
            If SelectedCountBox.Text <> "0" AndAlso ertek <> String.Empty Then
                vlt = " and " & meretszo & " in (" & ertek & ")"
            End If
            If vlt = String.Empty Then
                vlt = " and " & meretszo & " in ("""")"
            End If
            Return vlt
        Catch
            MemoEdit1.Text = String.Empty
            Return String.Empty
        End Try

    End Function

    Private Function fa_keszletfeltolto(ByVal kikullString As String) As String
        Try
            ' Keeps only the chosen codes that appear in Keszlet. The keys are inserted into the
            ' IN list as given.
            DataAccess.ControlTypeName = "Select distinct Keszlet.Akod as Cikk from Keszlet with (nolock) where Keszlet.Akod in (" & kikullString & ")"

            Return DataAccess.ReadJoinedString(DataAccess.ControlTypeName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba történt a folyamat során. " & ex.Message.ToString, 10000)

            Return String.Empty
        End Try
    End Function

    Private Function fa_alap_adatok(ByVal kikullString As String) As String
        Try
            ' Keeps only the chosen codes that exist in Cikkek.
            DataAccess.ControlTypeName = "select Cikkek.Akod from Cikkek with (nolock) where Cikkek.Akod in (" & kikullString & ")"

            Return DataAccess.ReadJoinedString(DataAccess.ControlTypeName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba történt a folyamat során. " & ex.Message.ToString, 10000)

            Return String.Empty
        End Try
    End Function

    Private Function IsChecked() As String
        Try
            Dim retValue As String = String.Empty

            MyNode = ItemTree.Nodes(0)
            For Each oneNode In MyNode.Nodes
                If oneNode.Checked Then
                    ' Nodes 5 and 7 checked give "5,7,". The trailing comma is then removed.
                    retValue += oneNode.Name & ","
                End If
            Next

            If retValue.Length > 0 Then
                retValue = retValue.Substring(0, retValue.Length - 1)

                Dim returnValue As String

                If typeID = 1 Then
                    returnValue = fa_keszletfeltolto(retValue)
                Else
                    returnValue = fa_alap_adatok(retValue)
                End If

                Return returnValue

            Else
                Return String.Empty
            End If
        Catch
            ' Any failure yields an empty string, which OK treats like an empty selection.
            Return String.Empty
        End Try
    End Function

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Try
            Dim akodString As String

            If typeID = 1 Then
                akodString = IsChecked()
            Else
                akodString = IsChecked()
            End If

            ' Counts the comma-separated pieces of the filtered result, so the number can differ
            ' from SelectedCountBox. An empty string still counts as 1.
            Dim errCounter As Integer = akodString.Split(","c).Length

            If SimpleButton123 IsNot Nothing Then
                ' Uses the on-screen count rather than errCounter to decide whether anything is
                ' selected.
                If SelectedCountBox.Text = "0" Then
                    SimpleButton123.Tag = String.Empty
                    SimpleButton123.Text = "Minden kiválasztása"
                Else
                    SimpleButton123.Text = "Kiválasztott: " + errCounter.ToString + ")"
                    ' The Tag keeps the "in (...)" clause that ertekek_beallitasa parses the next
                    ' time the form opens.
                    SimpleButton123.Tag = meretek(akodString)
                End If
            ElseIf CheckedComboBoxEdit1 IsNot Nothing Then
                CheckedComboBoxEdit1.EditValue = akodString
                CheckedComboBoxEdit1.RefreshEditValue()
            End If
            ' Reached only on success. After an error the alert appears and the dialog stays open.
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba történt a folyamat során. " & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
