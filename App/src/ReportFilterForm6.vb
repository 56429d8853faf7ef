' Lets the user pick a date range, a set of workers in CategoryCombo and a set of products in
' ItemCombo, then loads matching rows and shows them in a report preview or an owned grid window.
' DataAccess.IsDirty selects the back end: a SqlDataAdapter on DataAccess.Connection with "@pN"
' markers, or an OleDbDataAdapter on DataAccess2.ConnectionString with "?" markers. Every query
' builder clears the shared queryValues list and BuildInList refills it, so each Build*Query call
' must be followed by BindQueryValues before the next builder runs. The checked counts recorded by
' the two EditValueChanged handlers decide whether an IN filter is added at all.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportFilterForm6

    ''' <summary>
    ''' Set by the constructor; when it is non-empty at load it becomes CategoryCombo.EditValue in
    ''' place of checking every worker.
    ''' </summary>
    Private initialCategory As String
    ''' <summary>
    ''' When supplied, these editors' values are copied into StartDate and EndDate at load and the
    ''' stored-date lookups are skipped.
    ''' </summary>
    Private sourceStartDate As DevExpress.XtraEditors.DateEdit
    Private sourceEndDate As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Number of comma-separated entries in CategoryCombo.EditValue, written by
    ''' CategoryCombo_EditValueChanged; IsAllCategoriesChecked compares it with the item total.
    ''' </summary>
    Private categoryCheckedCount As Integer
    Private itemCheckedCount As Integer
    ''' <summary>
    ''' Parameter values in the order their markers appear in the SQL text; cleared by each
    ''' Build*Query, appended by BuildInList and read by BindQueryValues.
    ''' </summary>
    Private ReadOnly queryValues As New List(Of Object)

    Sub New(Optional ByVal selectedCategory As String = "", Optional ByVal startDateSource As DevExpress.XtraEditors.DateEdit = Nothing, Optional ByVal endDateSource As DevExpress.XtraEditors.DateEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.initialCategory = selectedCategory
        Me.sourceStartDate = startDateSource
        Me.sourceEndDate = endDateSource

    End Sub

    ''' <summary>
    ''' Starts from the 01/01/1753 baseline and takes the stored scalar only when it is later. The
    ''' AliceBlue back colour marks "baseline kept" and Azure marks "stored value used". For
    ''' example, a DBNull result leaves the baseline and AliceBlue. Any exception is swallowed, and
    ''' EndDate then keeps its previous value.
    ''' </summary>
    Public Sub ClampEndDate()
        Try

            Dim d As Object = CDate("01/01/1753")
            ' ControlTypeName is assigned before the lookup, and that same value is the key passed
            ' to ExecuteScalarObject.
            DataAccess.ControlTypeName = "passport_credit"
            Dim val As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If val IsNot System.DBNull.Value Then
                ' Both operands are Object, so this comparison is resolved late-bound at run time.
                If val > d Then
                    d = val
                End If
            End If

            If d = CDate("01/01/1753") Then
                Me.EndDate.BackColor = Color.AliceBlue
            Else
                Me.EndDate.BackColor = Color.Azure
            End If
            Me.EndDate.EditValue = d

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the stored value only when it is later than the 01/01/1753 baseline; otherwise the
    ''' baseline stays and the color is AliceBlue.
    ''' </summary>
    Public Sub ClampStartDate()
        Try
            Dim d As Object = CDate("01/01/1753")
            ' Same steps as ClampEndDate, but it uses a different key and fills StartDate.
            DataAccess.ControlTypeName = "trebuchet_credit"
            Dim val As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If val IsNot System.DBNull.Value Then
                If val > d Then
                    d = val
                End If
            End If

            If d = CDate("01/01/1753") Then
                Me.StartDate.BackColor = Color.AliceBlue
            Else
                Me.StartDate.BackColor = Color.Azure
            End If
            Me.StartDate.EditValue = d

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Checks permission 144 for "View" before loading. It then fills the dates, either from the
    ''' editors passed to the constructor or from the stored values, binds both checked combos,
    ''' checks every product, and selects the initial worker or all workers.
    ''' </summary>
    Private Sub ReportFilterForm6_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try

            If MainMenuHelper.IsFeatureAllowed(144, "View") = False Then
                ' The splash screen is closed before the message box, so the message is not hidden
                ' behind it.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("عفوا ليس لديك أذن فتح هذه الشاشة") & 144 & " - " & AppHelper.AppInfo, TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If

            If sourceStartDate IsNot Nothing Then
                Me.StartDate.EditValue = sourceStartDate.EditValue
            Else
                Me.ClampStartDate()
            End If


            If sourceEndDate IsNot Nothing Then
                Me.EndDate.EditValue = sourceEndDate.EditValue
            Else
                Me.ClampEndDate()
            End If


            CategoryCombo.Tag = CStr("emp_name")
            GridHelper.BindCheckedComboBoxToQuery(CategoryCombo, CStr(CategoryCombo.Tag), "emp_name", "تقرير")

            ItemCombo.Tag = CStr("المندوب")
            GridHelper.BindCheckedComboBoxToQuery(ItemCombo, CStr(ItemCombo.Tag), "اختر الكل", "اختر المندوب")

            ' Checking all items changes EditValue, so ItemCombo_EditValueChanged records the
            ' count that IsAllItemsChecked later compares against.
            ItemCombo.CheckAll()

            ' A non-empty initialCategory is applied as the combo's EditValue, so only the
            ' matching entries start checked.
            If initialCategory.Length > 0 Then
                CategoryCombo.EditValue = initialCategory

            Else
                CategoryCombo.CheckAll()

            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the workers table and a second "DailyAttendance1" table of workers keyed by
    ''' Sal_fatherCode, relates the two, and previews ListingReport12.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' An empty EditValue means no worker is checked. Exit Sub still passes through
            ' Finally, so the cursor is restored.
            If CategoryCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("يرجي اختيار موظف"), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            Dim ds As New DataSet
            Dim dt As New DataTable
            Dim _xtraRepor As DevExpress.XtraReports.UI.XtraReport

            ' This flag must match the one BuildInList reads, because the marker style in the SQL
            ' text has to suit the adapter chosen here.
            If DataAccess.IsDirty = True Then
                Dim adapter = New SqlDataAdapter(BuildCategoryQuery(), DataAccess.Connection)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                ' The adapter is reused for the second table; BuildDetailQuery clears queryValues,
                ' so the parameters have to be rebuilt for the new text.
                adapter.SelectCommand.CommandText = BuildDetailQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "DailyAttendance1")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim adapter = New OleDbDataAdapter(BuildCategoryQuery(), DataAccess2.ConnectionString)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                adapter.SelectCommand.CommandText = BuildDetailQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "DailyAttendance1")
            End If

            ' Links workers.emp_id as parent to DailyAttendance1.Sal_fatherCode as child; this
            ' call passes False as the sixth argument, while DetailButton passes True.
            ds = DataAccess2.AddRelation(ds, ds.Tables("workers"), ds.Tables("DailyAttendance1"), "emp_id", "Sal_fatherCode", False, "التقارير/تقرير.grp")

            ' "And" evaluates both operands. When both conditions hold, the layout is loaded from
            ' the report file, and nothing is shown if that load returns Nothing; otherwise the
            ' compiled ListingReport12 is used.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Super" Then
                _xtraRepor = GridHelper.LoadReportLayout("التقارير/ListingReport12", True)
                If _xtraRepor IsNot Nothing Then
                    _xtraRepor.DataSource = ds
                    TranslationModule.TranslateReport(_xtraRepor)
                    _xtraRepor.ShowPreview()
                End If
            Else
                Dim Rpt = New ListingReport12
                Rpt.DataSource = ds
                TranslationModule.TranslateReport(Rpt)
                Rpt.ShowPreview()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally

            Me.Cursor = Cursors.Arrow

        End Try
    End Sub


    ''' <summary>
    ''' Builds the same two related tables as PreviewButton_Click and shows them in a
    ''' GridViewerForm4. Exceptions here are caught without any message.
    ''' </summary>
    Private Sub DetailButton_Click(sender As Object, e As EventArgs) Handles DetailButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            If CategoryCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("يرجي اختيار موظف"), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            Dim ds As New DataSet
            Dim dt As New DataTable

            If DataAccess.IsDirty = True Then
                Dim adapter = New SqlDataAdapter(BuildCategoryQuery(), DataAccess.Connection)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                adapter.SelectCommand.CommandText = BuildDetailQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "DailyAttendance1")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim adapter = New OleDbDataAdapter(BuildCategoryQuery(), DataAccess2.ConnectionString)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                adapter.SelectCommand.CommandText = BuildDetailQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "DailyAttendance1")
            End If

            ds = DataAccess2.AddRelation(ds, ds.Tables("workers"), ds.Tables("DailyAttendance1"), "emp_id", "Sal_fatherCode", True, "التقارير/تقرير.grp")

            ' These name lists are handed to GridViewerForm4 along with the dataset.
            Dim totalcolumnsShow As List(Of String) = New List(Of String)
            Dim totalcolumnsWidth As List(Of String) = New List(Of String)
            Dim totalDetailsRptcolumnsShow As List(Of String) = New List(Of String)

            totalcolumnsShow.Add("emp_id")
            totalcolumnsWidth.Add("emp_name")

            totalDetailsRptcolumnsShow.Add("Sal_fatherCode")
            totalDetailsRptcolumnsShow.Add("emp_name")

            ' A new viewer is created only when ActivateOwnedForm returns False; it is then
            ' registered as owned by this form.
            If Not FormLauncher.ActivateOwnedForm(Me, "GridViewerForm4") Then
                Dim frm = New GridViewerForm4(ds, "workers", "DailyAttendance1", "emp_id", "Sal_fatherCode", TranslationModule.Translate("مكافأة "), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, totalcolumnsShow, totalcolumnsWidth, totalDetailsRptcolumnsShow, TranslationModule.Translate("مكافأة"))
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub


    ''' <summary>
    ''' Loads the chosen workers and their order lines inside the date range, narrows the workers
    ''' view to those with orders, relates the two tables on emp_id, and opens a GridViewerForm4.
    ''' </summary>
    Private Sub Simp_PrintAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Simp_PrintAll.Click
        Try
            Me.Cursor = Cursors.WaitCursor


            If CategoryCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("يرجي اختيار موظف"), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            Dim ds As New DataSet
            Dim dt As New DataTable

            If DataAccess.IsDirty = True Then
                Dim adapter = New SqlDataAdapter(BuildCategoryQuery(), DataAccess.Connection)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                adapter.SelectCommand.CommandText = BuildItemQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "orders")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim adapter = New OleDbDataAdapter(BuildCategoryQuery(), DataAccess2.ConnectionString)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                adapter.SelectCommand.CommandText = BuildItemQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "orders")
            End If
            ' The joined emp_id values from the order lines are appended after "emp_id IN ". When
            ' the text is empty, no filter is set and every loaded worker stays visible.
            Dim filterValues As String = DataAccess2.JoinColumnValues(ds.Tables("orders"), "emp_id")
            If filterValues.Length > 0 Then
                ' RowFilter acts on DefaultView only; the rows stay in the table itself.
                ds.Tables("workers").DefaultView.RowFilter = "emp_id IN " & filterValues
            End If
            ds = DataAccess2.AddRelation(ds, ds.Tables("workers"), ds.Tables("orders"), "emp_id", "emp_id", True, "التقارير/تقرير.grp")

            Dim totalcolumns As List(Of String) = New List(Of String)
            Dim totalwidth As List(Of String) = New List(Of String)
            Dim totalDetailsRptcolumnsShow As List(Of String) = New List(Of String)

            totalcolumns.Add("emp_id")
            totalwidth.Add("emp_name")

            totalDetailsRptcolumnsShow.Add("emp_name")

            If Not FormLauncher.ActivateOwnedForm(Me, "GridViewerForm4") Then
                Dim frm = New GridViewerForm4(ds, "workers", "orders", "emp_id", "emp_id", TranslationModule.Translate("طلبات متعاون"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, totalcolumns, totalwidth, totalDetailsRptcolumnsShow, TranslationModule.Translate("طلبات متعاون"))
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Function BuildCategoryQuery() As String
        queryValues.Clear()
        If DataAccess.IsDirty Then
            Return "SELECT emp_id, ISNULL(emp_name, '') AS emp_name FROM workers" & If(IsAllCategoriesChecked(), String.Empty, " WHERE emp_id IN (" & BuildInList(CategoryCombo) & ")") & " ORDER BY emp_id"
        Else
            Return "SELECT emp_id, IIF(emp_name IS NULL, '', emp_name) AS emp_name FROM workers" & If(IsAllCategoriesChecked(), String.Empty, " WHERE emp_id IN (" & BuildInList(CategoryCombo) & ")") & " ORDER BY emp_id"
        End If
    End Function

    ''' <summary>
    ''' Selects workers by Sal_fatherCode, so the children of the checked workers fill the detail
    ''' table. One text serves both providers.
    ''' </summary>
    Private Function BuildDetailQuery() As String
        queryValues.Clear()
        Return "SELECT [Worker_id] AS mwkeba, emp_id AS emp_code, emp_name AS emp_Name, Sal_fatherCode FROM [workers]" _
            & If(IsAllCategoriesChecked(), String.Empty, " WHERE Sal_fatherCode IN (" & BuildInList(CategoryCombo) & ")") _
            & " ORDER BY Sal_fatherCode"

    End Function

    Private Function BuildItemQuery() As String
        queryValues.Clear()
        Return "SELECT orders.emp_id, orders.order_num, " + DataAccess.BuildQualifiedPath("orders_products", "pro_name") + " AS proName, orders_products.qty AS proqtyout FROM orders INNER JOIN orders_products ON orders.order_num = orders_products.order_num WHERE (orders.order_date BETWEEN " + AppHelper.FormatQuotedDate(StartDate.Text) + " AND " + AppHelper.FormatQuotedDate(EndDate.Text) + ")" _
            & If(IsAllItemsChecked(), String.Empty, " AND (orders_products.pro_id IN (" & BuildInList(ItemCombo) & "))") _
            & If(IsAllCategoriesChecked(), String.Empty, " AND (orders.emp_id IN (" & BuildInList(CategoryCombo) & ") OR orders.rep_id IN (" & BuildInList(CategoryCombo) & "))") _
            & " ORDER BY orders.order_num"

    End Function

    ''' <summary>
    ''' Uses the same date, product and worker filters as BuildItemQuery but sums
    ''' orders_products.total per order_num; BuildRelationDataSet is its only caller.
    ''' </summary>
    Private Function BuildTotalsQuery() As String
        queryValues.Clear()
        Return "SELECT orders.order_num, SUM(orders_products.total) AS kllprototal FROM orders INNER JOIN orders_products ON orders.order_num = orders_products.order_num WHERE (orders.order_date BETWEEN " + AppHelper.FormatQuotedDate(StartDate.Text) + " AND " + AppHelper.FormatQuotedDate(EndDate.Text) + ") " _
            & If(IsAllItemsChecked(), String.Empty, " AND (orders_products.pro_id IN (" & BuildInList(ItemCombo) & "))") _
            & If(IsAllCategoriesChecked(), String.Empty, " AND (orders.emp_id IN (" & BuildInList(CategoryCombo) & ") OR orders.rep_id IN (" & BuildInList(CategoryCombo) & "))") _
            & " GROUP BY orders.order_num"

    End Function

    Private Function BuildInList(ByVal combo As CheckedComboBoxEdit) As String
        Dim markers As New List(Of String)
        For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In combo.Properties.Items
            If item.CheckState = CheckState.Checked Then
                markers.Add(If(DataAccess.IsDirty, "@p" & queryValues.Count, "?"))
                queryValues.Add(item.Value)
            End If
        Next
        ' With nothing checked, the result "NULL" yields "IN (NULL)", which matches no rows while
        ' keeping the SQL valid.
        Return If(markers.Count = 0, "NULL", String.Join(", ", markers))
    End Function

    Private Sub BindQueryValues(ByVal command As System.Data.Common.DbCommand)
        command.Parameters.Clear()
        For i As Integer = 0 To queryValues.Count - 1
            Dim p As System.Data.Common.DbParameter = command.CreateParameter()
            p.ParameterName = "@p" & i
            ' The If operator with two arguments yields the second when the first is Nothing.
            p.Value = If(queryValues(i), DBNull.Value)
            command.Parameters.Add(p)
        Next
    End Sub

    ''' <summary>
    ''' Counts the checked workers by splitting EditValue on commas; for example, "4, 9" gives 2. In
    ''' Visual Basic a Nothing EditValue also equals String.Empty here, so it counts as 0. Errors
    ''' are swallowed, which leaves the previous count in place.
    ''' </summary>
    Private Sub CategoryCombo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles CategoryCombo.EditValueChanged
        Try
            Dim count As Integer
            If CategoryCombo.EditValue = String.Empty Then
                count = 0
            Else
                count = CategoryCombo.EditValue.ToString.Split(","c).Length
            End If
            categoryCheckedCount = count
            CountLabel.Text = String.Format("{0}: {1}", TranslationModule.Translate("(اختر الكل)"), count)
            CategoryCombo.RefreshEditValue()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the recorded count equals the number of items. When it does, every
    ''' builder leaves out the worker filter.
    ''' </summary>
    Private Function IsAllCategoriesChecked() As Boolean
        If CategoryCombo.Properties.Items.Count = categoryCheckedCount Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reloads both dates from the stored values, not from the editors passed to the constructor,
    ''' and checks everything again.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ClampStartDate()
        ClampEndDate()
        CategoryCombo.CheckAll()
        ItemCombo.CheckAll()
    End Sub

    ''' <summary>
    ''' Loads workers and order lines as Simp_PrintAll_Click does, relates them with False as the
    ''' sixth argument, and previews GroupedSalesReport with the FromDate and ToDate parameters
    ''' taken from the date editors. Exceptions are caught without any message.
    ''' </summary>
    Private Sub ParameterPreviewButton_Click(sender As Object, e As EventArgs) Handles ParameterPreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor


            If CategoryCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("يرجي اختيار موظف"), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            Dim ds As New DataSet
            Dim dt As New DataTable
            Dim _xtraRepor As DevExpress.XtraReports.UI.XtraReport
            Dim Rpt As GroupedSalesReport

            If DataAccess.IsDirty = True Then
                Dim adapter = New SqlDataAdapter(BuildCategoryQuery(), DataAccess.Connection)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                adapter.SelectCommand.CommandText = BuildItemQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "orders")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim adapter = New OleDbDataAdapter(BuildCategoryQuery(), DataAccess2.ConnectionString)
                BindQueryValues(adapter.SelectCommand)
                ds = New DataSet
                adapter.Fill(ds, "workers")
                adapter.SelectCommand.CommandText = BuildItemQuery()
                BindQueryValues(adapter.SelectCommand)
                adapter.Fill(ds, "orders")
            End If
            Dim filterValues As String = DataAccess2.JoinColumnValues(ds.Tables("orders"), "emp_id")
            If filterValues.Length > 0 Then
                ds.Tables("workers").DefaultView.RowFilter = "emp_id IN " & filterValues
            End If
            ds = DataAccess2.AddRelation(ds, ds.Tables("workers"), ds.Tables("orders"), "emp_id", "emp_id", False, "التقارير/تقرير.grp")

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Super" Then
                _xtraRepor = GridHelper.LoadReportLayout("التقارير/GroupedSalesReport", True)
                If _xtraRepor IsNot Nothing Then
                    ' The report parameters take the raw EditValue, while the SQL uses the
                    ' editors' Text.
                    _xtraRepor.Parameters("FromDate").Value = StartDate.EditValue
                    _xtraRepor.Parameters("ToDate").Value = EndDate.EditValue
                    _xtraRepor.DataSource = ds
                    TranslationModule.TranslateReport(_xtraRepor)
                    _xtraRepor.ShowPreview()
                End If
            Else
                Rpt = New GroupedSalesReport
                Rpt.Parameters("FromDate").Value = StartDate.EditValue
                Rpt.Parameters("ToDate").Value = EndDate.EditValue
                Rpt.DataSource = ds
                TranslationModule.TranslateReport(Rpt)
                Rpt.ShowPreview()
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same counting as the category handler, but it keeps the count in a Short before storing it
    ''' into itemCheckedCount, and it updates ItemCountLabel.
    ''' </summary>
    Private Sub ItemCombo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ItemCombo.EditValueChanged
        Try
            Dim count As Short
            If ItemCombo.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(ItemCombo.EditValue.ToString.Split(","c).Length)
            End If
            itemCheckedCount = count
            ItemCountLabel.Text = String.Format("{0}: {1}", TranslationModule.Translate("جميع الموظفين المختارين"), count)
            ItemCombo.RefreshEditValue()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True when every product is checked, so the product filter is left out of the item and totals
    ''' queries.
    ''' </summary>
    Private Function IsAllItemsChecked() As Boolean
        If ItemCombo.Properties.Items.Count = itemCheckedCount Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds three tables: chosen workers, their filtered order lines, and per-order totals. They
    ''' are linked worker to order by emp_id and order to total by order_num. Any failure is passed
    ''' on to the caller.
    ''' </summary>
    Private Function BuildRelationDataSet() As DataSet
        Dim ds As DataSet
        Dim sqlAdapter As SqlDataAdapter
        Dim oleAdapter As OleDbDataAdapter
        Dim relation As DataRelation
        Dim parentColumns As DataColumn()
        Dim childColumns As DataColumn()
        ' The shared OLE DB connection is ensured open on both branches, including the SQL Server
        ' branch.
        If DataAccess.IsDirty Then
            DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
            sqlAdapter = New SqlDataAdapter(BuildCategoryQuery(), DataAccess.Connection)
            BindQueryValues(sqlAdapter.SelectCommand)
            ds = New DataSet
            sqlAdapter.Fill(ds, "workers")
            sqlAdapter.SelectCommand.CommandText = BuildItemQuery()
            BindQueryValues(sqlAdapter.SelectCommand)
            sqlAdapter.Fill(ds, "orders")
            ' The per-order totals are stored in a table named DailyAttendance1, which is the
            ' third table name MasterDetailGridForm receives.
            sqlAdapter.SelectCommand.CommandText = BuildTotalsQuery()
            BindQueryValues(sqlAdapter.SelectCommand)
            sqlAdapter.Fill(ds, "DailyAttendance1")
        Else
            DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
            oleAdapter = New OleDbDataAdapter(BuildCategoryQuery(), DataAccess2.ConnectionString)
            BindQueryValues(oleAdapter.SelectCommand)
            ds = New DataSet
            oleAdapter.Fill(ds, "workers")
            oleAdapter.SelectCommand.CommandText = BuildItemQuery()
            BindQueryValues(oleAdapter.SelectCommand)
            oleAdapter.Fill(ds, "orders")
            oleAdapter.SelectCommand.CommandText = BuildTotalsQuery()
            BindQueryValues(oleAdapter.SelectCommand)
            oleAdapter.Fill(ds, "DailyAttendance1")
        End If
        ' Filters only the workers view; all order rows remain, and the relation below still
        ' reaches them.
        Dim filterValues As String = DataAccess2.JoinColumnValues(ds.Tables("orders"), "emp_id")
        If filterValues.Length > 0 Then
            ds.Tables("workers").DefaultView.RowFilter = "emp_id IN " & filterValues
        End If
        parentColumns = New DataColumn() {ds.Tables("workers").Columns("emp_id")}
        childColumns = New DataColumn() {ds.Tables("orders").Columns("emp_id")}
        ' Created without constraints, so orders whose emp_id has no loaded worker row are
        ' kept.
        relation = New DataRelation("workers_orders", parentColumns, childColumns, False)
        ds.Relations.Add(relation)
        ' Several order lines can share one order_num, one per product. Because the relation is
        ' created without constraints, the parent column does not have to be unique.
        parentColumns = New DataColumn() {ds.Tables("orders").Columns("order_num")}
        childColumns = New DataColumn() {ds.Tables("DailyAttendance1").Columns("order_num")}
        relation = New DataRelation("orders_totals", parentColumns, childColumns, False)
        ds.Relations.Add(relation)
        Return ds
    End Function

    ''' <summary>
    ''' Previews DesignedReport3 over the three-table dataset from BuildRelationDataSet, passing
    ''' both dates as report parameters; errors are shown in a message box.
    ''' </summary>
    Private Sub DatasetPreviewButton_Click(sender As Object, e As EventArgs) Handles DatasetPreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor


            If CategoryCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("يرجي اختيار موظف"), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' The dataset is built only after a layout has loaded, so no queries run when
            ' LoadReportLayout returns Nothing.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Super" Then
                Dim _xtraRepor As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout("التقارير/DesignedReport3", True)
                If _xtraRepor IsNot Nothing Then
                    _xtraRepor.Parameters("FromDate").Value = StartDate.EditValue
                    _xtraRepor.Parameters("ToDate").Value = EndDate.EditValue
                    _xtraRepor.DataSource = BuildRelationDataSet()
                    TranslationModule.TranslateReport(_xtraRepor)
                    _xtraRepor.ShowPreview()
                End If
            Else
                Dim Rpt = New DesignedReport3
                Rpt.Parameters("FromDate").Value = StartDate.EditValue
                Rpt.Parameters("ToDate").Value = EndDate.EditValue
                Rpt.DataSource = BuildRelationDataSet()
                TranslationModule.TranslateReport(Rpt)
                Rpt.ShowPreview()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Opens a MasterDetailGridForm over workers, orders and the per-order totals from
    ''' BuildRelationDataSet, unless one is already owned by this form.
    ''' </summary>
    Private Sub RelationButton_Click(sender As Object, e As EventArgs) Handles RelationButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor


            If CategoryCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("يرجي اختيار موظف"), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' These lists are passed to MasterDetailGridForm along with the three table names.
            Dim totalDetailsRptcolumnsShow As List(Of String)
            Dim totalcolumns As List(Of String) = New List(Of String)
            Dim totalwidth As List(Of String) = New List(Of String)
            totalDetailsRptcolumnsShow = New List(Of String)

            totalcolumns.Add("emp_id")
            totalwidth.Add("emp_name")

            totalcolumns.Add("emp_code")
            totalwidth.Add("cliName")

            totalcolumns.Add("clphones")
            totalwidth.Add("clemails")

            totalDetailsRptcolumnsShow.Add("emp_id")
            totalDetailsRptcolumnsShow.Add("proName")
            totalDetailsRptcolumnsShow.Add("order_num")
            totalDetailsRptcolumnsShow.Add("proqtyout")
            totalDetailsRptcolumnsShow.Add("kllprototal")

            If Not FormLauncher.ActivateOwnedForm(Me, "MasterDetailGridForm") Then
                Dim frm = New MasterDetailGridForm(BuildRelationDataSet(), "workers", "orders", "DailyAttendance1", TranslationModule.Translate("اجمالي حركة المحلات للمندوب"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, totalcolumns, totalwidth, totalDetailsRptcolumnsShow)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            ' This button reports errors, including those passed on from
            ' BuildRelationDataSet.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("نظام dratatro"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally

            Me.Cursor = Cursors.Arrow

        End Try
    End Sub
End Class
