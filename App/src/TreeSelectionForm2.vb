''' <summary>
''' Shows a checkable tree of account rows read from the database, pre-checks the codes already held
''' by whichever caller control was passed in, and on OK writes the selection back to that control.
''' Load must fill the tree before pre-checking, because codes are matched against node keys. The
''' button path stores a WHERE clause in the button's Tag, while the combo and text paths store a
''' comma-separated code list that the pre-check step can split again. The fields parentNode, j and
''' sgarr are scratch state shared and overwritten by several methods.
''' </summary>
Public Class TreeSelectionForm2

    Dim ria As SqlClient.SqlDataReader
    Dim parentNode, ch_node As TreeNode
    Dim j, s As Integer
    Dim sgarr As String()

    Private btn As DevExpress.XtraEditors.SimpleButton
    Private memo As DevExpress.XtraEditors.MemoEdit
    Private combo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private txt As DevExpress.XtraEditors.TextEdit

    Sub New(ByVal btn As DevExpress.XtraEditors.SimpleButton, ByVal memo As DevExpress.XtraEditors.MemoEdit, ByVal combo As DevExpress.XtraEditors.CheckedComboBoxEdit, ByVal txt As DevExpress.XtraEditors.TextEdit)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.btn = btn
        Me.memo = memo
        Me.combo = combo
        Me.txt = txt

    End Sub

    Private Sub TreeSelectionForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            FillTreeViewNodes()
            SetbtnOrComboOrTextboxCodes()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Load: " + ex.Message.ToString, 10000)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub SetbtnOrComboOrTextboxCodes()
        Try
            If btn IsNot Nothing Then
                DataAccess.ControlTypeName = btn.Tag
                j = DataAccess.ControlTypeName.IndexOf(";Z=")
                ' A Tag without ";Z=", or one starting with it (j=0), leaves the tree unchecked.
                If j > 0 Then
                    ' Skips ";Z=" plus one more character and drops the last two characters.
                    ' Example: "A;Z=(5,7);" gives j=1, start 5, length 10-1-6=3, so the result is
                    ' "5,7".
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName.Substring(j + 4, DataAccess.ControlTypeName.Length - j - 6)
                Else
                    Return
                End If
                sgarr = DataAccess.ControlTypeName.Split(",")
            Else
                If combo IsNot Nothing Then
                    ' Quotes are stripped so that quoted codes still match the node keys.
                    sgarr = Convert.ToString(combo.EditValue).Replace("'", String.Empty).Split(",")
                End If
                ' When both a combo and a text box are given, the text box's codes replace the
                ' combo's.
                If txt IsNot Nothing Then
                    sgarr = txt.Text.Split(",")
                End If
            End If
            parentNode = TreeView.Nodes.Item(0)
            For j = 0 To sgarr.Length - 1
                ' Codes are looked up as node keys (coa_id). A code with no matching node yields
                ' Nothing and is skipped, so the remaining codes are still checked.
                Dim codeNode As TreeNode = parentNode.Nodes.Item(sgarr(j).Trim())
                If codeNode IsNot Nothing Then codeNode.Checked = True
            Next
            ' This is only a provisional value; setTxt recounts the nodes that really matched and
            ' overwrites it.
            CheckedCountBox.Text = sgarr.Length.ToString
            setTxt()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("SetCodes: " + ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    Private Sub FillTreeViewNodes()
        Try
            ' The query text is kept in the shared DataAccess.ControlTypeName before it is
            ' executed.
            DataAccess.ControlTypeName = "SELECT coa_id ,coa_name,Code,arab_Name_Bas,[type] FROM COA01 WHERE rootid='40' and [type]='D' ORDER BY Code"
            ria = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
            TreeView.Nodes.Clear()
            CheckedCountBox.Text = "0"
            ' The single root is keyed "0". Every other method reaches the selectable items
            ' through Nodes.Item(0).
            parentNode = TreeView.Nodes.Add(0, "كل عناصر الجدول")
            If ria.HasRows Then
                While ria.Read
                    ' The key and the Tag both hold coa_id, so SetbtnOrComboOrTextboxCodes can
                    ' look nodes up by code, and setMid and setName can read the code back.
                    Dim nn As TreeNode = parentNode.Nodes.Add(ria("coa_id").ToString, ria("arab_Name_Bas").ToString, 0)
                    nn.Tag = ria("coa_id").ToString
                End While
            End If
            ria.Close()
            ria = Nothing
            parentNode.ExpandAll()
            TotalCountBox.Text = parentNode.Nodes.Count
        Catch ex As Exception
            GridHelper.ShowTimedAlert("FillTree: " + ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub


    Private Sub TreeView_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TreeView.AfterCheck
        ' Only react to changes made by the user
        If e.Action <> TreeViewAction.Unknown Then
            ' Check or uncheck the node's children based on
            ' the node's checked state
            If e.Node.Nodes.Count > 0 Then FormLauncher.SetNodesChecked(e.Node, e.Node.Checked)
            ' Update the checked count and the root node's checked state
            setTxt()
        End If
    End Sub

    ''' <summary>
    ''' Setting rootNode.Checked here raises AfterCheck with action Unknown, so the handler does not
    ''' cascade it to the children. With no children, 0 equals 0 and the root ends up checked.
    ''' </summary>
    Private Sub setTxt()
        Try
            s = 0
            Dim rootNode As TreeNode = TreeView.Nodes.Item(0)
            For Each Nn As TreeNode In rootNode.Nodes
                If Nn.Checked Then
                    s += 1
                End If
            Next
            CheckedCountBox.Text = s.ToString
            If rootNode.Nodes.Count = s Then
                rootNode.Checked = True
            Else
                rootNode.Checked = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Example: checked tags 12 and 15 build "12 , 15 , ". The last three characters are trimmed,
    ''' giving " Where &lt;st&gt; in (12 , 15)", and the memo gets the names joined the same way.
    ''' </summary>
    Private Function setMid() As String
        Try
            Dim g As String = String.Empty
            Dim i As String = String.Empty
            Dim st As String = "كود"

            parentNode = TreeView.Nodes.Item(0)
            ' nd is Object, so Checked, Tag and Text are resolved late-bound at run time.
            For Each nd As Object In parentNode.Nodes
                If nd.Checked Then
                    g += nd.Tag & " , "
                    i += nd.Text & " , "
                End If
            Next

            ' This relies on CheckedCountBox having been kept current by setTxt.
            If CheckedCountBox.Text <> "0" Then
                g = " Where " + st + " in (" + g.Substring(0, g.Length - 3) + ")"
                memo.Text = i.Substring(0, i.Length - 3)
            End If
            ' With nothing checked, an IN ('') clause is returned so the caller still gets a
            ' syntactically complete filter.
            If g = String.Empty Then
                g = " Where " + st + " in ('')"
                memo.Text = String.Empty
            End If
            Return g
        Catch
            memo.Text = String.Empty
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Produces "12 , 15" style text. SetbtnOrComboOrTextboxCodes splits it on "," and trims each
    ''' part, so the saved value round-trips into checked nodes.
    ''' </summary>
    Private Function setName() As String
        Try
            Dim i As String = String.Empty
            parentNode = TreeView.Nodes.Item(0)
            For Each nd As Object In parentNode.Nodes
                If nd.Checked Then
                    i += nd.Tag & " , "
                End If
            Next
            If i.Length > 0 Then
                i = i.Substring(0, i.Length - 3)
            End If
            Return i
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click

        Try
            If btn IsNot Nothing Then
                ' A zero count clears the Tag, so a later reopen finds no ";Z=" and starts with
                ' nothing checked.
                If CheckedCountBox.Text = "0" Then
                    btn.Tag = String.Empty
                    btn.Text = "حدد فروع ..."
                Else
                    btn.Text = "تم تحديد " + CheckedCountBox.Text + " عنصر "
                    btn.Tag = setMid()
                End If
            Else
                If combo IsNot Nothing Then
                    combo.EditValue = setName()
                End If
                If txt IsNot Nothing Then
                    txt.Text = setName()
                End If
            End If
            ' The form closes only after the caller's control has been updated; an exception keeps
            ' it open.
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Done: " + ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

End Class
