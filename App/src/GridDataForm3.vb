' Shows and edits a grid of quantities for the row that is focused in RecordEditForm2's
' _gridView2. GetIdentity reads the ids from that row and loads the row-key, column-key and label
' lists through DataAccess2. GetMemData then builds an in-memory table with one row per row key
' and either a single "book" column or one "col{n}" column per column key, and HandleView binds
' that table to the grid. Each cell edit is written back by MainGridView_CellValueChanged.
' resetColor recomputes the MinItem and DifferenceItem captions after every load or edit.
' GetIdentity must run before GetMemData, because the lists and _layoutMode it sets decide the
' table's shape.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Native
Imports System.Drawing.Printing
Imports System.ComponentModel

Partial Public NotInheritable Class GridDataForm3
    Private app As String = "depocust"
    ''' <summary>
    ''' Row keys in grid order. The position of a key in this list is the grid row index that
    ''' GetMemData, GetMemDataBefore and the cell edit handler use.
    ''' </summary>
    Private rowlistgrid As List(Of String)
    ''' <summary>
    ''' Column keys, read only when _layoutMode &gt; 0. A key at position n maps to table column
    ''' "col{n}".
    ''' </summary>
    Private columnlistgrid As List(Of String)
    ''' <summary>
    ''' Label for each row, shown in the row indicator by index.
    ''' </summary>
    Private addedrowgrid As List(Of String)
    ''' <summary>
    ''' Caption for each "col{n}" column, matched to columnlistgrid by the same index.
    ''' </summary>
    Private addedcolumngrid As List(Of String)
    Public NoKita As String
    ''' <summary>
    ''' The id_dep value of the focused parent row. Every query and write in this form is built
    ''' around it, and zero means there is nothing to show.
    ''' </summary>
    Public _selectedId As Integer
    ''' <summary>
    ''' The id_dop value of the focused parent row. It is the key for the _itemCount lookup and is
    ''' passed to ItemGridForm4.
    ''' </summary>
    Public IdKita As Integer
    ''' <summary>
    ''' Result of a lookup keyed by IdKita. Zero stops grid building, and when it is positive it is
    ''' the key for _pageId and _layoutMode.
    ''' </summary>
    Public _itemCount As Integer
    ''' <summary>
    ''' Key used to load rowlistgrid and addedrowgrid.
    ''' </summary>
    Public _pageId As Integer
    ''' <summary>
    ''' Zero gives the single "book" column layout. A positive value gives the multi-column layout
    ''' and is also the key for loading columnlistgrid and addedcolumngrid.
    ''' </summary>
    Public _layoutMode As Integer
    Private PriceEdit As RepositoryItemTextEdit
    ''' <summary>
    ''' While True, the cell edit handler returns at once, so no edit is written back.
    ''' </summary>
    Private Changing As Boolean = False
    ''' <summary>
    ''' Id returned by the lookup before each write. Zero selects the first write statement, and any
    ''' other value selects the second.
    ''' </summary>
    Private HeaderDetailKita As Integer
    ''' <summary>
    ''' Copy of RecordEditForm2.ActiveState, which CekAccess uses to choose between read-only,
    ''' detail-open and default modes.
    ''' </summary>
    Public _sortState As Integer

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Clears the registry slot that Form_Load_Real filled, so other forms no longer get this
    ''' closed instance.
    ''' </summary>
    Private Sub on_Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetGridDataForm3(Nothing)           'set the object to nothing
        FormLauncher.SaveFormBounds(Me)
    End Sub
    ''' <summary>
    ''' Binding the table creates the grid columns. This runs after binding, so those columns exist,
    ''' and it gives every column one shared precision editor and a width of 80.
    ''' </summary>
    Private Sub GridColumnEditPrice(view As GridView)
        Try
            PriceEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, 2)
            Dim imax As Integer
            imax = MainGridView.Columns.Count - 1
            For i As Integer = 0 To imax
                MainGridView.Columns(i).ColumnEdit = PriceEdit
                MainGridView.Columns(i).Width = 80
            Next
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same table shape as GetMemData, but with one scalar query per cell. For example,
    ''' 5 row keys and 3 column keys cost 15 round trips. Any exception returns Nothing without a
    ''' message, and resetColor still runs.
    ''' </summary>
    Private Function GetMemDataBefore() As System.Data.DataTable
        Try
            ' Uses Or rather than OrElse, so both sides are evaluated. Either value being zero
            ' means GetIdentity found no usable record.
            If _itemCount = 0 Or _selectedId = 0 Then
                Return Nothing
            End If

            'create new memdatatable
            Dim table As New System.Data.DataTable("temporary_workorder")

            'create column 
            Dim column As System.Data.DataColumn
            If _layoutMode = 0 Then
                column = New System.Data.DataColumn("book")
                column.DataType = System.Type.GetType("System.Int32")
                column.Caption = "QTY TOTAL"
                table.Columns.Add(column)
            Else
                ' Column positions follow columnlistgrid, so "col{i}" and addedcolumngrid(i) refer
                ' to the same column key.
                For i As Integer = 0 To columnlistgrid.Count - 1
                    Dim columnner As System.Data.DataColumn
                    columnner = New System.Data.DataColumn("col" + i.ToString)
                    columnner.DataType = System.Type.GetType("System.Int32")
                    columnner.Caption = addedcolumngrid(i)
                    table.Columns.Add(columnner)
                Next
            End If

            'insert data in row
            For i As Integer = 0 To rowlistgrid.Count - 1 Step +1
                Dim baris As System.Data.DataRow = table.NewRow
                If _layoutMode = 0 Then
                    ' The statement text is kept in the shared DataAccess.ControlTypeName before
                    ' it runs, so that property holds the last statement built.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902851) & _selectedId & CallerVerifier.GetString2(-1142902969) & rowlistgrid(i) & CallerVerifier.GetString2(-1144153456)
                    baris("book") = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                Else
                    For y As Integer = 0 To columnlistgrid.Count - 1
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902851) & _selectedId & CallerVerifier.GetString2(-1142902969) & rowlistgrid(i) & CallerVerifier.GetString2(-1142440705) & columnlistgrid(y) & CallerVerifier.GetString2(-1144153456)
                        baris("col" + y.ToString) = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                    Next
                End If

                table.Rows.Add(baris)
            Next
            Return table

        Catch ex As Exception
            Return Nothing
        Finally
            resetColor()
        End Try
    End Function
    ''' <summary>
    ''' Builds a zero-filled table with one row per row key and then overlays the stored quantities
    ''' from one fetched table. A temporary "iditem" key column lets each fetched row find its grid
    ''' row. Failures show a timed alert and return Nothing, and the Finally block refreshes the
    ''' summary captions in every case.
    ''' </summary>
    Private Function GetMemData() As System.Data.DataTable
        Try
            If _itemCount = 0 Or _selectedId = 0 Then
                Return Nothing
            End If

            'create new memdatatable
            Dim table As New System.Data.DataTable("temporary_workorder")
            Dim baris As System.Data.DataRow
            Dim z As Integer

            'create column 
            Dim column As System.Data.DataColumn
            If _layoutMode = 0 Then
                column = New System.Data.DataColumn("book")
                column.DataType = System.Type.GetType("System.Int32")
                column.Caption = "QTY TOTAL"
                table.Columns.Add(column)
                ' The temporary "iditem" column is made the primary key so that Rows.Find can
                ' locate a row by its item id in a single lookup.
                DataAccess.AddIntColumn(table, "iditem", -1, False, 0, False)
                table.PrimaryKey = New System.Data.DataColumn() {table.Columns("iditem")}

                'insert data in row
                For i As Integer = 0 To rowlistgrid.Count - 1 Step +1
                    baris = table.NewRow
                    ' Rows are added in rowlistgrid order, so a row's grid handle matches its list
                    ' index as long as the view is not sorted or grouped.
                    baris("iditem") = rowlistgrid(i)
                    ' Zero is the default for every cell. Only items present in the fetched table
                    ' get a real quantity.
                    baris("book") = 0
                    table.Rows.Add(baris)
                Next
            Else
                For z = 0 To columnlistgrid.Count - 1
                    Dim columnner As System.Data.DataColumn
                    columnner = New System.Data.DataColumn("col" + z.ToString)
                    columnner.DataType = System.Type.GetType("System.Int32")
                    columnner.Caption = addedcolumngrid(z)
                    table.Columns.Add(columnner)
                Next
                DataAccess.AddIntColumn(table, "iditem", -1, False, 0, False)
                table.PrimaryKey = New System.Data.DataColumn() {table.Columns("iditem")}

                For i As Integer = 0 To rowlistgrid.Count - 1 Step +1
                    baris = table.NewRow
                    baris("iditem") = rowlistgrid(i)
                    For z = 0 To columnlistgrid.Count - 1
                        baris("col" + z.ToString) = 0
                    Next
                    table.Rows.Add(baris)
                Next
            End If

            Dim dir As String
            Dim dtrecord As System.Data.DataTable

            If _layoutMode = 0 Then
                dir = CallerVerifier.GetString2(-1142902981) & _selectedId & CallerVerifier.GetString2(-1142902576)
                dtrecord = DataAccess2.FillDataTable(dir, "temporary_workorder")
                If dtrecord IsNot Nothing Then
                    For Each row As System.Data.DataRow In dtrecord.Rows
                        ' Fetched rows whose iditem is not among the row keys return Nothing from
                        ' Find and are skipped.
                        baris = table.Rows.Find(New Object() {row("iditem")})
                        If baris IsNot Nothing Then
                            baris.BeginEdit()
                            baris("book") = row("qtyrecord")
                            baris.EndEdit()
                        End If
                    Next
                End If

                'remove primary key
                table.PrimaryKey = Nothing
                table.Columns.Remove("iditem")
            Else
                dir = CallerVerifier.GetString2(-1142902648) & _selectedId & CallerVerifier.GetString2(-1142902576)
                dtrecord = DataAccess2.FillDataTable(dir, "temporary_workorder")
                If dtrecord IsNot Nothing Then
                    For Each row As System.Data.DataRow In dtrecord.Rows
                        baris = table.Rows.Find(New Object() {row("iditem")})
                        If baris IsNot Nothing Then
                            baris.BeginEdit()
                            ' Maps the fetched id_co to its column position. For example, with
                            ' columnlistgrid {"7","9"} an id_co of 9 gives index 1 and column
                            ' "col1". An id_co that is not in the list gives -1, the column name
                            ' "col-1" does not exist, and the resulting exception ends in the
                            ' alert and a return of Nothing.
                            z = columnlistgrid.IndexOf(CStr(row("id_co")))
                            baris("col" + z.ToString) = row("qtyrecord")
                            baris.EndEdit()
                        End If
                    Next
                End If

                'remove primary key
                table.PrimaryKey = Nothing
                table.Columns.Remove("iditem")
            End If
            Return table
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return Nothing
        Finally
            resetColor()
        End Try
    End Function
    ''' <summary>
    ''' Unbinds the grid and drops its columns, so the next binding rebuilds columns for whichever
    ''' layout is current. Errors are ignored.
    ''' </summary>
    Private Sub nullirGridSource()
        Try
            DataGrid.DataSource = Nothing
            MainGridView.Columns.Clear()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the ids of the row focused in RecordEditForm2 and loads the lists that decide the
    ''' grid's shape. A group row or an _itemCount of zero leaves the grid empty.
    ''' </summary>
    Private Sub GetIdentity()               'data currently
        Dim focused As Integer
        Dim colItem As GridColumn
        Try
            focused = ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle
            If MainGridView.IsGroupRow(focused) = True Then
                nullirGridSource()
                IdKita = 0
                NoKita = String.Empty
                _selectedId = 0
            Else
                colItem = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName("id_dop")
                IdKita = CInt(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(focused, colItem))
                _selectedId = CInt(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(focused, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName("id_dep")))
                NoKita = CStr(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(focused, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName("no_dop")))
                Me.Text = "Depo Customer - " + NoKita
                ' This caption is the total that resetColor subtracts MinItem from.
                TotalItem.Caption = AppHelper.ParseRoundedDecimal(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(focused, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName("qtyrecord")), FormLauncher.UnitPrecision).ToString()

                _itemCount = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144315160) & IdKita & CallerVerifier.GetString2(-1144100262))
                ' When this fails, the grid is cleared and the lists keep their earlier values.
                If _itemCount > 0 And _selectedId > 0 Then
                    _pageId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144965608) & _itemCount & CallerVerifier.GetString2(-1144100262))
                    _layoutMode = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144965179) & _itemCount & CallerVerifier.GetString2(-1144100262))
                    '--------------------------------------------------------------------
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965246) & _pageId & CallerVerifier.GetString2(-1144965295)
                    rowlistgrid = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                    ' An empty row list only produces a message. Loading continues and yields a
                    ' table with no rows.
                    If rowlistgrid.Count = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314464)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965324) & _pageId & CallerVerifier.GetString2(-1144100262)
                    addedrowgrid = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                    ' Column lists are loaded only for the multi-column layout. In layout 0 they
                    ' are not read.
                    If _layoutMode > 0 Then
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965246) & _layoutMode & CallerVerifier.GetString2(-1144965295)
                        columnlistgrid = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                        If columnlistgrid.Count = 0 Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314151)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965324) & _layoutMode & CallerVerifier.GetString2(-1144100262)
                        addedcolumngrid = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                    End If
                Else
                    nullirGridSource()
                End If

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the whole view: it reads the identity, clears the old columns, binds a freshly
    ''' built table and applies the column editors. Both the Reload button and external callers come
    ''' through here.
    ''' </summary>
    Public Sub HandleView()
        Try
            GetIdentity()
            ' Clearing before binding matters because the previous binding may have had a
            ' different layout, such as "book" where there are now "col{n}" columns.
            nullirGridSource()

            DataGrid.DataSource = GetMemData()
            GridColumnEditPrice(MainGridView)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Maps ActiveState to a mode. 0 makes the grid read-only, -1 checks DetailItem and opens the
    ''' detail window, and any other value unchecks DetailItem.
    ''' </summary>
    Private Sub CekAccess()
        Try
            _sortState = ServiceRegistry.GetRecordEditForm2().ActiveState
            If _sortState = 0 Then
                DetailInfoItem.Caption = CallerVerifier.GetString2(-1143354977)
                MainGridView.OptionsBehavior.ReadOnly = True
            ElseIf _sortState = -1 Then
                DetailInfoItem.Caption = CallerVerifier.GetString2(-1143354950)
                DetailItem.Checked = True
                ' The handler is also called directly so that the detail window opens during load.
                ' A new window is created only when ActivateOwnedForm returns False.
                DetailItem_CheckedChanged(Nothing, Nothing)
            Else
                DetailInfoItem.Caption = CallerVerifier.GetString2(-1143354937)
                DetailItem.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Closing is cancelled unless DifferenceItem or MinItem is zero. For example, a difference of
    ''' 3 with a minimum of 5 blocks the close. If a caption is not numeric, the exception is
    ''' swallowed and the form closes.
    ''' </summary>
    Private Sub on_Form_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not ((Convert.ToDecimal(DifferenceItem.Caption) = 0) Or (Convert.ToDecimal(MinItem.Caption) = 0)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142902775)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Registers the form, restores its saved bounds and applies the current find-panel state. It
    ''' then reads the focused parent row.
    ''' </summary>
    Private Sub Form_Load_Real(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The form registers itself in the GridDataForm3 slot while open, and the slot is cleared again in
            ' on_Form_Closed.
            ServiceRegistry.SetGridDataForm3(Me)
            FormLauncher.RestoreFormBounds(Me, 530, 490)
            MainGridView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing so that the find panel matches FindItem's state at startup, not
            ' only after a toggle.
            findmode(Nothing, Nothing)
            Me.DataGrid.ForceInitialize()
            Dim focused As Integer
            Dim colItem As GridColumn

            focused = ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle
            If ServiceRegistry.GetRecordEditForm2()._gridView2.IsGroupRow(focused) = True Then
                IdKita = 0
                NoKita = String.Empty
                _selectedId = 0
            Else

                colItem = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName("id_dop")
                IdKita = CInt(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(focused, colItem))
                _selectedId = CInt(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(focused, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName("id_dep")))
                NoKita = CStr(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(focused, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName("no_dop")))
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' CekAccess and translation sit in Finally, so they run even when reading the parent
            ' row fails.
            CekAccess()
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the find panel and keeps it visible while FindItem is checked, and hides it otherwise.
    ''' </summary>
    Private Sub findmode(sender As Object, e As ItemClickEventArgs) Handles FindItem.CheckedChanged
        If FindItem.Checked = True Then

            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()

        Else

            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()

        End If
    End Sub
    ''' <summary>
    ''' CloseEditor commits the value being typed. UpdateCurrentRow returns False when row
    ''' validation fails, and in that case UpdateChild is skipped.
    ''' </summary>
    Private Sub UpdateChildsrefresh(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.MainGridView.CloseEditor()
        If (Me.MainGridView.UpdateCurrentRow()) Then
            Call UpdateChild(True)
        End If
    End Sub
    Private Sub UpdateChild(refreshparent As Boolean)
        Try
            ' The button is disabled for the duration of the call, and Finally re-enables it even
            ' after an exception.
            SaveItem.Enabled = False
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Writes one edited cell back. It first looks up an existing id for the parent, row key and,
    ''' in multi-column layout, column key, and then runs one of two statements depending on whether
    ''' that id is zero. The value is rounded to 8 places and passed through NormalizeDecimalPoint
    ''' before it is concatenated.
    ''' </summary>
    Private Sub MainGridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        Try
            If Changing Then
                Return
            End If
            ' Cells in a column named "QTYTOTAL" are not written back.
            If e.Column.Name <> "QTYTOTAL" Then
                If _layoutMode > 0 Then
                    ' The column key is taken by the column's VisibleIndex, so visible position n
                    ' must correspond to columnlistgrid(n). The row key is taken by RowHandle,
                    ' which relies on rows staying in rowlistgrid order.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902456) & _selectedId & CallerVerifier.GetString2(-1142902969) & rowlistgrid(e.RowHandle) & CallerVerifier.GetString2(-1142440705) & columnlistgrid(e.Column.VisibleIndex) & CallerVerifier.GetString2(-1144153456)
                    HeaderDetailKita = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If HeaderDetailKita = 0 Then
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902504) & AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) & CallerVerifier.GetString2(-1144066343) & rowlistgrid(e.RowHandle) & CallerVerifier.GetString2(-1144066343) & columnlistgrid(e.Column.VisibleIndex) & CallerVerifier.GetString2(-1144066343) & _selectedId & CallerVerifier.GetString2(-1144100262)
                        ' The progress overload is called with an empty message and a 0 to 30
                        ' range.
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    Else
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902059) & AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) & CallerVerifier.GetString2(-1144132016) & HeaderDetailKita.ToString() & CallerVerifier.GetString2(-1144100262)
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    End If
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902456) & _selectedId & CallerVerifier.GetString2(-1142902969) & rowlistgrid(e.RowHandle) & CallerVerifier.GetString2(-1144153456)
                    HeaderDetailKita = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If HeaderDetailKita = 0 Then
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902143) & AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) & CallerVerifier.GetString2(-1144066343) & rowlistgrid(e.RowHandle) & CallerVerifier.GetString2(-1144066343) & _selectedId & CallerVerifier.GetString2(-1144100262)
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    Else
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902059) & AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(e.Value, 8))) & CallerVerifier.GetString2(-1144132016) & HeaderDetailKita.ToString() & CallerVerifier.GetString2(-1144100262)
                        DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    End If
                End If

            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Recomputes the captions after every edit, including a failed one.
            resetColor()
        End Try
    End Sub
    ''' <summary>
    ''' Sets MinItem from a scalar keyed by _selectedId, and sets DifferenceItem to TotalItem minus
    ''' MinItem, each rounded to UnitPrecision. For example, a total of 10 and a minimum of 4 give
    ''' 6. Errors leave the old captions unchanged.
    ''' </summary>
    Private Sub resetColor()
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142902202) & _selectedId & CallerVerifier.GetString2(-1144100262)
            MinItem.Caption = CStr(AppHelper.ParseRoundedDecimal(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName), FormLauncher.UnitPrecision))
            DifferenceItem.Caption = CStr(AppHelper.ParseRoundedDecimal(Convert.ToDecimal(TotalItem.Caption) - Convert.ToDecimal(MinItem.Caption), FormLauncher.UnitPrecision))
        Catch ex As Exception

        End Try
    End Sub
    Private Sub InvalidRowExceptionGrid(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for rows that fail validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub refresh_Click(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        HandleView()
    End Sub
    Private Sub saveMenu_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        ' Routes this menu item through the same commit path as the SaveItem button.
        UpdateChildsrefresh(Nothing, Nothing)
    End Sub
    Private Sub selectall_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.MainGridView.SelectAll()
    End Sub
    Private Sub unselectall_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub

    Private Sub MainGridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            ' Row handles of zero and above index into addedrowgrid, which is loaded in the same
            ' order as rowlistgrid. Negative handles, such as group or new-item rows, keep their
            ' default text.
            e.Info.DisplayText = addedrowgrid(e.RowHandle)
        End If

    End Sub
    Private Sub Printing(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick     'cetaks
        ' Opens the grid's built-in print preview for the current view.
        MainGridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Checking opens or activates an owned ItemGridForm4 for IdKita, and unchecking closes the
    ''' registered one. Exceptions are swallowed, for example when no form is registered and Close
    ''' is called on Nothing.
    ''' </summary>
    Private Sub DetailItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles DetailItem.CheckedChanged
        Try
            If DetailItem.Checked = True Then
                If Not (FormLauncher.ActivateOwnedForm(Me, "ItemGridForm4")) Then
                    Dim f As New ItemGridForm4(IdKita)
                    ' Making the window owned keeps it tied to this form, which is what
                    ' ActivateOwnedForm checks for on the next check.
                    AddOwnedForm(f)
                    f.Show()
                End If
            Else
                ' Unchecking closes the window registered in the ItemGridForm4 slot.
                ServiceRegistry.GetItemGridForm4().Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
