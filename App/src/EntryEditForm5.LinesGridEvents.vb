' Handles the events of the lines grid: when a row's key cell changes, it fills that row's string,
' integer, rate and three base-amount cells from scalar queries, and when a rate, base or
' marked-up amount changes, it recomputes the paired amount as base × (1 + rate / 100) or the
' inverse. Before most writes that would raise CellValueChanged again, it sets _isConfirmed, which
' the handler clears and returns on, so those writes are not treated as user edits. The other
' handlers open the key column's lookup, size its popup columns, seed new rows, validate rows,
' confirm deletion on the Delete key and toggle automatic column width.
Partial Public Class EntryEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Repository item handed to both lookup calls in RefreshCustomerLookup, so the lookup opened
    ''' there works on this grid's search editor.
    ''' </summary>
    Private _searchLookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Rate of the row being edited, read again from that row's rate cell at the start of every
    ''' branch that uses it, so no value carries over from one edit to the next.
    ''' </summary>
    Private _ratePercent As Decimal

    ''' <summary>
    ''' Routes on the name of the column that changed. Each computing branch writes one or more
    ''' dependent cells of the same row and then calls RecalculateMargins. An exception anywhere
    ''' lands in the Catch, which clears the guard flag so the next real edit is not swallowed.
    ''' </summary>
    Private Sub OnCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles LinesGridView.CellValueChanged
        Try
            ' A write made by this handler arrives here with the flag set. The flag is cleared and
            ' the event is ignored, which stops the write from running a branch again.
            If _isConfirmed Then
                _isConfirmed = False
                Exit Sub
            End If
            If e.Column.Name = CallerVerifier.GetString2(-1144225543) Then
                Dim id As Integer = 0
                ' A DBNull key is treated as 0, which sends control to the clearing branch below
                ' instead of into the queries.
                If Not LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212385))) Is DBNull.Value Then id = CInt(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212385))))
                If id > 0 Then
                    ' The query text is built from the id and _filterCode and kept in
                    ' DataAccess.ControlTypeName before it runs. A result of 0 means no linked
                    ' record, so the row is filled from the id itself.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144225592) & id.ToString & CallerVerifier.GetString2(-1144225602) & _filterCode & CallerVerifier.GetString2(-1144101318)
                    Dim linkedId As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If linkedId = 0 Then
                        _isConfirmed = True
                        LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225659) & id.ToString & CallerVerifier.GetString2(-1144100262)))
                        _isConfirmed = True
                        LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225717) & id.ToString & CallerVerifier.GetString2(-1144100262)))
                        ' No flag is set before this write or the later ones without it, so each
                        ' of them raises CellValueChanged again and is sent through the branches
                        ' of this handler.
                        LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144126548)), 1)
                    Else
                        _isConfirmed = True
                        LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225741) & linkedId.ToString & CallerVerifier.GetString2(-1144100262)))
                        _isConfirmed = True
                        LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225307) & linkedId.ToString & CallerVerifier.GetString2(-1144100262)))
                        ' Unlike the unlinked case, which sets this cell to 1, the linked case
                        ' reads it from a query on linkedId.
                        LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225375) & linkedId.ToString & CallerVerifier.GetString2(-1144100262)))
                    End If
                    ' The rate and the three base amounts always come from the selected id,
                    ' whether or not a linked record was found.
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052)), LoadRate(id))
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212035)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225388) & id.ToString & CallerVerifier.GetString2(-1144100262)))
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225456) & id.ToString & CallerVerifier.GetString2(-1144100262)))
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225517) & id.ToString & CallerVerifier.GetString2(-1144100262)))
                Else
                    ' Key was empty or 0: the string and integer cells are set to DBNull and every
                    ' amount is zeroed, so no values from the previous item stay in the row.
                    _isConfirmed = True
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123753)), DBNull.Value)
                    _isConfirmed = True
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212466)), DBNull.Value)
                    _isConfirmed = True
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144225083)), 0)
                    _isConfirmed = True
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                    _isConfirmed = True
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)), 0)
                    _isConfirmed = True
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)), 0)
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212110)), 0)
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144225071)), 0)
                    LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)), 0)
                End If
                ' Focus moves to the cell that was set to 1 or read from the linked record, so it
                ' can be edited next.
                LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144126548))
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225093) Or e.Column.Name = CallerVerifier.GetString2(-1144225143) Then
                ' These two columns feed no computed cells here and only trigger the
                ' recalculation.
                RecalculateMargins()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then
                ' A rate change reprices all three pairs. For example, a base of 80 at a rate of
                ' 25 gives 80 + 80 × 0.25 = 100. The base values are read from the focused row,
                ' and the results are written to the changed row.
                _ratePercent = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _balance = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212035))), 8) + (AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212035))), 8) * (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212110)), _balance)
                _balance = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212218))), 8) + (AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212218))), 8) * (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211745)), _balance)
                _balance = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211865))), 8) + (AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211865))), 8) * (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)), _balance)
                RecalculateMargins()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225173) Then
                _ratePercent = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Forward markup from the edited base value: 200 at a rate of 15 gives 200 + 30 =
                ' 230, written to the first marked-up cell.
                _balance = AppHelper.ParseRoundedDecimal(e.Value, 8) + (AppHelper.ParseRoundedDecimal(e.Value, 8) * (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212110)), _balance)
                RecalculateMargins()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225154) Then
                _ratePercent = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' This is the inverse of the markup: base = price / (1 + rate / 100), so a price
                ' of 230 at a rate of 15 gives back 200. A rate of -100 makes the divisor zero.
                ' The resulting DivideByZeroException ends in the Catch, and the linked cell
                ' keeps its old value.
                _balance = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212035)), _balance)
                RecalculateMargins()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225210) Then
                _ratePercent = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Same forward markup, applied to the second base/marked-up pair.
                _balance = AppHelper.ParseRoundedDecimal(e.Value, 8) + (AppHelper.ParseRoundedDecimal(e.Value, 8) * (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211745)), _balance)
                RecalculateMargins()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225233) Then
                _ratePercent = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Inverse of the second pair. As with the first pair, a rate of -100 divides by
                ' zero, and the Catch leaves the base cell unchanged.
                _balance = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)), _balance)
                RecalculateMargins()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225227) Then
                _ratePercent = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Forward markup for the third pair. The edited value is marked up and written to
                ' the third marked-up cell.
                _balance = AppHelper.ParseRoundedDecimal(e.Value, 8) + (AppHelper.ParseRoundedDecimal(e.Value, 8) * (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)), _balance)
                RecalculateMargins()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144224029) Then
                _ratePercent = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Inverse for the third pair. It recovers the base cell from an edited marked-up
                ' value.
                _balance = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + (_ratePercent / 100))
                _isConfirmed = True
                LinesGridView.SetRowCellValue(e.RowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)), _balance)
                RecalculateMargins()
            End If
        Catch
            ' Clears the guard after any failure, such as a division by zero or a failed cast.
            ' Without this, a flag left set would make the handler skip the user's next edit.
            _isConfirmed = False
        End Try
    End Sub

    ''' <summary>
    ''' With no key in the focused row, the plain repository lookup opens. Otherwise the key is cast
    ''' with CInt and passed to the grid-bound lookup along with the grid, the view and the
    ''' repository item.
    ''' </summary>
    Private Sub RefreshCustomerLookup(ByVal sender As Object, ByVal e As EventArgs)
        If LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212385))) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUp(Me, _searchLookUpRepository, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212385)))), LinesGrid, String.Empty, Nothing, False, Nothing, LinesGridView, _searchLookUpRepository, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Seeds this column with 0 on the new row, so the row already passes the non-empty check on
    ''' that column in OnValidateRow.
    ''' </summary>
    Private Sub OnInitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles LinesGridView.InitNewRow
        LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0)
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default reaction to a row that fails validation. The user
    ''' then sees only the column errors that OnValidateRow sets.
    ''' </summary>
    Private Sub OnInvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles LinesGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Runs each time an in-place editor opens. It acts only when the editor is a SearchLookUpEdit
    ''' on the key field.
    ''' </summary>
    Private Sub PopulateLookupColumns(ByVal sender As Object, ByVal e As EventArgs) Handles LinesGridView.ShownEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144212385) Then
                If TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                    ' Columns are built from the data source each time the editor opens. The first
                    ' one is hidden, and the popup is widened to fit the best-fit column widths.
                    editor.Properties.PopulateViewColumns()
                    editor.Properties.View.Columns.Item(0).Visible = False
                    editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    editor.Properties.View.BestFitColumns()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each helper call receives e and can mark the row invalid. The checks run in order, so
    ''' several columns can be flagged at once.
    ''' </summary>
    Private Sub OnValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles LinesGridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144212385), e)
            GridHelper.ValidateNonEmptyString(view, CallerVerifier.GetString2(-1144123753), e)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144212466), e)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144125052), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144126548), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144110079), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123361), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212035), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212110), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212218), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211745), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211865), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211935), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144010416), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144122903), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144113078), e, True)
            ' A missing column skips the zero check without making the row invalid.
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = view.Columns(CallerVerifier.GetString2(-1144126548))
            If column Is Nothing Then Exit Sub
            ' CDec on a DBNull cell throws. The empty Catch then ends validation, and e.Valid
            ' keeps whatever the helpers set.
            Dim quantity As Decimal = CDec(view.GetRowCellValue(e.RowHandle, column))
            ' Only an exact 0 is rejected here: 0.5 passes, and 0 puts a translated error on the
            ' column.
            If quantity = 0 Then
                e.Valid = False
                view.SetColumnError(column, TranslationModule.Translate(CallerVerifier.GetString2(-1144224798)))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key on the grid asks for confirmation and then deletes the selected rows.
    ''' </summary>
    Private Sub OnDeleteKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LinesGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Only Yes continues. No and Cancel both exit, and the default button is the second
            ' one, No, so pressing Enter does not delete.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' The selected rows are collected and removed by the helper, which is given _history
            ' and a string argument.
            GridHelper.CollectAndDeleteSelectedRows(LinesGridView, _history, CallerVerifier.GetString2(-1144101327))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the checked state of the bar item: when it is checked, the columns are sized to fit
    ''' the grid's width.
    ''' </summary>
    Private Sub OnAutoWidthItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ProgressCheckItem.ItemClick
        Try
            LinesGridView.OptionsView.ColumnAutoWidth = ProgressCheckItem.Checked
        Catch
        End Try
    End Sub

End Class
