' Shows the stock adjustment voucher focused in the list form as a grid of decimal amounts, and
' saves each edited cell to the database as soon as it changes. LoadSelection reads the voucher
' ids from the list form's focused row and fetches the row and column key and caption lists.
' LoadTable builds a table from those lists and fills in the stored amounts, and ConfigureColumns
' then formats the generated columns. When a cell changes, the code looks for an existing record
' for that cell and inserts or updates it, and UpdateTotals then recomputes the amount and
' difference captions. The form registers itself in ServiceRegistry while it is open, blocks
' closing while both the difference and the amount are non-zero, and marks the list form for
' refresh when it closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Editor for one room stock adjustment voucher. It reads the focused row of the list grid returned
''' by ServiceRegistry.GetRecordEditForm5(), builds a grid of amounts from the database, and writes every
''' edited cell straight back to the database.
''' </summary>
Public NotInheritable Class DataViewerForm
    ''' <summary>
    ''' Row keys in grid order. Row i of the built table, and so data source row i of the grid,
    ''' belongs to _rowKeys(i); CellValueChanged relies on this to find which key to write.
    ''' </summary>
    Private _rowKeys As System.Collections.Generic.List(Of System.String)
    ''' <summary>
    ''' Used only when _pivotMode &gt; 0; the grid column named "T" &amp; j belongs to
    ''' _columnKeys(j).
    ''' </summary>
    Private _columnKeys As System.Collections.Generic.List(Of System.String)
    ''' <summary>
    ''' Indicator captions, read by the same data source row index as _rowKeys, so the two lists
    ''' must match in length and order.
    ''' </summary>
    Private _rowCaptions As System.Collections.Generic.List(Of System.String)
    ''' <summary>
    ''' Column captions, read by the same index j as _columnKeys when the "T" columns are built.
    ''' </summary>
    Private _columnCaptions As System.Collections.Generic.List(Of System.String)
    ''' <summary>
    ''' _selectedId is the voucher id used in every load, lookup, insert and total query.
    ''' _currentRecordId comes from sysro_rsidnb and is passed to ItemGridForm4.
    ''' </summary>
    Public _selectedTitle As System.String
    Public _selectedId As System.Int32
    Public _currentRecordId As System.Int32
    ''' <summary>
    ''' Scalar read by _currentRecordId and used as the id for the _lookupId and _pivotMode reads;
    ''' LoadTable returns Nothing while it is 0.
    ''' </summary>
    Public _rowTotal As System.Int32
    Public _lookupId As System.Int32
    ''' <summary>
    ''' 0 selects the single-column layout (DCCO). A positive value is also the id whose key and
    ''' caption lists become the grid columns.
    ''' </summary>
    Public _pivotMode As System.Int32
    ''' <summary>
    ''' A new editor is created on each ConfigureColumns call and shared by every column of the
    ''' grid.
    ''' </summary>
    Private _numberEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' When True, CellValueChanged leaves before writing anything, but its Finally block still
    ''' recomputes the totals.
    ''' </summary>
    Dim _suppressEvents As Boolean = False 'Biến điều khiển sự kiện
    ''' <summary>
    ''' Id returned by the lookup for the edited cell; 0 means no stored record yet, so an insert is
    ''' issued instead of an update.
    ''' </summary>
    Private _existingRecordId As System.Int32
    ''' <summary>
    ''' Copied from the list form's EditMode in ApplySessionMode: 0 is read-only, -1 opens the
    ''' companion form, and any other value unchecks it.
    ''' </summary>
    Public SessionMode As System.Int32
    ''' <summary>
    ''' Empties the registry slot so no other code reaches this closed form, saves the bounds, and
    ''' flags the list form for a refresh, because cells were written to the database while this
    ''' form was open. Any error is swallowed so closing always completes.
    ''' </summary>
    Private Sub DataViewerForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ServiceRegistry.SetDataViewerForm(Nothing) : FormLauncher.SaveFormBounds(Me) : If ServiceRegistry.GetRecordEditForm5() IsNot Nothing Then ServiceRegistry.GetRecordEditForm5().MarkRefreshPending()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works on MainGridView directly. It must run after the data source is set, because it changes
    ''' only the columns that already exist; every column gets the UnitPrecision editor and a width
    ''' of 80.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            _numberEditor = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, 2)
            For i As Int32 = 0 To MainGridView.Columns.Count - 1
                MainGridView.Columns.Item(i).ColumnEdit = _numberEditor
                MainGridView.Columns.Item(i).Width = 80
            Next
        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Lấy liệu phiếu và gọi tiếp thủ tục lấy liệu phiếu
    ''' </summary>
    Private Function LoadTable() As DataTable
        Try
            ' With either id at 0 nothing is built; the Finally block still runs UpdateTotals, so
            ' the captions reflect the now-empty selection.
            If _rowTotal = 0 Or _selectedId = 0 Then
                Return Nothing
            End If
            ' The table is filled with zeros first and stored values are laid over it, so a cell
            ' with no stored record shows 0 rather than being blank.
            Dim dt As System.Data.DataTable = New System.Data.DataTable("ars_rsdbt")
            Dim dr As System.Data.DataRow, dc As System.Data.DataColumn
            Dim sql As System.String
            'Tạo các cột dữ liệu:
            Dim i As System.Int32, j As System.Int32
            ' Single-column layout: one Decimal column DCCO plus a temporary ID_KEY key column
            ' used only to match stored rows.
            If _pivotMode = 0 Then
                dc = New System.Data.DataColumn("DCCO")
                dc.DataType = System.Type.GetType("System.Decimal")
                dc.Caption = "Giá trị tiền"
                dt.Columns.Add(dc)
                'Thêm cột ID và đặt là cột khóa
                DataAccess.AddIntColumn(dt, "ID_KEY", -1, False, 0, False)
                ' The primary key makes Rows.Find possible below; a duplicate value in _rowKeys
                ' raises a constraint error on Add, which the Catch turns into a Nothing result.
                dt.PrimaryKey = New DataColumn() {dt.Columns("ID_KEY")}
                'Tạo giá trị rỗng đưa vào bảng:
                For i = 0 To _rowKeys.Count - 1
                    dr = dt.NewRow()
                    dr.Item("ID_KEY") = _rowKeys.Item(i)
                    dr.Item("DCCO") = 0
                    dt.Rows.Add(dr)
                Next
            Else
                ' One Decimal column per column key. For example, three column keys give T0, T1
                ' and T2, with captions _columnCaptions(0..2), so _columnCaptions must be at least
                ' as long as _columnKeys.
                For j = 0 To _columnKeys.Count - 1
                    dc = New System.Data.DataColumn("T" + j.ToString)
                    dc.DataType = System.Type.GetType("System.Decimal")
                    dc.Caption = _columnCaptions.Item(j)
                    dt.Columns.Add(dc)
                Next
                'Thêm cột ID và đặt là cột khóa
                DataAccess.AddIntColumn(dt, "ID_KEY", -1, False, 0, False)
                dt.PrimaryKey = New DataColumn() {dt.Columns("ID_KEY")}
                'Tạo giá trị rỗng đưa vào bảng:
                For i = 0 To _rowKeys.Count - 1
                    dr = dt.NewRow()
                    dr.Item("ID_KEY") = _rowKeys.Item(i)
                    For j = 0 To _columnKeys.Count - 1
                        dr.Item("T" + j.ToString) = 0
                    Next
                    dt.Rows.Add(dr)
                Next
            End If
            If _pivotMode = 0 Then
                ' The stored amounts for _selectedId are expected in columns ID_KEY and DCVAL; a
                ' stored row whose ID_KEY matches no row key is ignored because Find returns
                ' Nothing.
                sql = CallerVerifier.GetString2(-1142901891) + CStr(_selectedId) + CallerVerifier.GetString2(-1142901994)
                Dim dt1 As System.Data.DataTable = DataAccess2.FillDataTable(sql, "ars_rsdbt")
                If dt1 IsNot Nothing Then
                    For Each dr1 As System.Data.DataRow In dt1.Rows
                        Dim dr2 As System.Data.DataRow = dt.Rows.Find(New Object() {dr1.Item("ID_KEY")})
                        If dr2 IsNot Nothing Then
                            dr2.BeginEdit() : dr2.Item("DCCO") = dr1("DCVAL") : dr2.EndEdit()
                        End If
                    Next
                End If
                ' ID_KEY is removed once matching is done so the grid shows only amount columns;
                ' the row order still follows _rowKeys.
                dt.PrimaryKey = Nothing : dt.Columns.Remove("ID_KEY")
            Else
                ' Pivot query for the same voucher; each result row carries ID_KEY, sysco_rsibt
                ' and DCVAL, the pair being the row and column key in either order.
                sql = CallerVerifier.GetString2(-1142901553) + CStr(_selectedId) + CallerVerifier.GetString2(-1142901994)
                Dim dt1 As System.Data.DataTable = DataAccess2.FillDataTable(sql, "ars_rsdbt")
                If dt1 IsNot Nothing Then
                    For Each dr1 As System.Data.DataRow In dt1.Rows
                        dr = dt.Rows.Find(dr1.Item("ID_KEY"))
                        If dr IsNot Nothing Then
                            ' A pair may be stored either way round. If ID_KEY matches a row key,
                            ' sysco_rsibt is the column key; otherwise the two are swapped. A
                            ' column key missing from _columnKeys gives j = -1, and that pair is
                            ' skipped.
                            j = _columnKeys.IndexOf(CStr(dr1.Item("sysco_rsibt")))
                            If j >= 0 Then
                                dr.BeginEdit() : dr.Item("T" + j.ToString) = dr1("DCVAL") : dr.EndEdit()
                            End If
                        Else
                            ' Example with row keys {"10","20"} and column keys {"7","8"}: a
                            ' stored row ID_KEY 8, sysco_rsibt 10 fails Find(8), finds row "10",
                            ' gets j = IndexOf("8") = 1, and writes T1 of row "10". A value that
                            ' is both a row key and a column key is always read the first way.
                            dr = dt.Rows.Find(dr1.Item("sysco_rsibt"))
                            If dr IsNot Nothing Then
                                j = _columnKeys.IndexOf(CStr(dr1.Item("ID_KEY")))
                                If j >= 0 Then
                                    dr.BeginEdit() : dr.Item("T" + j.ToString) = dr1("DCVAL") : dr.EndEdit()
                                End If
                            End If
                        End If
                    Next
                End If
                ' Same clean-up as the single-column case, which leaves only the T columns in
                ' row-key order.
                dt.PrimaryKey = Nothing : dt.Columns.Remove("ID_KEY")
            End If
            Return dt
        Catch ex As Exception
            ' Load errors appear as a 10000 ms timed alert rather than a dialog, and the grid
            ' receives Nothing.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return Nothing
        Finally
            ' Runs on every path, including the early Nothing return and the error path.
            UpdateTotals()
        End Try
    End Function

    ''' <summary>
    ''' Columns are cleared so that the next data source creates columns matching its own layout;
    ''' errors are ignored.
    ''' </summary>
    Private Sub ClearGrid()
        Try
            DataGrid.DataSource = Nothing
            MainGridView.Columns.Clear()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads the list form's focused row. A group row clears the grid and zeroes the ids but leaves
    ''' _rowTotal unchanged, so LoadTable stops because _selectedId is 0.
    ''' </summary>
    Private Sub LoadSelection()
        Try
            Dim indx As Int32 = ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle
            If ServiceRegistry.GetRecordEditForm5().MainGridView.IsGroupRow(indx) Then
                'Nếu là các dòng gộp ngành
                ClearGrid()
                _currentRecordId = 0
                _selectedTitle = String.Empty
                _selectedId = 0
            Else
                'Nếu là dòng dữ liệu
                Dim giuID As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName("sysro_rsidnb")
                ' CInt on an empty cell throws; the Catch shows the message and the lists keep
                ' their previous values.
                _currentRecordId = CInt(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(indx, giuID))
                _selectedId = CInt(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(indx, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName("sysro_rsidtk")))
                _selectedTitle = CStr(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(indx, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName("sysro_rssomm")))
                Me.Text = "Cập nhật điều chỉnh phiếu: " + _selectedTitle
                'Lấy thông tin số dư đầu
                TotalItem.Caption = AppHelper.ParseRoundedDecimal(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(indx, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName("DCVAL")), FormLauncher.UnitPrecision).ToString
                _rowTotal = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144315160) + CStr(_currentRecordId) + CallerVerifier.GetString2(-1144100262))
                ' Only when both values are positive are the key lists reloaded; otherwise the
                ' grid is cleared and the old lists stay in memory.
                If _rowTotal > 0 And _selectedId > 0 Then
                    _lookupId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144965608) + CStr(_rowTotal) + CallerVerifier.GetString2(-1144100262))
                    _pivotMode = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144965179) + CStr(_rowTotal) + CallerVerifier.GetString2(-1144100262))
                    ' DataAccess.ControlTypeName holds the query text and is reassigned before
                    ' every read here and in CellValueChanged.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965246) + CStr(_lookupId) + CallerVerifier.GetString2(-1144965295)
                    _rowKeys = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                    ' An empty row key list only warns; loading continues and produces a table
                    ' with no rows.
                    If _rowKeys.Count = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314464)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' Captions come from a second query with the same id and must line up
                    ' one-to-one with the keys read just above.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965324) + CStr(_lookupId) + CallerVerifier.GetString2(-1144100262)
                    _rowCaptions = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                    ' In the single-column mode the column lists are not reloaded and are left
                    ' unused.
                    If _pivotMode > 0 Then
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965246) + CStr(_pivotMode) + CallerVerifier.GetString2(-1144965295)
                        _columnKeys = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                        If _columnKeys.Count = 0 Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314151)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965324) + CStr(_pivotMode) + CallerVerifier.GetString2(-1144100262)
                        _columnCaptions = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                    End If
                Else
                    ClearGrid()
                End If
            End If
        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The order matters: LoadSelection sets the ids and lists that LoadTable reads, ClearGrid
    ''' drops the old columns, and ConfigureColumns can format only the columns created by the new
    ''' data source. Only the reload button calls this; Load does not fill the grid.
    ''' </summary>
    Public Sub ReloadData()
        Try
            LoadSelection()
            ClearGrid()
            DataGrid.DataSource = LoadTable()
            ConfigureColumns(MainGridView)
        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Mode 0 makes the grid read-only. Mode -1 checks ExpandCheckItem and also calls its handler
    ''' directly so the companion form opens. Errors are ignored.
    ''' </summary>
    Private Sub ApplySessionMode()
        Try
            SessionMode = ServiceRegistry.GetRecordEditForm5().EditMode
            If SessionMode = 0 Then
                ExpandItem.Caption = TranslationModule.Translate("Số record hiện thị: ")
                MainGridView.OptionsBehavior.ReadOnly = True
            ElseIf SessionMode = -1 Then
                ExpandItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354950))
                ExpandCheckItem.Checked = True
                ExpandCheckItem_CheckedChanged(Nothing, Nothing)
            Else
                ExpandItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354937))
                ExpandCheckItem.Checked = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Closing is allowed when either the difference or the amount is 0. For example, total 100 and
    ''' amount 80 give a difference of 20 with a non-zero amount, so closing is cancelled. A caption
    ''' that cannot be converted throws, the Catch swallows it, and the form closes.
    ''' </summary>
    Private Sub DataViewerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Convert.ToDecimal(DifferenceItem.Caption) = 0 Or Convert.ToDecimal(AmountItem.Caption) = 0 Then
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142902775)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Shows the wait form, registers this form, restores the bounds with a 610 x 500 default, and
    ''' applies the find panel state. It reads the same three ids as LoadSelection but loads no
    ''' lists and fills no grid. The Finally block applies the session mode, translates the form and
    ''' closes the splash even after an error.
    ''' </summary>
    Private Sub DataViewerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ServiceRegistry.SetDataViewerForm(Me)
            FormLauncher.RestoreFormBounds(Me, 610, 500)
            MainGridView.OptionsView.ColumnAutoWidth = True
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            DataGrid.ForceInitialize()
            Dim indx As Int32 = ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle
            If ServiceRegistry.GetRecordEditForm5().MainGridView.IsGroupRow(indx) Then
                'Nếu là các dòng gộp ngành
                _currentRecordId = 0
                _selectedTitle = String.Empty
                _selectedId = 0
            Else
                'Nếu là dòng dữ liệu
                Dim giuID As DevExpress.XtraGrid.Columns.GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.Item("sysro_rsidnb")
                _currentRecordId = CInt(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(indx, giuID))
                _selectedId = CInt(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(indx, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName("sysro_rsidtk")))
                _selectedTitle = CStr(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(indx, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName("sysro_rssomm")))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ApplySessionMode()
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        ReloadData()
    End Sub
    ''' <summary>
    ''' Also called from Load with Nothing arguments to apply the initial checked state.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True : MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False : MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    ''' <summary>
    ''' CloseEditor commits the open cell editor so its value raises CellValueChanged and reaches
    ''' the database; UpdateCurrentRow then ends the row edit.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() Then
            UpdateSaveState(True)
        End If
    End Sub
    ''' <summary>
    ''' The Finally block leaves SaveItem enabled whatever happens in the Try block.
    ''' </summary>
    Private Sub UpdateSaveState(ByVal refresh As System.Boolean)
        Try
            SaveItem.Enabled = False
        Catch ex As System.Exception
        Finally
            'Bật chế độ nút cập nhật cho người sử dụng
            SaveItem.Enabled = True
        End Try
    End Sub
    '
    Private Sub MainGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        ' Every accepted edit costs one lookup query plus one insert or update, followed by the
        ' totals query in Finally.
        Try
            If _suppressEvents Then Exit Sub
            ' A column named SysAr_AbgTong is never written; every other column is.
            If e.Column.Name <> "SysAr_AbgTong" Then
                ' The data source row index is used rather than the visible row handle, so sorting
                ' or filtering the grid does not change which key is written.
                Dim rowKey As String = _rowKeys.Item(MainGridView.GetDataSourceRowIndex(e.RowHandle))
                If _pivotMode > 0 Then
                    ' A field name such as "T3" gives Substring(1) = "3" and so _columnKeys(3);
                    ' only the T columns of the pivot layout have this form.
                    Dim columnKey As String = _columnKeys.Item(CInt(e.Column.FieldName.Substring(1)))
                    'Kiểm tra bảng nếu chưa có thì thêm, đã có thì cập nhật
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142901643) + CStr(_selectedId) + CallerVerifier.GetString2(-1142155429) + rowKey + CallerVerifier.GetString2(-1142155464) + columnKey + CallerVerifier.GetString2(-1144153456)
                    _existingRecordId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If _existingRecordId = 0 Then
                        'Thêm vào bảng
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142901760) + AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) + CallerVerifier.GetString2(-1144066343) + rowKey + CallerVerifier.GetString2(-1144066343) + columnKey + CallerVerifier.GetString2(-1144066343) + CStr(_selectedId) + CallerVerifier.GetString2(-1144100262)
                        Call DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    Else
                        'Cập nhật vào bảng
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142901282) + AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) + CallerVerifier.GetString2(-1144132016) + _existingRecordId.ToString + CallerVerifier.GetString2(-1144100262)
                        Call DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    End If
                Else
                    'Kiểm tra bảng nếu chưa có thì thêm, đã có thì cập nhật
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142901643) + CStr(_selectedId) + CallerVerifier.GetString2(-1142155429) + rowKey + CallerVerifier.GetString2(-1144153456)
                    _existingRecordId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If _existingRecordId = 0 Then
                        'Thêm vào bảng
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142901365) + AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) + CallerVerifier.GetString2(-1144066343) + rowKey + CallerVerifier.GetString2(-1144066343) + CStr(_selectedId) + CallerVerifier.GetString2(-1144100262)
                        Call DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    Else
                        'Cập nhật vào bảng
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142901282) + AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) + CallerVerifier.GetString2(-1144132016) + _existingRecordId.ToString + CallerVerifier.GetString2(-1144100262)
                        Call DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    End If
                End If
            End If
        Catch ex As System.Exception
            ' A failed write shows its message, and the Finally block then re-reads the totals, so
            ' the captions show what the database holds.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UpdateTotals()
        End Try
    End Sub
    ''' <summary>
    ''' AmountItem is the stored sum for _selectedId rounded to UnitPrecision, and DifferenceItem is
    ''' TotalItem minus AmountItem. For example, 1000.50 - 800.25 gives 200.25. On an error both
    ''' captions keep their previous text.
    ''' </summary>
    Private Sub UpdateTotals()
        Try
            'Cập nhật tổng số dư cuối kỳ:
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142901431) + CStr(_selectedId) + CallerVerifier.GetString2(-1144100262)
            AmountItem.Caption = CStr(AppHelper.ParseRoundedDecimal(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName), FormLauncher.UnitPrecision))
            'Cập nhật số dư chênh lệch
            DifferenceItem.Caption = CStr(AppHelper.ParseRoundedDecimal(Convert.ToDecimal(TotalItem.Caption) - Convert.ToDecimal(AmountItem.Caption), FormLauncher.UnitPrecision))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' NoAction suppresses the grid's own error display for a row that fails validation.
    ''' </summary>
    Private Sub MainGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub MainGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
        Catch ex As System.Exception

        End Try
    End Sub
    ''' <summary>
    ''' This menu entry runs the same commit as the Save button.
    ''' </summary>
    Private Sub RefreshMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub
    Private Sub MainGridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        ' Only data rows (handle ≥ 0) get a caption. _rowCaptions is read by data source row
        ' index, so it must have the same order and length as _rowKeys.
        If (e.Info.IsRowIndicator And e.RowHandle >= 0) Then
            e.Info.DisplayText = _rowCaptions.Item(MainGridView.GetDataSourceRowIndex(e.RowHandle))
        End If
    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' When checked, an existing owned form named "ars_rsfrmchk" is brought forward. Otherwise a
    ''' new ItemGridForm4 is created for _currentRecordId and owned by this form, so WinForms closes
    ''' it along with this form. Errors in either branch are swallowed.
    ''' </summary>
    Private Sub ExpandCheckItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandCheckItem.CheckedChanged
        Try
            If ExpandCheckItem.Checked Then
                'Mở chế độ chỉnh sửa ra hệ thống
                If Not FormLauncher.ActivateOwnedForm(Me, "ars_rsfrmchk") Then
                    Dim frm As ItemGridForm4 = New ItemGridForm4(_currentRecordId)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                ' Unchecking closes the window held in the ItemGridForm4 slot.
                ServiceRegistry.GetItemGridForm4().Close()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The indicator width limits how much of each _rowCaptions entry drawn by
    ''' CustomDrawRowIndicator can be seen.
    ''' </summary>
    Private Sub IndicatorWidthEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndicatorWidthEdit.EditValueChanged
        MainGridView.IndicatorWidth = CInt(IndicatorWidthEdit.EditValue)
    End Sub

End Class
