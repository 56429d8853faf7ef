' Handles the load and close of a report filter form, seeds its two date editors from the data,
' and drives a tree view of checkboxes from a lookup list. Load runs OnFormLoad2, then
' BuildFilterTree, then restores bounds and saved check states, and close saves them again.
' LoadFilterItems fills the lookup from a "code::description;…" string. Choosing an entry passes
' its codes to CheckTreeNodes, which needs the root node that BuildFilterTree adds. Both date
' readers write their SQL to the shared DataAccess.ControlTypeName before running it.
Partial Public Class ReportFilterForm11
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any failure while saving is swallowed, so closing the form is never blocked.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            AppHelper.SaveCheckRegistryValue(EditAciklama, "EditAciklama")
            AppHelper.SaveCheckRegistryValue(EditKod, "EditKod")
        Catch
        End Try
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here: the tree root must exist before a lookup change reaches
        ' CheckTreeNodes, and the saved check values are applied last so they override defaults.
        Try
            OnFormLoad2(Nothing, Nothing)
            BuildFilterTree()
            ' 1024 and 760 are passed as the fallback size for when no saved bounds are restored.
            FormLauncher.RestoreFormBounds(Me, 1024, 760)
            GridHelper.AddDefaultComboItems(CType(EditUrunList.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            EditUrunList.EditValue = TranslationModule.Translate("All")
            GridHelper.LoadCheckEditValue(EditAciklama, "EditAciklama")
            GridHelper.LoadCheckEditValue(EditKod, "EditKod")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("firmalayıcı oluştururken hata:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Steps dateEditLast back one day and drops the time of day, so a value at 15:30 becomes
    ''' midnight of the day before.
    ''' </summary>
    Private Sub OnFromDatePreviousClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dateEditLast.DateTime = dateEditLast.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub OnFromDateNextClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dateEditLast.DateTime = dateEditLast.DateTime.Date.AddDays(1).Date
    End Sub

    ''' <summary>
    ''' Steps dateEditFirst back one day, again truncated to midnight.
    ''' </summary>
    Private Sub OnToDatePreviousClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dateEditFirst.DateTime = dateEditFirst.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub OnToDateNextClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dateEditFirst.DateTime = dateEditFirst.DateTime.Date.AddDays(1).Date
    End Sub

    ''' <summary>
    ''' Sets dateEditLast to the earliest DateFrom across both source tables, starting from a
    ''' far-future sentinel so that any real date replaces it.
    ''' </summary>
    Public Sub ValidateFromDate()
        Try
            Dim firstDate As Object = CDate("2100-01-01")
            DataAccess.ControlTypeName = "SELECT MIN(DateFrom) FROM ReportSourceA"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                ' The comparison works on Object values through late binding, and NULL results
                ' (empty tables) are skipped.
                If value < firstDate Then firstDate = value
            End If
            DataAccess.ControlTypeName = "SELECT MIN(DateFrom) FROM ReportSourceB"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < firstDate Then firstDate = value
            End If
            ' If neither table gave a date, the sentinel remains, the editor turns AliceBlue to
            ' flag that no data was found, and it still receives the sentinel.
            If firstDate = CDate("2100-01-01") Then
                dateEditLast.BackColor = Color.AliceBlue
            Else
                dateEditLast.BackColor = Color.Azure
            End If
            dateEditLast.EditValue = firstDate
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error while reading the start date: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ValidateFromDate: the latest DateTo goes into dateEditFirst, starting from a
    ''' far-past sentinel that any real date exceeds.
    ''' </summary>
    Public Sub ValidateToDate()
        Try
            Dim lastDate As Object = CDate("1900-01-01")
            DataAccess.ControlTypeName = "SELECT MAX(DateTo) FROM ReportSourceA"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > lastDate Then lastDate = value
            End If
            DataAccess.ControlTypeName = "SELECT MAX(DateTo) FROM ReportSourceB"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > lastDate Then lastDate = value
            End If
            If lastDate = CDate("1900-01-01") Then
                dateEditFirst.BackColor = Color.AliceBlue
            Else
                dateEditFirst.BackColor = Color.Azure
            End If
            dateEditFirst.EditValue = lastDate
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error while reading the end date: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' For example, "A1::Alpha;;B2" yields one row, Code A1 and Description Alpha: the empty entry
    ''' and the entry without "::" are skipped.
    ''' </summary>
    Public Sub LoadFilterItems(ByVal items As String)
        Try
            If items Is Nothing Then items = String.Empty
            Dim parts As New List(Of String)
            ' A Nothing input was turned into an empty string above, which splits to a single
            ' empty part, so the table ends up empty.
            parts = items.Split(";"c).ToList()
            Dim table As New DataTable("FilterItems")
            DataAccess.AddStringColumn(table, "Code", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "Description", False, 0, String.Empty, String.Empty, -1)
            Dim row As DataRow
            Dim index As Integer
            Dim code As String
            Dim description As String
            For _columnIndex = 0 To parts.Count - 1
                If parts(_columnIndex).Length > 0 Then
                    ' Only the first "::" separates the parts, so any later "::" stays in the
                    ' description.
                    index = parts(_columnIndex).IndexOf("::")
                    If index > -1 Then
                        code = parts(_columnIndex).Substring(0, index)
                        description = parts(_columnIndex).Substring(index + 2, parts(_columnIndex).Length - index - 2)
                        row = table.NewRow()
                        row("Code") = code
                        row("Description") = description
                        table.Rows.Add(row)
                    End If
                End If
            Next
            ' AcceptChanges marks the built rows as unchanged before binding. The lookup then
            ' shows Description and stores Code as its value.
            table.AcceptChanges()
            GridHelper.BindLookUpTable(lookupEdit, table, "Description", "Code", String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error while loading the filter list: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' After the checks change, RefreshCheckedNodes runs and the whole tree is expanded so the
    ''' result is visible.
    ''' </summary>
    Private Sub OnFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lookupEdit.EditValueChanged
        Try
            CheckTreeNodes(CStr(lookupEdit.EditValue))
            RefreshCheckedNodes()
            TreeView1.ExpandAll()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error while applying the filter: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CheckTreeNodes(ByVal names As String)
        Dim childNode As TreeNode
        ' The edit value is read as a comma list, so " A1, B2" becomes A1 and B2. Matching against
        ' node names is exact after trimming.
        Dim nameList As List(Of String) = names.Split(","c).Select(Function(name) name.Trim()).ToList()
        ' Only the grandchildren of the first root node are set. Every one not listed is
        ' unchecked, and deeper levels are not touched.
        For Each parentNode As TreeNode In TreeView1.Nodes(0).Nodes
            For Each childNode In parentNode.Nodes
                If nameList.Contains(childNode.Name) Then
                    childNode.Checked = True
                Else
                    childNode.Checked = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The groups and items of the filter tree are not in the source: this gives the tree the root
    ''' node that CheckTreeNodes and RefreshCheckedNodes read, with nothing under it.
    ''' </summary>
    Private Sub BuildFilterTree()
        ' Clearing first keeps exactly one node at index 0, which CheckTreeNodes reads.
        TreeView1.Nodes.Clear()
        TreeView1.Nodes.Add(NameOf(BuildFilterTree))
    End Sub

    Private Sub SetItemCaption(ByVal item As DevExpress.XtraBars.BarButtonItem, ByVal caption As String)
        ' The item keeps its current caption when the helper reports the new one as null or empty.
        If Not AppHelper.IsNullOrEmptyValue(caption) Then item.Caption = caption
    End Sub

End Class
