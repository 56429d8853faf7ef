' Shows, for one record id, a grid of per-item stock quantities read from the pnh, pnh_detail and
' stg_vt_detail tables, with three derived columns and footer totals. Load registers the form,
' places it beside an open sibling form, then calls LoadDetailRows. LoadDetailRows builds an
' in-memory DataTable keyed by item and zone and fills it from grouped SUM queries. The Refresh
' button calls LoadSummaryRows instead, which rebuilds a keyless table by running one scalar query
' per quantity per row. Both loaders read RecordId, replace DataGrid's data source and reconfigure
' GridView columns, while the ribbon and menu handlers toggle grid options, print and open windows
' for the focused row.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Lists the items of one goods receipt (RecordId) with their stock quantities. While open, the
''' form registers itself in ServiceRegistry so other forms can reach it.
''' </summary>
Public Class ItemGridForm4

#Region "Constructors"

    ''' <summary>
    ''' Stores the id before Load runs, because Load immediately calls LoadDetailRows, which builds
    ''' every query from RecordId.
    ''' </summary>
    Public Sub New(id As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        Me.RecordId = id
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Clears the ItemGridForm4 slot so the registry stops pointing at this form once it is closed. This pairs
    ''' with SetItemGridForm4(Me) in Load.
    ''' </summary>
    Private Sub ItemGridForm4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ServiceRegistry.SetItemGridForm4(Nothing)

    End Sub
#End Region
#Region "Properties"

    ''' <summary>
    ''' Public field read by both loaders and concatenated into their SQL; changing it after the
    ''' form has loaded has no effect until LoadDetailRows or LoadSummaryRows runs again.
    ''' </summary>
    Public RecordId As Integer

#End Region

#Region "Methods"
#Region "Load form"
    Private Sub ItemGridForm4_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Registration comes first inside the Try, so the slot is set even if positioning or
            ' loading throws afterwards; FormClosed clears it again.
            ServiceRegistry.SetItemGridForm4(Me)
            ' The form is placed to the right of the GridDataForm3 form. If a DataViewerForm also exists,
            ' it is checked second and its position wins.
            If ServiceRegistry.GetGridDataForm3() IsNot Nothing Then
                ' Example: GridDataForm3 at X=100, Y=50 with width 400 gives Top=50 and Left=500,
                ' so the left edge of this form meets the right edge of the other.
                Me.Top = ServiceRegistry.GetGridDataForm3().Location.Y
                Me.Left = ServiceRegistry.GetGridDataForm3().Location.X + ServiceRegistry.GetGridDataForm3().Size.Width
            End If
            If ServiceRegistry.GetDataViewerForm() IsNot Nothing Then
                Me.Top = ServiceRegistry.GetDataViewerForm().Location.Y
                Me.Left = ServiceRegistry.GetDataViewerForm().Location.X + ServiceRegistry.GetDataViewerForm().Size.Width
            End If

            ' LoadDetailRows handles its own errors with message boxes, so a failed load still
            ' reaches the option toggles below.
            LoadDetailRows()

            ' These assignments drive the CheckedChanged handlers further down, which apply the
            ' matching find-panel and auto-filter settings to GridView.
            FindPanelItem.Checked = True
            AutoFilterItem.Checked = True

        Catch ex As Exception
            ' Only errors not caught inside LoadDetailRows reach here, such as failures while
            ' registering or positioning the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Placed in Finally so the form goes through TranslationModule whether or not loading
            ' failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Creates one row per item, or one per item and zone pair, with zeroed quantities. It then
    ''' overlays summed quantities from four GROUP BY queries, matched through the table's primary
    ''' key, computes the derived columns and binds the table to the grid. The wait form is closed
    ''' in Finally on every path, including the early Exit Sub returns.
    ''' </summary>
    Public Sub LoadDetailRows()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim idgroup As List(Of String)
            ' idkhuvuc and tenkhuvuc stay Nothing unless zone mode assigns them; the ElseIf that
            ' builds zone rows tests idkhuvuc for that reason.
            Dim idkhuvuc As List(Of String) = Nothing
            Dim tenvattu As List(Of String)
            Dim tenkhuvuc As List(Of String) = Nothing
            Dim r As DataRow
            Dim drr As DataRow
            Dim dr As DataRow
            Dim dtvl As DataTable

            Dim dt As New DataTable()
            dt.TableName = "pnh_detail"
            Dim sqlString As String = String.Empty

            ' id_vattu and id_khuvuc together become the primary key below, so Rows.Find can
            ' locate a row from an item id and a zone id.
            DataAccess.AddIntColumn(dt, "id_vattu", -1, False, 0, False)
            DataAccess.AddIntColumn(dt, "id_khuvuc", -1, False, 0, False)
            DataAccess.AddStringColumn(dt, "vattu", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "group", False, 0, String.Empty, String.Empty, -1)
            ' The derived columns tonthucte, sltonphanmem and chenhlech are computed from the four
            ' loaded quantities and are never read from the database.
            DataAccess.AddDecimalColumn(dt, "soluongton", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "slctt", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "slcache", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "slc", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "tonthucte", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "sltonphanmem", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "chenhlech", True, String.Empty, Decimal.Zero, -1)
            ' With this key, adding the same item id twice, or the same item and zone pair twice,
            ' throws a ConstraintException, which ends the load in the outer Catch with a message
            ' box.
            dt.PrimaryKey = {dt.Columns("id_vattu"), dt.Columns("id_khuvuc")}
            ' The chon value of the pnh row for RecordId is used as the id of a second pnh row,
            ' whose idkho_pnh and id_khuvuc_pnh drive the item and zone lists; a value of 0 or
            ' less leads to the message in the Else branch.
            Dim phieunhapkho As Integer = DataAccess2.ExecuteScalarInt("select chon from pnh where id=" & Me.RecordId & ";")

            If phieunhapkho > 0 Then

                Dim idphieunhapkho As Integer = DataAccess2.ExecuteScalarInt("select idkho_pnh from pnh where id=" & phieunhapkho & ";")
                Dim id_khuvuc As Integer = DataAccess2.ExecuteScalarInt("select id_khuvuc_pnh from pnh where id=" & phieunhapkho & ";")
                ' Item ids come from stg_vt_detail rows whose idkho_pn_dich equals idkho_pnh and
                ' whose id_khuvuc_pn_nguon is 0. An empty list stops the load with an error
                ' message, and Exit Sub still runs the Finally that closes the wait form.
                sqlString = "select stg_vt_detail.id_vattu from stg_vt_detail where " & " idkho_pn_dich=" & idphieunhapkho & " and id_khuvuc_pn_nguon=0"
                idgroup = DataAccess2.ReadStringList(sqlString)
                If idgroup.Count = 0 Then

                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không có vật tư nào trong khu vực chọn.Xin chú ý thêm vật tư vào khu vực chọn"), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The names come from a separate query and are consumed by position: tenvattu(i)
                ' labels idgroup(i). The list therefore needs at least as many entries as idgroup,
                ' or the index error falls into the outer Catch.
                sqlString = "select stg_vt_detail.id_khuvuc_pn_nguon from stg_vt_detail where " & " idkho_pn_nguon=" & idphieunhapkho & ";"
                tenvattu = DataAccess2.ReadStringList(sqlString)

                ' Zone mode is chosen when id_khuvuc_pnh is positive: a zone id list and a
                ' parallel name list are read the same way, keyed on id_khuvuc, and an empty zone
                ' list stops the load.
                If id_khuvuc > 0 Then
                    sqlString = "select stg_vt_detail.id_vattu from stg_vt_detail where " & " idkho_pn_dich=" & id_khuvuc & " and id_khuvuc_pn_nguon=0"
                    idkhuvuc = DataAccess2.ReadStringList(sqlString)
                    If idkhuvuc.Count = 0 Then

                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không có khu vực nào.Xin chú ý thêm khu vực vào khu vực chọn"), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    sqlString = "select stg_vt_detail.id_khuvuc_pn_nguon from stg_vt_detail where " & " idkho_pn_nguon=" & id_khuvuc & ";"
                    tenkhuvuc = DataAccess2.ReadStringList(sqlString)
                End If

                Dim aView As DataView

                ' A negative id_khuvuc matches neither this branch nor the ElseIf, leaving the
                ' table empty. Without zones, id_khuvuc is never assigned, yet the lookups below
                ' search with 0 as the zone part of the key, so these rows are found only if
                ' id_khuvuc holds 0.
                If id_khuvuc = 0 Then
                    For i As Integer = 0 To idgroup.Count - 1

                        dr = dt.NewRow
                        dr("id_vattu") = idgroup(i)
                        dr("vattu") = tenvattu(i)
                        dr("slc") = 0
                        dr("slcache") = 0
                        dr("slctt") = 0
                        dr("soluongton") = 0
                        dr("tonthucte") = 0
                        dr("sltonphanmem") = 0
                        dr("chenhlech") = 0
                        dt.Rows.Add(dr)

                    Next
                ElseIf idkhuvuc IsNot Nothing Then
                    For i As Integer = 0 To idgroup.Count - 1
                        For j As Integer = 0 To idkhuvuc.Count - 1

                            dr = dt.NewRow
                            dr("id_vattu") = idgroup(i)
                            dr("id_khuvuc") = idkhuvuc(j)
                            dr("vattu") = tenvattu(i)
                            dr("group") = tenkhuvuc(j)
                            dr("slc") = 0
                            dr("slcache") = 0
                            dr("slctt") = 0
                            dr("soluongton") = 0
                            dr("tonthucte") = 0
                            dr("sltonphanmem") = 0
                            dr("chenhlech") = 0
                            dt.Rows.Add(dr)

                        Next
                    Next
                End If

                ' Four aggregates fill the quantity columns: sl_chon into slcache, sl_ptm into
                ' slc, sl_tk into soluongton and ton_pm into slctt. These queries match
                ' idkho_pn_dich against RecordId, and any result row whose key has no grid row is
                ' skipped.
                If id_khuvuc = 0 Then

                    sqlString = "SELECT stg_vt_detail.id_vattu,sum(stg_vt_detail.sl_chon) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " and id_khuvuc_pn_nguon=0 GROUP BY stg_vt_detail.id_vattu"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            ' Find takes values in key column order, item id first and then 0 for
                            ' the zone.
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), 0})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("slcache") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                    sqlString = "SELECT stg_vt_detail.id_vattu,sum(stg_vt_detail.sl_ptm) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " and id_khuvuc_pn_nguon=0  GROUP BY stg_vt_detail.id_vattu"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), 0})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("slc") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                    sqlString = "SELECT stg_vt_detail.id_vattu,sum(stg_vt_detail.sl_tk) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " and id_khuvuc_pn_nguon=0  GROUP BY stg_vt_detail.id_vattu"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), 0})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("soluongton") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                    sqlString = "SELECT stg_vt_detail.id_vattu,sum(stg_vt_detail.ton_pm) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " and id_khuvuc_pn_nguon=0 GROUP BY stg_vt_detail.id_vattu"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), 0})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("slctt") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                Else

                    ' Zone mode groups by item and source zone, so each sum lands on the row keyed
                    ' (id_vattu, id_khuvuc_pn_nguon). Grouped pairs whose zone is not in idkhuvuc
                    ' find no row and are dropped.
                    sqlString = "SELECT stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon,sum(stg_vt_detail.sl_chon) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " GROUP BY stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), r("id_khuvuc_pn_nguon")})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("slcache") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                    sqlString = "SELECT stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon,sum(stg_vt_detail.sl_ptm) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " GROUP BY stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), r("id_khuvuc_pn_nguon")})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("slc") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                    sqlString = "SELECT stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon,sum(stg_vt_detail.sl_tk) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " GROUP BY stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), r("id_khuvuc_pn_nguon")})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("soluongton") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                    sqlString = "SELECT stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon,sum(stg_vt_detail.ton_pm) AS TongVL FROM stg_vt_detail WHERE idkho_pn_dich=" & RecordId.ToString() & " GROUP BY stg_vt_detail.id_vattu,stg_vt_detail.id_khuvuc_pn_nguon"
                    dtvl = DataAccess2.FillDataTable(sqlString, "TongVL")
                    If dtvl IsNot Nothing Then
                        For Each r In dtvl.Rows
                            drr = dt.Rows.Find(New Object() {r("id_vattu"), r("id_khuvuc_pn_nguon")})
                            If drr IsNot Nothing Then
                                drr.BeginEdit()
                                drr("slctt") = r("TongVL")
                                drr.EndEdit()
                            End If
                        Next

                    End If

                End If

                ' An exception in this loop ends it silently: rows already visited keep their
                ' computed values and later rows keep the values set above.
                Try
                    For Each r In dt.Rows
                        r.BeginEdit()
                        ' Example of the three formulas: soluongton 10 and slcache 2 give
                        ' tonthucte 12; slctt 7 and slc 3 give sltonphanmem 10; chenhlech is 12 −
                        ' 10 = 2.
                        r("tonthucte") = r("soluongton") + r("slcache")
                        r("sltonphanmem") = r("slctt") + r("slc")
                        r("chenhlech") = r("tonthucte") - r("sltonphanmem")
                        r.EndEdit()
                    Next
                Catch

                End Try
                ' The sort is set on DefaultView, and binding the DataTable itself shows it,
                ' because data binding to a DataTable goes through its DefaultView. Rows appear
                ' ordered by zone name, then item name.
                aView = dt.DefaultView
                aView.Sort = "group, vattu"
                DataGrid.DataSource = dt

                ' The key columns stay in the table for Rows.Find but are hidden in the grid. The
                ' group column is hidden when there are no zones because that mode never fills it.
                GridView.Columns("id_vattu").Visible = False
                GridView.Columns("id_khuvuc").Visible = False
                GridView.Columns("vattu").Width = 100
                If id_khuvuc = 0 Then
                    GridView.Columns("group").Visible = False
                Else
                    GridView.Columns("group").Width = 100

                End If

                GridView.Columns("slc").Width = 60
                GridView.Columns("slcache").Width = 60
                GridView.Columns("slctt").Width = 60
                GridView.Columns("soluongton").Width = 60
                GridView.Columns("tonthucte").Width = 60
                GridView.Columns("sltonphanmem").Width = 60
                GridView.Columns("chenhlech").Width = 60

                ' Each of the seven quantity columns is given 2-decimal formatting and a footer
                ' summary through GridHelper.
                GridHelper.FormatNumericColumnDecimals(GridView, "slc", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "slcache", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "slctt", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "soluongton", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "tonthucte", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "sltonphanmem", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "chenhlech", 2)
                GridHelper.AddFooterSummary(GridView, "slc", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "slcache", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "slctt", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "soluongton", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "tonthucte", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "sltonphanmem", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "chenhlech", String.Empty, 2)
                GridView.OptionsView.ColumnAutoWidth = True
            Else
                ' Reached when chon is 0 or less; the grid is not rebound, so it keeps whatever
                ' data it showed before.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa chọn phiếu nhập."), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Errors not handled above end in this message box, including key violations and index
            ' errors from the name lists.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from per-row scalar queries instead of grouped ones. Each row runs four
    ''' SUM queries wrapped in isnull, so a quantity with no matching rows becomes 0; 5 items and 3
    ''' zones make 15 rows and 60 queries. The table has no id columns and no primary key, so
    ''' repeated ids produce repeated rows instead of an error.
    ''' </summary>
    Public Sub LoadSummaryRows()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim dr As DataRow
            Dim sqlString As String
            Dim dt As DataTable
            Dim idgroup As List(Of String)
            Dim idkhuvuc As List(Of String) = Nothing
            Dim tenvattu As List(Of String)
            Dim tenkhuvuc As List(Of String) = Nothing

            dt = New DataTable()
            dt.TableName = "pnh_detail"
            sqlString = String.Empty

            DataAccess.AddStringColumn(dt, "vattu", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "group", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(dt, "soluongton", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "slctt", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "slcache", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "slc", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "tonthucte", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "sltonphanmem", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "chenhlech", True, String.Empty, Decimal.Zero, -1)

            ' The same pnh lookups, lists and early exits as in LoadDetailRows decide which items
            ' and zones become rows.
            Dim phieunhapkho As Integer = DataAccess2.ExecuteScalarInt("select chon from pnh where id=" & Me.RecordId & ";")

            If phieunhapkho > 0 Then

                Dim idphieunhapkho As Integer = DataAccess2.ExecuteScalarInt("select idkho_pnh from pnh where id=" & phieunhapkho & ";")
                Dim id_khuvuc As Integer = DataAccess2.ExecuteScalarInt("select id_khuvuc_pnh from pnh where id=" & phieunhapkho & ";")
                sqlString = "select stg_vt_detail.id_vattu from stg_vt_detail where " & " idkho_pn_dich=" & idphieunhapkho & " and id_khuvuc_pn_nguon=0"
                idgroup = DataAccess2.ReadStringList(sqlString)
                If idgroup.Count = 0 Then

                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không có vật tư nào trong khu vực chọn.Xin chú ý thêm vật tư vào khu vực chọn"), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                sqlString = "select stg_vt_detail.id_khuvuc_pn_nguon from stg_vt_detail where " & " idkho_pn_nguon=" & idphieunhapkho & ";"
                tenvattu = DataAccess2.ReadStringList(sqlString)

                If id_khuvuc > 0 Then
                    sqlString = "select stg_vt_detail.id_vattu from stg_vt_detail where " & " idkho_pn_dich=" & id_khuvuc & " and id_khuvuc_pn_nguon=0"
                    idkhuvuc = DataAccess2.ReadStringList(sqlString)
                    If idkhuvuc.Count = 0 Then

                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không có khu vực nào.Xin chú ý thêm khu vực vào khu vực chọn"), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    sqlString = "select stg_vt_detail.id_khuvuc_pn_nguon from stg_vt_detail where " & " idkho_pn_nguon=" & id_khuvuc & ";"
                    tenkhuvuc = DataAccess2.ReadStringList(sqlString)
                End If

                Dim aView As DataView

                For i As Integer = 0 To idgroup.Count - 1
                    ' The zone check sits inside the item loop, and a negative id_khuvuc matches
                    ' neither branch, giving an empty grid as in LoadDetailRows.
                    If id_khuvuc = 0 Then

                        dr = dt.NewRow
                        dr("vattu") = tenvattu(i)
                        ' slc and slcache come from pnh_detail matched on idphieunhap, while slctt
                        ' and soluongton come from stg_vt_detail matched on idphieu. Each query is
                        ' filtered by item id and a loai value ('ptm', 'chon', 'tt', 'tk').
                        sqlString = "SELECT isnull(sum(soluong),0) FROM pnh_detail WHERE id_vattu=" & idgroup(i) & " and idphieunhap=" & RecordId.ToString() & " and loai='ptm'"
                        dr("slc") = DataAccess2.ExecuteScalarDecimal(sqlString)
                        sqlString = "SELECT isnull(sum(soluong),0) FROM pnh_detail WHERE id_vattu=" & idgroup(i) & " and idphieunhap=" & RecordId.ToString() & " and loai='chon'"
                        dr("slcache") = DataAccess2.ExecuteScalarDecimal(sqlString)
                        sqlString = "SELECT isnull(sum(soluong),0) FROM stg_vt_detail WHERE id_vattu=" & idgroup(i) & " and idphieu=" & RecordId.ToString() & " and loai='tt'"
                        dr("slctt") = DataAccess2.ExecuteScalarDecimal(sqlString)
                        sqlString = "SELECT isnull(sum(soluong),0) FROM stg_vt_detail WHERE id_vattu=" & idgroup(i) & " and idphieu=" & RecordId.ToString() & " and loai='tk'"
                        dr("soluongton") = DataAccess2.ExecuteScalarDecimal(sqlString)
                        ' Uses the same formulas as LoadDetailRows, computed before Add and
                        ' without an inner Try, so a failure here goes straight to the outer Catch
                        ' and stops the whole load.
                        dr("tonthucte") = dr("soluongton") + dr("slcache")
                        dr("sltonphanmem") = dr("slctt") + dr("slc")
                        dr("chenhlech") = dr("tonthucte") - dr("sltonphanmem")
                        dt.Rows.Add(dr)

                    ElseIf idkhuvuc IsNot Nothing Then
                        For j As Integer = 0 To idkhuvuc.Count - 1

                            dr = dt.NewRow
                            dr("vattu") = tenvattu(i)
                            dr("group") = tenkhuvuc(j)
                            ' In zone mode the same zone id filters pnh_detail through id_khuvuc
                            ' and stg_vt_detail through id_khuvuc_pn_nguon.
                            sqlString = "SELECT isnull(sum(soluong),0) FROM pnh_detail WHERE id_vattu=" & idgroup(i) & " and id_khuvuc=" & idkhuvuc(j) & " and idphieunhap=" & RecordId.ToString() & " and loai='ptm'"
                            dr("slc") = DataAccess2.ExecuteScalarDecimal(sqlString)
                            sqlString = "SELECT isnull(sum(soluong),0) FROM pnh_detail WHERE id_vattu=" & idgroup(i) & " and id_khuvuc=" & idkhuvuc(j) & " and idphieunhap=" & RecordId.ToString() & " and loai='chon'"
                            dr("slcache") = DataAccess2.ExecuteScalarDecimal(sqlString)
                            sqlString = "SELECT isnull(sum(soluong),0) FROM stg_vt_detail WHERE id_vattu=" & idgroup(i) & " and id_khuvuc_pn_nguon=" & idkhuvuc(j) & " and idphieu=" & RecordId.ToString() & " and loai='tt'"
                            dr("slctt") = DataAccess2.ExecuteScalarDecimal(sqlString)
                            sqlString = "SELECT isnull(sum(soluong),0) FROM stg_vt_detail WHERE id_vattu=" & idgroup(i) & " and id_khuvuc_pn_nguon=" & idkhuvuc(j) & " and idphieu=" & RecordId.ToString() & " and loai='tk'"
                            dr("soluongton") = DataAccess2.ExecuteScalarDecimal(sqlString)
                            dr("tonthucte") = dr("soluongton") + dr("slcache")
                            dr("sltonphanmem") = dr("slctt") + dr("slc")
                            dr("chenhlech") = dr("tonthucte") - dr("sltonphanmem")
                            dt.Rows.Add(dr)

                        Next
                    End If
                Next

                aView = dt.DefaultView
                aView.Sort = "group, vattu"
                DataGrid.DataSource = dt

                ' This table has no id columns, so only the name and quantity columns are sized;
                ' the sort and group visibility match LoadDetailRows.
                GridView.Columns("vattu").Width = 100
                If id_khuvuc = 0 Then
                    GridView.Columns("group").Visible = False
                Else
                    GridView.Columns("group").Width = 100

                End If

                GridView.Columns("slc").Width = 60
                GridView.Columns("slcache").Width = 60
                GridView.Columns("slctt").Width = 60
                GridView.Columns("soluongton").Width = 60
                GridView.Columns("tonthucte").Width = 60
                GridView.Columns("sltonphanmem").Width = 60
                GridView.Columns("chenhlech").Width = 60

                GridHelper.FormatNumericColumnDecimals(GridView, "slc", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "slcache", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "slctt", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "soluongton", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "tonthucte", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "sltonphanmem", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "chenhlech", 2)
                GridHelper.AddFooterSummary(GridView, "slc", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "slcache", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "slctt", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "soluongton", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "tonthucte", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "sltonphanmem", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "chenhlech", String.Empty, 2)
                GridView.OptionsView.ColumnAutoWidth = True
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa chọn phiếu nhập."), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region
#Region "Các nút lệnh ribbon bar"
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        ' Refresh reloads with LoadSummaryRows, not with the LoadDetailRows used on open, so after
        ' a refresh the rows and values come from the per-row queries.
        LoadSummaryRows()
    End Sub

    ''' <summary>
    ''' Checking turns the find panel on and keeps it always visible, and unchecking disables and
    ''' hides it. Load sets Checked to True, so the panel is shown when the form opens.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' Copies the check state onto the grid's auto-filter row.
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick

        GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Opens a window for the focused row's idvattu: OpenGridWindow when codienhan is exactly "no",
    ''' otherwise OpenGridDetail with extra flags. Any exception, for example when no row is focused
    ''' or a named column is absent, is swallowed and nothing opens.
    ''' </summary>
    Private Sub DetailMenuItem_Click(sender As System.Object, e As EventArgs) Handles DetailMenuItem.Click
        Try
            Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            ' The cell value is assigned to a String by late-bound conversion, so a DBNull value
            ' throws here and is swallowed by the Catch.
            Dim iscodienhan As String = row("codienhan")
            If iscodienhan = "no" Then
                FormLauncher.OpenGridWindow(Me, row("idvattu"), DataGrid, String.Empty, Nothing, False, GridView)
            Else
                FormLauncher.OpenGridDetail(Me, row("idvattu"), DataGrid, String.Empty, Nothing, False, GridView, False, False, True)
            End If

        Catch

        End Try
    End Sub
    Private Sub GridView_DoubleClick(sender As System.Object, e As EventArgs) Handles GridView.DoubleClick

        ' Passes Nothing for both arguments, which the handler never reads.
        DetailMenuItem_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Checks idvt_tm and idvt_sptm independently, so a row with both set to non-zero opens two
    ''' windows: a grid window for idvt_tm and a detail window for idvt_sptm.
    ''' </summary>
    Private Sub SecondDetailMenuItem_Click(sender As System.Object, e As EventArgs) Handles SecondDetailMenuItem.Click
        Try

            ' The DBNull test has to come first, because comparing DBNull with 0 in the inner If
            ' would throw instead of returning False.
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("idvt_tm")) IsNot DBNull.Value Then
                If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("idvt_tm")) <> 0 Then
                    FormLauncher.OpenGridWindow(Me, GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("idvt_tm")), DataGrid, String.Empty, Nothing, False, GridView)
                End If
            End If

            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("idvt_sptm")) IsNot DBNull.Value Then
                If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("idvt_sptm")) <> 0 Then
                    FormLauncher.OpenGridDetail(Me, GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("idvt_sptm")), DataGrid, String.Empty, Nothing, False, GridView, False, False, True)
                End If

            End If

        Catch
        End Try
    End Sub

#End Region


#End Region


End Class
