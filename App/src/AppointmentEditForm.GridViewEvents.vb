' Drives the form's item grid, where each row holds a stock id and a set of price columns.
' OnCellValueChanged branches on the edited column's name. Choosing a stock id fills the row from
' the database. Editing a price column rewrites a related column by applying or removing the row's
' HppBelum percentage, then calls RecalculateFocusedRow. Writes made by the code set the shared
' _isFilterActive flag first, so the change event they raise is dropped instead of cascading.
' Other handlers seed new rows from the header lookups, validate rows before commit, size the
' product lookup popup and delete selected rows after a confirmation.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports Newtonsoft.Json

Partial Public NotInheritable Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Serial number matched against tb_stok_barang when a stock id is picked; Nothing is treated
    ''' as an empty string in that query.
    ''' </summary>
    Dim _serialNumber As String
    ''' <summary>
    ''' List handed to GridHelper.CollectAndDeleteSelectedRows when rows are deleted with the Delete
    ''' key.
    ''' </summary>
    Dim _deletedRows As List(Of String)
    ''' <summary>
    ''' Working values shared by the price branches of OnCellValueChanged; each branch overwrites
    ''' both before use, so nothing carries over between edits.
    ''' </summary>
    Dim _percent, _amount As Decimal

    ''' <summary>
    ''' Reacts to one edited cell. The branch is chosen by the column's Name, while cells are read
    ''' and written through Columns(fieldName). Any exception ends the handler silently, and cells
    ''' already written keep their new values.
    ''' </summary>
    Private Sub OnCellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        Try
            ' A write made by this handler sets the flag first. The event that write raises lands
            ' here, clears the flag and stops, so derived values are not recomputed from
            ' themselves.
            If _isFilterActive Then
                _isFilterActive = False
                Exit Sub
            End If
            If e.Column.Name = "colidstk" Then
                Dim stockId As Integer = 0
                ' A DBNull IDPrd leaves stockId at 0, which takes the clearing branch below.
                If MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("IDPrd")) IsNot DBNull.Value Then
                    stockId = MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("IDPrd"))
                End If
                If stockId > 0 Then
                    ' Looks for a different stock row carrying the same serial number. Backslashes
                    ' and single quotes are doubled so the serial stays inside the SQL string
                    ' literal.
                    DataAccess.BaseUrl = "select IdProduk from tb_stok_barang where idstok<>" + stockId.ToString + " and SerialNumber='" + If(_serialNumber, "").Replace("\", "\\").Replace("'", "''") + "' LIMIT 1"

                    Dim productId As Integer = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
                    ' A result of 0 means no other stock row shares the serial. The row is then
                    ' named from the stock record and Qty is forced to 1. Otherwise the name and
                    ' Qty come from the matching tb_produk row.
                    If productId = 0 Then
                        _isFilterActive = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("colidprd"), DataAccess2.ExecuteScalarString("select CandidateKode from tb_stok_barang where idstok=" + stockId.ToString + ""))
                        _isFilterActive = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("CandidateKode"), DataAccess2.ExecuteScalarInt("" + stockId.ToString + ""))
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("Qty"), 1)

                    Else
                        _isFilterActive = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("colidprd"), DataAccess2.ExecuteScalarString("select NamaProduk from tb_produk where idproduk=" + productId.ToString + ""))
                        _isFilterActive = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("CandidateKode"), DataAccess2.ExecuteScalarInt("" + productId.ToString + ""))
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("Qty"), DataAccess2.ExecuteScalarInt("select Quantity from tb_produk where idproduk=" + productId.ToString + ""))
                    End If


                    ' The price columns are reloaded from the stock record whichever branch ran;
                    ' ifnull turns missing prices into 0 rather than DBNull.
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("HppBelum"), GetRecordTotal(CInt(stockId.ToString)))
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpbeli"), DataAccess2.ExecuteScalarFloat("select ifnull(HPP,0) from tb_stok_barang where idstok=" + stockId.ToString + ""))
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpmodal"), DataAccess2.ExecuteScalarFloat("select ifnull(HargaBeli,0) from tb_stok_barang where idstok=" + stockId.ToString + ""))
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpjl"), DataAccess2.ExecuteScalarFloat("select ifnull(HargaJual,0) from tb_stok_barang where idstok=" + stockId.ToString + ""))

                Else
                    ' With no stock id, the dependent cells are cleared so no values from an
                    ' earlier selection stay in the row.
                    _isFilterActive = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("colidprd"), DBNull.Value)
                    _isFilterActive = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("CandidateKode"), DBNull.Value)
                    _isFilterActive = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(""), 0)
                    _isFilterActive = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpbeli"), 0)
                    _isFilterActive = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpmodal"), 0)
                    _isFilterActive = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpjl"), 0)
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("AvgHPP"), 0)
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("HPPBeli"), 0)
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hppend"), 0)
                End If

                ' Moving focus to Qty leaves the user on the next cell to fill after choosing a
                ' stock item.
                MainGridView.FocusedColumn = MainGridView.Columns("Qty")
            ElseIf ((e.Column.Name = "colpespn") Or (e.Column.Name = "potspn")) Then
                ' These two columns need no derived cell of their own, only the row recalculation.
                RecalculateFocusedRow()
            ElseIf e.Column.Name = "discpercn" Then
                ' HppBelum is used as a percentage by every price branch below. It is rounded to 8
                ' decimals before use.
                _percent = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("HppBelum")), 8)

                ' Each of the three targets is its source times (1 + percent/100). With hpbeli 100
                ' and HppBelum 10, AvgHPP becomes 100 + 100 × 0.10 = 110. hpm and hppend follow
                ' the same way from hpmodal and hpjl.
                _amount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("hpbeli")), 8) + (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("hpbeli")), 8) * (_percent / 100))
                _isFilterActive = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("AvgHPP"), _amount)

                _amount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("hpmodal")), 8) + (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("hpmodal")), 8) * (_percent / 100))

                _isFilterActive = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpm"), _amount)
                _amount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("hpjl")), 8) + (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("hpjl")), 8) * (_percent / 100))

                _isFilterActive = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hppend"), _amount)
                RecalculateFocusedRow()
            ElseIf e.Column.Name = "hppend" Then
                _percent = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("HppBelum")), 8)
                ' Marks up the entered value. Entering 200 with HppBelum 10 writes 220 to AvgHPP.
                _amount = AppHelper.ParseRoundedDecimal(e.Value, 8) + (AppHelper.ParseRoundedDecimal(e.Value, 8) * (_percent / 100))

                _isFilterActive = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("AvgHPP"), _amount)
                RecalculateFocusedRow()
            ElseIf e.Column.Name = "hpbeli" Then
                _percent = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("HppBelum")), 8)
                ' Removes the percentage, the reverse of the mark-up. 110 with HppBelum 10 gives
                ' 110 / 1.1 = 100. The result is written back to hpbeli itself, and the flag stops
                ' that write from dividing a second time. A percent of -100 makes the divisor
                ' zero, and the exception ends the handler through the Catch.
                _amount = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + _percent / 100)
                _isFilterActive = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpbeli"), _amount)
                RecalculateFocusedRow()
            ElseIf e.Column.Name = "ppnpercnt" Then
                _percent = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("HppBelum")), 8)
                ' Same mark-up as above, written to hpm instead.
                _amount = AppHelper.ParseRoundedDecimal(e.Value, 8) + (AppHelper.ParseRoundedDecimal(e.Value, 8) * (_percent / 100))
                _isFilterActive = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpm"), _amount)
                RecalculateFocusedRow()
            ElseIf e.Column.Name = "PPNitem" Then
                _percent = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("HppBelum")), 8)
                ' Strips the percentage from the entered value into hpmodal. 55 with HppBelum 10
                ' gives 50.
                _amount = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + _percent / 100)
                _isFilterActive = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hpmodal"), _amount)
                RecalculateFocusedRow()
            ElseIf e.Column.Name = "toppn" Then
                _percent = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("HppBelum")), 8)
                _amount = AppHelper.ParseRoundedDecimal(e.Value, 8) + (AppHelper.ParseRoundedDecimal(e.Value, 8) * (_percent / 100))
                _isFilterActive = True
                ' The flag drops the event raised by this write, so the hppend branch above does
                ' not run for it and AvgHPP is not derived from this value here.
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns("hppend"), _amount)
                RecalculateFocusedRow()
            ElseIf e.Column.Name = "" Then
                ' The target cell in the focused row follows idpegJob. It is cleared when idpegJob
                ' is empty and otherwise filled by ExecuteScalarNullable, using idpegJob's text as
                ' the argument.
                If AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("idpegJob"))) Then
                    MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(""), DBNull.Value)
                Else
                    MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(""), DataAccess2.ExecuteScalarNullable(CStr("" & MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns("idpegJob")))))
                End If
            End If
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' With no product id on the focused row, opens the plain repository lookup. Otherwise opens
    ''' the grid lookup for that product, passing the id as an Integer.
    ''' </summary>
    Private Sub ShowLookUpPopup(sender As Object, e As EventArgs)
        If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("IDPrd")) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUp(Me, _customerEditor, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("IDPrd"))), MainGrid, String.Empty, Nothing, False, Nothing, MainGridView, _customerEditor, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Seeds each new grid row with defaults before the user types into it. Failures are ignored,
    ''' so a default that cannot be set is simply left empty.
    ''' </summary>
    Private Sub OnInitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        Try
            ' po_tgl and po_tgldate get today's date without time, while the two timestamps get
            ' the current date and time.
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("QtyBefore"), 0)
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("po_tgl"), Now.Date)
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("po_tgldate"), Now.Date)

            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("timefirstin"), Now)
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("timelastUpdate"), Now)
            ' Header selections are copied only when their lookup passes GridHelper validation.
            ' The idpegJob value set here is the one OnCellValueChanged later reads.
            If GridHelper.ValidateLookUpEdit(OwnerLookup, "", False, False) Then MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("gudangid"), Convert.ToInt32(OwnerLookup.EditValue))
            If GridHelper.ValidateSearchLookUpEdit(SupplierLookup, "", False, False) Then MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("supplierid"), Convert.ToInt32(SupplierLookup.EditValue))
            If GridHelper.ValidateLookUpEdit(TypeLookup, "", False, False) Then MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("idpegJob"), Convert.ToInt32(TypeLookup.EditValue))
        Catch
        End Try
    End Sub

    Private Sub OnInvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction stops the grid from reacting on its own when OnValidateRow rejects a row; the
        ' column errors set there are what the user sees.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Runs each time a cell editor opens, and only adjusts the IDPrd editor when it is a
    ''' SearchLookUpEdit.
    ''' </summary>
    Private Sub ConfigureLookUpColumns(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            If view.FocusedColumn.FieldName = "IDPrd" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                ' PopulateViewColumns builds the popup columns from the data source. The first of
                ' them is then hidden, and the popup is resized to fit the remaining columns.
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Checks a row before the grid commits it. Each GridHelper call receives e and can mark the
    ''' row invalid.
    ''' </summary>
    Private Sub OnValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateNonZeroInteger(view, "IDPrd", e)
            GridHelper.ValidateNonEmptyString(view, "colidprd", e)
            GridHelper.ValidateNonZeroInteger(view, "CandidateKode", e)

            GridHelper.ValidateColumnNotEmpty(view, "HppBelum", e, True)

            GridHelper.ValidateColumnNotEmpty(view, "Qty", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "QtyBefore", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "hpbeli", e, True)

            GridHelper.ValidateColumnNotEmpty(view, "AvgHPP", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "hpmodal", e, True)

            GridHelper.ValidateColumnNotEmpty(view, "hpm", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "hpjl", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "hppend", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)


            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
            Dim qtyColumn As GridColumn = view.Columns("Qty")
            If Not qtyColumn Is Nothing Then
                ' A DBNull Qty cannot be converted to Decimal. The exception is swallowed, leaving
                ' e.Valid as the checks above left it.
                Dim qty As Decimal = CType(view.GetRowCellValue(e.RowHandle, qtyColumn), Decimal)
                ' A zero quantity is rejected explicitly, with a translated error on the Qty
                ' column.
                If qty = 0 Then

                    e.Valid = False
                    view.SetColumnError(qtyColumn, TranslationModule.Translate("Quantity Tidak Boleh Kosong"))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OnKeyDown(sender As Object, e As KeyEventArgs) Handles MainGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The default button is Button2, so pressing Enter does not delete. Any answer other
            ' than Yes, including Cancel or closing the box, leaves the rows untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda Yakin ?"), TranslationModule.Translate("Warning"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ' Deletion of the selected rows is handed to GridHelper together with _deletedRows and
            ' the "flagstuffing" field name.
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, _deletedRows, "flagstuffing")

        End If
    End Sub

    Private Sub ToggleColumnAutoWidth(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowDetailsItem.CheckedChanged
        Try
            ' When checked, columns are stretched or shrunk to fit the grid's width. When
            ' unchecked, they keep their own widths and the grid can scroll sideways.
            MainGridView.OptionsView.ColumnAutoWidth = ShowDetailsItem.Checked
        Catch
        End Try
    End Sub
End Class
