' Produces a derived KPI chart table and a drill-down condition string from the main grid, and
' rebuilds the SQL filter fragments from the lookup editors. BuildDetailReport copies the grid's
' four rows into a new table, appends seven computed rows and shows the result in GridForm6.
' OpenReportUrl combines the stored _filterExpression, the focused row and column and two date
' editors into a condition for FormLauncher.OpenDashboardForm, with ParsePeriodNumber reading a
' KPI number from the column name. ReadFilterSettings writes the same shared filter fields as
' BuildReportTable, including the _filterExpression that OpenReportUrl reads.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports System.Web
Imports System.Drawing.Imaging
Imports DevExpress.Skins
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Drawing2D
Imports RestSharp
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Partial Public Class ReportFilterForm11
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
#End Region
#Region "Ve Bieu Do"
    ''' <summary>
    ''' Needs exactly four grid rows; any other count stops with the no-data alert before the panel
    ''' is disabled.
    ''' </summary>
    Private Sub BuildDetailReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Gv_Main.DataSource Is Nothing Then
            GridHelper.ShowTimedAlert("Không có dữ liệu để vẽ biểu đồ.", 10000)
            Exit Sub
        End If
        If Me.Gv_Main.DataRowCount <> 4 Then
            GridHelper.ShowTimedAlert("Không có dữ liệu để vẽ biểu đồ.", 10000)
            Exit Sub
        End If
        ' The panel is disabled and the wait form shown before the Try, and the Finally restores
        ' both, including on the early exit below.
        Me.PanelControl1.Enabled = False
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            ' Only a LueNgordinh value of 1 produces a chart; other values leave through Exit Sub,
            ' which still runs the Finally.
            If Me.LueNgordinh.EditValue <> 1 Then
                Exit Sub
            End If
            Dim Da_Lap2 As New DataTable
            Da_Lap2.TableName = "ChartData"
            DataAccess.AddIntColumn(Da_Lap2, "Type", -1, False, 0, True)
            DataAccess.AddIntColumn(Da_Lap2, "Level", -1, False, 0, True)
            DataAccess.AddIntColumn(Da_Lap2, "KPIId", -1, False, 0, True)
            DataAccess.AddStringColumn(Da_Lap2, "a1", True, 0, String.Empty, String.Empty, -1)
            ' Each field row with Level below 4 adds column "a" plus Level+1, so levels 1, 2 and 3
            ' give a2, a3 and a4, and level 3 also adds the three extra columns that the copy loop
            ' fills.
            For Each row As DataRow In Me._fieldTable.Rows
                If row("Level") < 4 Then
                    _columnName = CStr("a" & (row("Level") + 1))
                    _columnCaption = CStr("a" & row("TenKPI"))
                    DataAccess.AddDecimalColumn(Da_Lap2, _columnName, False, _columnCaption, 0D, -1)
                    If row("Level") = 3 Then
                        DataAccess.AddDecimalColumn(Da_Lap2, "NhiemVuThuoc", True, "NhiemVuThuoc", 0D, -1)
                        DataAccess.AddDecimalColumn(Da_Lap2, "KhongThuocNhiemVu", True, "KhongThuocNhiemVu", 0D, -1)
                        DataAccess.AddDecimalColumn(Da_Lap2, "SumIsTrue", True, "SumIsTrue", 0D, -1)
                    End If
                End If
            Next
            _rowIndex = 0
            ' Visits the first four grid handles, skipping missing rows and rows with KPIId of 0
            ' or less, and renumbers Level 1, 2, and so on in the order kept.
            For _columnIndex = 0 To 3
                Dim m1 As DataRowView = TryCast(Gv_Main.GetRow(_columnIndex), DataRowView)
                If m1 Is Nothing Then
                    Continue For
                End If
                If m1("KPIId") <= 0 Then
                    Continue For
                End If
                _rowIndex += 1
                Dim m2 As DataRow = Da_Lap2.NewRow
                m2("Type") = 1
                m2("Level") = _rowIndex
                m2("KPIId") = m1("KPIId")
                ' These copies need columns a2 to a4 and the extra columns to exist, so a field
                ' selection lacking level 1, 2 or 3 throws here and ends in the catch alert.
                m2("a1") = m1("a1")
                m2("a2") = m1("a2")
                m2("a3") = m1("a3")
                m2("a4") = m1("a4")
                m2("NhiemVuThuoc") = m1("NhiemVuThuoc")
                m2("KhongThuocNhiemVu") = m1("KhongThuocNhiemVu")
                m2("SumIsTrue") = m1("SumIsTrue")
                Da_Lap2.Rows.Add(m2)
            Next
            ' The derived rows address the copied rows by position, so fewer than four kept rows
            ' makes Rows(3) throw into the catch.
            Dim m21 As DataRow = Da_Lap2.Rows(0)
            Dim m22 As DataRow = Da_Lap2.Rows(1)
            Dim m23 As DataRow = Da_Lap2.Rows(2)
            Dim m24 As DataRow = Da_Lap2.Rows(3)

            Dim m3 As DataRow = Da_Lap2.NewRow
            m3("Type") = 2
            m3("Level") = 11
            m3("KPIId") = 11
            m3("a1") = "Tỉ lệ TH trong Tuần (%)"
            ' Type 2 rows combine the third and fourth copied rows: a2 values of 10 and 20 give
            ' 30.
            m3("a2") = m23("a2") + m24("a2")
            m3("a3") = m23("a3") + m24("a3")
            m3("a4") = m24("a4") + m23("a4")
            m3("NhiemVuThuoc") = m23("NhiemVuThuoc") + m24("NhiemVuThuoc")
            m3("KhongThuocNhiemVu") = m23("KhongThuocNhiemVu") + m24("KhongThuocNhiemVu")
            If m3("a4") <> 0 Then
                ' SumIsTrue divides by the square root of a4, so a4 of 16 and NhiemVuThuoc of 8
                ' give 2; an a4 of 0 leaves it unset.
                m3("SumIsTrue") = m3("NhiemVuThuoc") / Math.Sqrt(m3("a4"))
            End If
            Da_Lap2.Rows.Add(m3)

            ' m32 is another reference to the same row, not a copy, so reads through it see m3's
            ' values.
            Dim m32 As DataRow = m3

            Dim m4 As DataRow = Da_Lap2.NewRow
            m4("Type") = 2
            m4("Level") = 12
            m4("KPIId") = 12
            m4("a1") = "Tỉ lệ Nhiệm vụ phát sinh (%)"
            If m24("a2") <> 0 Then
                ' Example: m3's a2 of 30 over the fourth row's a2 of 20 gives 150; a3 is left
                ' unset in this row.
                m4("a2") = (m32("a2") * 100) / m24("a2")
            End If
            If m24("a4") <> 0 Then
                m4("a4") = (m32("a4") * 100) / m24("a4")
            End If
            Da_Lap2.Rows.Add(m4)

            Dim m5 As DataRow = Da_Lap2.NewRow
            m5("Type") = 2
            m5("Level") = 13
            m5("KPIId") = 13
            m5("a1") = "Tỉ lệ Nhiệm vụ đăng ký tuần (%)"
            If m23("a2") <> 0 Then
                ' Divides by the square root of the third row's a2: 30 * 100 / Sqrt(25) gives 600.
                m5("a2") = (m32("a2") * 100) / Math.Sqrt(m23("a2"))
            End If
            If m23("a4") <> 0 Then
                m5("a4") = (m32("a4") * 100) / Math.Sqrt(m23("a4"))
            End If
            Da_Lap2.Rows.Add(m5)

            Dim m33 As DataRow = Da_Lap2.NewRow
            m33("Type") = 3
            m33("Level") = 14
            m33("KPIId") = 14
            m33("a1") = "Tỉ lệ Hoàn thành kế hoạch Tuần 3/Tuần 2 (%)"
            ' Type 3 rows use the first row minus the second: a2 values of 50 and 35 give 15.
            m33("a2") = m21("a2") - m22("a2")
            m33("a3") = m21("a3") - m22("a3")
            m33("a4") = m21("a4") - m22("a4")
            m33("NhiemVuThuoc") = m21("NhiemVuThuoc") - m22("NhiemVuThuoc")
            m33("KhongThuocNhiemVu") = 0
            If m33("a4") <> 0 Then
                m33("SumIsTrue") = m33("NhiemVuThuoc") / Math.Sqrt(m33("a4"))
            End If
            Da_Lap2.Rows.Add(m33)

            Dim m332 As DataRow = m33

            Dim m34 As DataRow = Da_Lap2.NewRow
            m34("Type") = 3
            m34("Level") = 15
            m34("KPIId") = 15
            m34("a1") = "Tỉ lệ Hoàn thành Nhiệm vụ phát sinh Tuần 3/Tuần 2 (%)"
            If m21("a2") <> 0 Then
                ' Same ratio pattern as the type 2 rows, now with the difference row over the
                ' first row.
                m34("a2") = (m332("a2") * 100) / m21("a2")
            End If
            If m21("a4") <> 0 Then
                m34("a4") = (m332("a4") * 100) / m21("a4")
            End If
            Da_Lap2.Rows.Add(m34)

            Dim m35 As DataRow = Da_Lap2.NewRow
            m35("Type") = 3
            m35("Level") = 16
            m35("KPIId") = 16
            m35("a1") = "Tỉ lệ Hoàn thành Nhiệm vụ đăng ký tuần Tuần 3/Tuần 2 (%)"
            If m22("a2") <> 0 Then
                m35("a2") = (m332("a2") * 100) / m22("a2")
            End If
            If m22("a4") <> 0 Then
                m35("a4") = (m332("a4") * 100) / m22("a4")
            End If
            Da_Lap2.Rows.Add(m35)

            Dim m25 As DataRow = Da_Lap2.NewRow
            m25("Type") = 4
            m25("Level") = 17
            m25("KPIId") = 17
            m25("a1") = "Tỷ lệ so với kế hoạch tuần 3 (%)"
            If m22("a2") <> 0 Then
                ' Type 4 compares the square root of the third row with the second row: Sqrt(25) *
                ' 100 / 20 gives 25.
                m25("a2") = (Math.Sqrt(m23("a2")) * 100) / m22("a2")
            End If
            If m22("a4") <> 0 Then
                m25("a4") = (Math.Sqrt(m23("a4")) * 100) / m22("a4")
            End If
            Da_Lap2.Rows.Add(m25)

            Dim Frm_Chart As New GridForm6(Da_Lap2, "Biểu đồ tổng hợp", 1100, 750, "KPI", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 1, String.Empty, 0)
            ' As an owned form the chart is minimized and closed along with this form, and
            ' Show(Me) keeps it modeless.
            Me.AddOwnedForm(Frm_Chart)
            Frm_Chart.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi: " & ex.Message.ToString(), 10000)
        Finally
            Me.PanelControl1.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region
#Region "Check Hyperlink"
    Private Sub OpenReportUrl(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenReportUrl(False)
    End Sub

    Private Sub OpenReportUrlWithDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenReportUrl(True)
    End Sub

    ''' <summary>
    ''' Builds a condition string from the stored _filterExpression and the focused cell and hands
    ''' it to the dashboard; any error is reported and nothing opens.
    ''' </summary>
    Private Sub OpenReportUrl(ByVal allCells As Boolean)
        Try
            _focusedDisplayText = Gv_Main.GetFocusedDisplayText()
            Dim rows As DataRow = Gv_Main.GetDataRow(Gv_Main.FocusedRowHandle)
            _focusedItemId = CInt(rows("KPIId"))
            ' A column named "Cola2" becomes "a2", and only keys starting with "a" are parsed for
            ' a KPI number.
            _focusedColumnKey = Gv_Main.FocusedColumn.Name.Replace("Col", String.Empty)
            _focusedPeriod = 0
            If _focusedColumnKey.StartsWith("a") Then
                _focusedPeriod = ParsePeriodNumber(_focusedColumnKey)
            End If
            ' Dropping the leading " AND " (5 characters) lets the stored filter become the first
            ' condition; the shortened text is written back to the shared _filterExpression field.
            If _filterExpression.StartsWith(" AND ") Then
                _filterExpression = _filterExpression.Substring(5, _filterExpression.Length - 5)
            End If
            ' Renames the T. alias to a. on the two date columns, replaces @Null and @Ser with
            ' NULL, and replaces @KPIType with TDKG.KPIType.
            _searchText = _filterExpression.Replace("T.NgayThangNam", "a.NgayThangNam").Replace("T.InsertedForDate", "a.InsertedForDate").Replace("@Null", "NULL").Replace("@Ser", "NULL").Replace("@KPIType", "TDKG.KPIType")
            If _searchText.Length > 0 Then
                _searchText &= " AND "
            End If
            _searchText &= "(a.NgayThangNam >= " & AppHelper.FormatQuotedDate(LueThangThu.Text) & " AND a.NgayThangNam <= " & AppHelper.FormatQuotedDate(LueTuanThu.Text) & ") "
            ' An item id below 0 adds no TrucThuoc condition; a period of 0 or ParsePeriodNumber's
            ' failure value of -1 likewise adds no KPIId condition.
            If _focusedItemId > -1 Then
                _searchText &= " AND TTHD.TrucThuoc IN (" & _focusedItemId.ToString() & ") "
            End If
            If _focusedPeriod > 0 Then
                _searchText &= " AND TDKG.KPIId IN (" & _focusedPeriod.ToString() & ") "
            End If
            If allCells Then
                _searchText &= ""
            End If
            FormLauncher.OpenDashboardForm(Me, String.Empty, "Rpt_TH_Ve", _searchText)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi tải dữ liệu: " & ex.Message.ToString(), 10000)
        End Try
    End Sub
#End Region
#Region "Phương thức"
    ''' <summary>
    ''' Reads the text from two characters past the first "a" up to the first ".": "aX12.3" gives
    ''' Substring(2, 2), which is 12. With no ".", it reads from six characters past that "a" up to
    ''' "Lap", so "abcdef7Lap" gives 7. Either way it overwrites the shared _columnIndex, _rowIndex
    ''' and _footerText fields.
    ''' </summary>
    Private Function ParsePeriodNumber(ByVal a As String) As Integer
        Try
            _columnIndex = a.IndexOf("a")
            _rowIndex = a.IndexOf(".")
            If _columnIndex > -1 And _rowIndex > -1 Then
                _footerText = a.Substring(_columnIndex + 2, _rowIndex - _columnIndex - 2)
                Return Convert.ToInt32(_footerText)
            End If
            _rowIndex = a.IndexOf("Lap")
            If _rowIndex > -1 Then
                _footerText = a.Substring(_columnIndex + 6, _rowIndex - _columnIndex - 6)
                Return Convert.ToInt32(_footerText)
            End If
            ' A name matching neither shape, or text that fails to convert, yields -1 after an
            ' alert.
            GridHelper.ShowTimedAlert("Sai định dạng cột.", 10000)
            Return -1
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi tải dữ liệu: " & ex.Message.ToString(), 10000)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Checks the same kinds of selections as BuildReportTable but from the Lue editors, and builds
    ''' the fragments with literal column names. It returns Nothing after an alert when a required
    ''' selection is missing.
    ''' </summary>
    Private Function ReadFilterSettings() As ReportFilter
        Try
            _categoryTable = FormLauncher.GetCheckedRows(LueNha_May)
            _fieldTable = FormLauncher.GetCheckedRows(LueChiTieu)
            _categoryFilter = String.Empty
            If _categoryTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Không có dữ liệu nhà máy.", 10000)
                Return Nothing
            End If
            ' All-or-some rule: with 4 items and EditValue "1, 2" the count 2 differs, so the raw
            ' text becomes the NhaMayId list; all 4 checked leaves it empty and unfiltered.
            _selectedCount = CShort(LueNha_May.EditValue.ToString().Split(","c).Length)
            If _selectedCount <> LueNha_May.Properties.Items.Count Then
                _categoryFilter = LueNha_May.EditValue.ToString()
            End If
            If _fieldTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Không có dữ liệu chỉ tiêu.", 10000)
                Return Nothing
            End If
            _tagValue = CStr(LueKPI_2023.Tag)
            ' A Tag of "-1" means no KPI was chosen.
            If _tagValue = "-1" Then
                GridHelper.ShowTimedAlert("Chưa chọn KPI.", 10000)
                Return Nothing
            End If
            _departmentFilter = String.Empty
            If Me.LueTransfer.EditValue.ToString().Length = 0 Then
                GridHelper.ShowTimedAlert("Chưa chọn đơn vị chuyển.", 10000)
                Return Nothing
            End If
            _selectedCount = CShort(LueTransfer.EditValue.ToString().Split(","c).Length)
            If _selectedCount <> LueTransfer.Properties.Items.Count Then
                _departmentFilter = LueTransfer.EditValue.ToString()
            End If
            _categoryFilter2 = String.Empty
            If Me.LueKPIId.EditValue.ToString().Length = 0 Then
                GridHelper.ShowTimedAlert("Chưa chọn chỉ tiêu KPI.", 10000)
                Return Nothing
            End If
            _selectedCount = CShort(LueKPIId.EditValue.ToString().Split(","c).Length)
            If _selectedCount <> LueKPIId.Properties.Items.Count Then
                _categoryFilter2 = LueKPIId.EditValue.ToString()
            End If
            _extraFilter = String.Empty
            ' LueNhom is optional; empty text adds no NhomId condition.
            If Me.LueNhom.EditValue.ToString().Length <> 0 Then
                _selectedCount = CShort(LueNhom.EditValue.ToString().Split(","c).Length)
                If _selectedCount <> LueNhom.Properties.Items.Count Then
                    _extraFilter = LueNhom.EditValue.ToString()
                End If
            End If
            _filterExpression = String.Empty
            ' _currentFolderKey receives only the TransferId condition, while _filterExpression
            ' also gets the KPIId, KPIType, NhomId and NhaMayId lists.
            _currentFolderKey = String.Empty
            If _departmentFilter <> String.Empty Then
                _filterExpression &= " AND TDKG.TransferId in (" & _departmentFilter & ") "
                _currentFolderKey &= " AND TDKG.TransferId in (" & _departmentFilter & ") "
            End If
            If _categoryFilter2 <> String.Empty Then
                _filterExpression &= " AND TDKG.KPIId in (" & _categoryFilter2 & ") "
            End If
            If _tagValue <> String.Empty Then
                _filterExpression &= " AND TDKG.KPIType in (" & _tagValue & ") "
            End If
            If _extraFilter <> String.Empty Then
                _filterExpression &= " AND TDKG.NhomId in (" & _extraFilter & ") "
            End If
            If _categoryFilter <> String.Empty Then
                _filterExpression &= " AND NM.NhaMayId in (" & _categoryFilter & ") "
            End If
            ' Both strings also stay in the shared fields, so later calls such as OpenReportUrl
            ' see them.
            _reportContext = New ReportFilter
            _reportContext.SetFilterExpression(_filterExpression)
            _reportContext.SetFolderKey(_currentFolderKey)
            Return _reportContext
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi tải dữ liệu: " & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function
#End Region
End Class
