' Configures the lines grid and the search lookups of the entry edit form, then saves the entry.
' ConfigureGridColumns prepares LinesGridView, the lookup handlers fill, fit and open their
' popups, and each picker handler opens a modal form bound to one lookup. SaveRecords commits the
' grid edit, may fill CodeTextBox and extend CommentMemo, collects per-row results into
' _resultRows through LoadGridRows, and sends them along with the text from BuildSummaryText.
' BuildSummaryText has to run after those field updates because it reads CodeTextBox and
' CommentMemo. Most methods swallow exceptions, so a failing step silently skips the rest of its
' Try block.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class EntryEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, a successful save skips ServiceRegistry.GetComponent76().RefreshData(); closing
    ''' the form is unaffected.
    ''' </summary>
    Private _isControlPanel As Boolean
    ''' <summary>
    ''' Editor created in ConfigureGridColumns with UnitPrecision decimals and assigned to the
    ''' column that is also displayed with UnitPrecision.
    ''' </summary>
    Private _unitRepository As RepositoryItemTextEdit
    ''' <summary>
    ''' Set to each grid data row in turn by LoadGridRows, so after a loop it holds the last row
    ''' that was processed.
    ''' </summary>
    Private _currentRow As DataRow

    ''' <summary>
    ''' The view argument is not read; every step works on LinesGridView directly. All steps share
    ''' one Try, so a missing column key stops every later width, format, color, visibility and
    ''' editor setting without any message.
    ''' </summary>
    Private Sub ConfigureGridColumns(ByVal view As GridView)
        Try
            ' The computed column is added before any column is looked up by key, so it already
            ' exists when the lookups below run.
            AddComputedColumn()
            ' This key column is pinned left and then hidden. The same key is passed to
            ' BuildUpdateScript and is hidden in the Region and Product lookup popups.
            LinesGridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            LinesGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' Widths are fixed pixel values. Nothing here calls BestFitColumns on LinesGridView,
            ' so these widths hold.
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212385)).Width = 70
            LinesGridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 215
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212466)).Width = 50
            LinesGridView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 55
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212035)).Width = 60
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212110)).Width = 70
            LinesGridView.Columns(CallerVerifier.GetString2(-1144010416)).Width = 70
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)).Width = 60
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211745)).Width = 70
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)).Width = 60
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)).Width = 70
            LinesGridView.Columns(CallerVerifier.GetString2(-1144123361)).Width = 45
            LinesGridView.Columns(CallerVerifier.GetString2(-1144122903)).Width = 50
            LinesGridView.Columns(CallerVerifier.GetString2(-1144125052)).Width = 40
            LinesGridView.Columns(CallerVerifier.GetString2(-1144110079)).Width = 70
            LinesGridView.Columns(CallerVerifier.GetString2(-1144113078)).Width = 70
            LinesGridView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 140
            ' Display decimals are grouped by precision source: UnitPrecision, QuantityPrecision,
            ' ColorSchemeIndex, or a literal 2. The editors assigned further down use the same
            ' sources, so typed and displayed decimals agree.
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144126548), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144212035), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144211745), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144211865), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144211935), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144010416), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144122903), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144110079), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144113078), FormLauncher.ColorSchemeIndex)
            ' Worked example: this column shows 2 decimals and is later edited through
            ' _amountRepository, created with (2, 2), so a value entered as 3.456 is displayed
            ' with two decimals in both modes.
            GridHelper.FormatNumericColumnDecimals(LinesGridView, CallerVerifier.GetString2(-1144123361), 2)
            ' BackColor with BackColor2 gives these four columns a two-color cell background,
            ' setting them apart from the other columns.
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor = System.Drawing.Color.DeepSkyBlue
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor2 = System.Drawing.Color.LightCyan
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor = System.Drawing.Color.DeepSkyBlue
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor2 = System.Drawing.Color.LightCyan
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor = System.Drawing.Color.DeepSkyBlue
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor2 = System.Drawing.Color.LightCyan
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor = System.Drawing.Color.DeepSkyBlue
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor2 = System.Drawing.Color.LightCyan
            ' Visibility of twelve columns follows the CanViewPrices flag, which is read again for
            ' each column; if it is False those columns stay hidden even though they are still
            ' formatted and still get editors.
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212035)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212110)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211745)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144010416)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144122903)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144110079)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144113078)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144125052)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            LinesGridView.Columns(CallerVerifier.GetString2(-1144123361)).Visible = ServiceRegistry.GetComponent76().CanViewPrices
            ' This column is read-only and right-aligned. It still receives _nameRepository below,
            ' which only governs how it is displayed.
            LinesGridView.Columns(CallerVerifier.GetString2(-1144125052)).OptionsColumn.AllowEdit = False
            LinesGridView.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            ' Each editor is added to LinesGrid.RepositoryItems before it is used as a ColumnEdit,
            ' so the grid control holds all four items.
            _unitRepository = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
            LinesGrid.RepositoryItems.Add(_unitRepository)
            _notesRepository = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
            LinesGrid.RepositoryItems.Add(_notesRepository)
            _nameRepository = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            LinesGrid.RepositoryItems.Add(_nameRepository)
            ' A fixed 2-decimal editor that does not depend on FormLauncher settings.
            _amountRepository = GridHelper.CreatePrecisionTextEdit(2, 2)
            LinesGrid.RepositoryItems.Add(_amountRepository)
            ' One repository item is shared by several columns. Changing _notesRepository or
            ' _nameRepository affects every column assigned to it below.
            LinesGridView.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = _amountRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144122903)).ColumnEdit = _nameRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = _unitRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211865)).ColumnEdit = _notesRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211935)).ColumnEdit = _notesRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212218)).ColumnEdit = _notesRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144211745)).ColumnEdit = _notesRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = _notesRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = _notesRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = _nameRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144125052)).ColumnEdit = _nameRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144110079)).ColumnEdit = _nameRepository
            LinesGridView.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = _nameRepository
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a SearchLookUpEdit popup closes and keeps the search text typed in its find panel
    ''' in _filterCode. The sender must be a SearchLookUpEdit, because the cast is not guarded.
    ''' </summary>
    Private Sub CaptureFilterText(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
        _filterCode = CType(CType(CType(sender, SearchLookUpEdit).Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).FindFilterText
    End Sub

    ''' <summary>
    ''' CustomerLookup popup setup: build columns from the data source, hide the first one, size the
    ''' popup to its content, then open it.
    ''' </summary>
    Private Sub PopulateGridLookUp(sender As Object, e As EventArgs)
        Try
            ' PopulateViewColumns must come first, because Columns(0) on the next line only exists
            ' after the view has been populated.
            DirectCast(CustomerLookup.Properties, RepositoryItemGridLookUpEditBase).PopulateViewColumns()
            ' The first column is hidden by position, not by key, so its meaning depends on the
            ' order of the data source.
            CType(CType(CustomerLookup.Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).Columns(0).Visible = False
            ' BestFitResizePopup together with BestFitColumns widens the popup so that the fitted
            ' columns are shown without clipping.
            DirectCast(CustomerLookup.Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
            DirectCast(CustomerLookup.Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
            CustomerLookup.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds the text that SaveRecords passes to ExecuteSqlBatch or ExecuteWithStatus: form values
    ''' in a fixed order, each followed by the GetString2(-1144066343) separator. Reordering the
    ''' appends changes the position of every field in the result.
    ''' </summary>
    Private Function BuildSummaryText() As String
        Try
            ' The first fragment leads the text, and all field values follow it.
            Dim summary As String = CallerVerifier.GetString2(-1144224700)
            ' Each date/time pair is built the same way: the date after SwapDayMonthFormat, the
            ' GetString2(-1144118488) joiner, and the time. Both parts go through EscapeLiteral
            ' and are wrapped on both sides by DataAccess.LogFolderName. The three pairs are
            ' reference, second/end and start.
            summary = summary & DataAccess.LogFolderName & EscapeLiteral(AppHelper.SwapDayMonthFormat(ReferenceDateEdit.Text)) & CallerVerifier.GetString2(-1144118488) & EscapeLiteral(ReferenceTimeEdit.Text) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            summary = summary & DataAccess.LogFolderName & EscapeLiteral(AppHelper.SwapDayMonthFormat(SecondDateEdit.Text)) & CallerVerifier.GetString2(-1144118488) & EscapeLiteral(EndTimeEdit.Text) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            summary = summary & DataAccess.LogFolderName & EscapeLiteral(AppHelper.SwapDayMonthFormat(StartDateEdit.Text)) & CallerVerifier.GetString2(-1144118488) & EscapeLiteral(StartTimeEdit.Text) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            ' The checkbox is written as DataAccess.ExportFolderName when checked and
            ' DataAccess.FalseText otherwise, followed by its own separator.
            summary += IIf(ActiveCheck.Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144209865)
            summary = summary & DataAccess.GetLookUpEditText(CurrencyLookup, True) & CallerVerifier.GetString2(-1144066343)
            summary = summary & DataAccess.GetLookUpEditText(UnitLookup, True) & CallerVerifier.GetString2(-1144066343)
            summary = summary & DataAccess.GetLookUpEditText(CategoryLookup, False) & CallerVerifier.GetString2(-1144066343)
            ' Free-text fields go through SqlClauseBuilder.FormatTextValue with a per-field
            ' numeric argument: 250 for the code, 50 for the name and 0 for the comment memo.
            summary = summary & SqlClauseBuilder.FormatTextValue(CodeTextBox, 250) & CallerVerifier.GetString2(-1144066343)
            summary = summary & SqlClauseBuilder.FormatTextValue(NameTextBox, 50) & CallerVerifier.GetString2(-1144066343)
            summary = summary & SqlClauseBuilder.FormatTextValue(CommentMemo, 0) & CallerVerifier.GetString2(-1144066343)
            summary = summary & SqlClauseBuilder.GetSearchLookUpValue(CustomerLookup) & CallerVerifier.GetString2(-1144066343)
            summary = summary & SqlClauseBuilder.GetSearchLookUpValue(AssigneeLookup) & CallerVerifier.GetString2(-1144066343)
            summary = summary & DataAccess.GetLookUpEditText(StatusLookup, False) & CallerVerifier.GetString2(-1144066343)
            summary = summary & SqlClauseBuilder.GetSearchLookUpValue(RegionLookup) & CallerVerifier.GetString2(-1144066343)
            summary = summary & SqlClauseBuilder.GetSearchLookUpValue(ProductLookup) & CallerVerifier.GetString2(-1144066343)
            summary = summary & DataAccess.GetLookUpEditText(TypeLookup, False) & CallerVerifier.GetString2(-1144066343)
            ' A _mode of 0 is written as a fixed fragment, and any other value as its number, e.g.
            ' 3 becomes "3". The closing fragment ends the text.
            summary += IIf(_mode = 0, CallerVerifier.GetString2(-1144224437), _mode.ToString()) & CallerVerifier.GetString2(-1144100262)
            Return summary
        Catch
            ' On any failure the result is an empty string, and SaveRecords still sends it without
            ' checking.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Doubles every single quote, so O'Neil becomes O''Neil and can sit inside a single-quoted
    ''' literal. Nothing turns into an empty string.
    ''' </summary>
    Private Shared Function EscapeLiteral(ByVal value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' A toolbar save always closes the form after a successful save.
    ''' </summary>
    Private Sub OnSaveClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveRecords(True)
    End Sub

    ''' <summary>
    ''' Order matters: the guards come first, then the pending grid edit is committed, the
    ''' auto-filled fields are updated, the rows are collected, and finally the text is built and
    ''' sent. When closeForm is True the form closes only on the success paths below.
    ''' </summary>
    Private Sub SaveRecords(ByVal closeForm As Boolean)
        Try
            ' With TotalPages at 0 the save is refused with an error box and nothing is written.
            If FormLauncher.TotalPages = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144204114)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Feature 93 must be allowed. The refusal message includes the number 93 and
            ' AppHelper.AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144247524)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 93 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' CloseEditor pushes the active cell editor's value into the row. UpdateCurrentRow
            ' then validates and posts that row, and if it returns False nothing is saved and no
            ' message is shown here.
            LinesGridView.CloseEditor()
            If LinesGridView.UpdateCurrentRow() Then
                Try
                    ' The code field is auto-filled only when it is empty. Its own Try ensures a
                    ' failure here does not stop the save.
                    If CodeTextBox.Text.Length = 0 Then
                        Dim f As String = String.Empty
                        ' The scalar query runs only when CustomerLookup passes validation.
                        ' Otherwise f stays empty and the code becomes just the separator,
                        ' currency text, separator and unit text.
                        If GridHelper.ValidateSearchLookUpEdit(CustomerLookup, String.Empty, False, False) Then
                            f = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144224448) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144224478) & CustomerLookup.EditValue.ToString().Replace("'", "''") & CallerVerifier.GetString2(-1144100262))
                        End If
                        ' Example: a query result A, currency EUR and unit KG give A, EUR and KG
                        ' joined by the GetString2(-1144118488) separator.
                        f = f & CallerVerifier.GetString2(-1144118488) & CurrencyLookup.Text & CallerVerifier.GetString2(-1144118488) & UnitLookup.Text
                        CodeTextBox.Text = f
                    End If
                Catch
                End Try
                Try
                    ' Collects one text line per grid data row: the display text of one column,
                    ' the separator, the raw value of another column, and the line break fragment
                    ' GetString2(-1144108132).
                    Dim rowsText As String = String.Empty
                    For rowIndex As Integer = 0 To LinesGridView.DataRowCount - 1
                        rowsText = rowsText & AppHelper.ToStringOrEmpty(LinesGridView.GetRowCellDisplayText(rowIndex, CallerVerifier.GetString2(-1144212385))) & CallerVerifier.GetString2(-1144118488) & AppHelper.ToStringOrEmpty(LinesGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144123753))) & CallerVerifier.GetString2(-1144108132)
                    Next
                    ' Existing comment text is kept and the row lines are appended after the break
                    ' fragment. An empty memo simply receives the row lines.
                    If CommentMemo.Text.Length > 0 Then
                        CommentMemo.Text = CommentMemo.Text & CallerVerifier.GetString2(-1144108132) & rowsText
                    Else
                        CommentMemo.Text = rowsText
                    End If
                Catch
                End Try
                ' LoadGridRows(True) clears the list as well, so _resultRows holds only this
                ' save's rows.
                _resultRows.Clear()
                LoadGridRows(True)
                ' With grid rows, the batch call carries both the summary text and the row
                ' results. Refresh and close happen only if it returns a positive count.
                If _resultRows.Count > 0 Then
                    Dim res As Integer = DataAccess2.ExecuteSqlBatch(Me, BuildSummaryText(), True, _resultRows, 0, Nothing, String.Empty, Nothing, True)
                    ' A result of 0 or less leaves the form open, with no refresh or notice.
                    If res > 0 Then
                        GridHelper.ShowWarningNotice(String.Empty)
                        If Not _isControlPanel Then
                            ServiceRegistry.GetComponent76().RefreshData()
                        End If
                        If closeForm Then Me.Close()
                    End If
                Else
                    ' Without rows only the summary text is sent. Refresh and close follow without
                    ' checking any result.
                    DataAccess2.ExecuteWithStatus(BuildSummaryText(), 30, False, True, True)
                    If Not _isControlPanel Then
                        ServiceRegistry.GetComponent76().RefreshData()
                    End If
                    If closeForm Then Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Any uncaught failure is shown as a timed alert with the exception message, and the
            ' form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills _resultRows with one BuildUpdateScript result per grid data row, reusing the shared
    ''' _columnNames and _cellValues buffers for each row.
    ''' </summary>
    Private Sub LoadGridRows(ByVal clearRows As Boolean)
        Try
            ' The row count is read once before the loop, and data rows only are iterated.
            Dim tmpRowCount As Integer = LinesGridView.DataRowCount
            If clearRows Then _resultRows.Clear()
            For idx As Integer = 0 To tmpRowCount - 1
                ' _currentRow follows the loop, so code that reads it during BuildUpdateScript
                ' sees the row being processed.
                _currentRow = LinesGridView.GetDataRow(idx)
                ' Copies the current row's cells into _cellValues, matched to _columnNames, and
                ' overwrites the values of the previous row.
                GridHelper.GetRowValuesByFields(LinesGridView, idx, _columnNames, _cellValues)
                ' The two keys passed here are GetString2(-1144212402) and the hidden key column.
                ' A failure on any row ends the loop silently, leaving the results added so far in
                ' _resultRows.
                _resultRows.Add(GridHelper.BuildUpdateScript(LinesGridView, CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144101327), _lineColumns, _columnNames, _cellValues, _hiddenColumns, _errorMessages, False))
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name this handler works on RegionLookup. It relies on the popup view already
    ''' having both keyed columns, because PopulateViewColumns is not called.
    ''' </summary>
    Private Sub ConfigureProductLookUp(sender As Object, e As EventArgs)
        Try
            ' Hides the same key column that is hidden in LinesGridView, and gives one other
            ' column a starting width of 150 before best-fit runs.
            CType(CType(RegionLookup.Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CType(CType(RegionLookup.Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            DirectCast(RegionLookup.Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
            DirectCast(RegionLookup.Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
            RegionLookup.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as for CustomerLookup, applied here to AssigneeLookup.
    ''' </summary>
    Private Sub PopulateCustomerLookUp(sender As Object, e As EventArgs)
        ' Same steps as PopulateGridLookUp, so AssigneeLookup also loses its first column by
        ' position.
        Try
            DirectCast(AssigneeLookup.Properties, RepositoryItemGridLookUpEditBase).PopulateViewColumns()
            CType(CType(AssigneeLookup.Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).Columns(0).Visible = False
            DirectCast(AssigneeLookup.Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
            DirectCast(AssigneeLookup.Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
            AssigneeLookup.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works on ProductLookup in the same way as the RegionLookup handler: the key column is hidden
    ''' and a different column gets width 150 before best-fit.
    ''' </summary>
    Private Sub ConfigureStatusLookUp(sender As Object, e As EventArgs)
        Try
            CType(CType(ProductLookup.Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CType(CType(ProductLookup.Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).Columns(CallerVerifier.GetString2(-1144102471)).Width = 150
            DirectCast(ProductLookup.Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
            DirectCast(ProductLookup.Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
            ProductLookup.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a 1024 by 728 picker bound to CustomerLookup. The picker receives the lookup itself as
    ''' its last argument.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        Try
            Dim pickerForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, CustomerLookup)
            ' As an owned form, the picker is minimized and closed together with this form and
            ' stays above it.
            Me.AddOwnedForm(pickerForm)
            pickerForm.ShowDialog()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, bound to AssigneeLookup.
    ''' </summary>
    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        Try
            ' The picker type here is RowPickerForm2. The other arguments match the CustomerLookup
            ' picker.
            Dim pickerForm As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, AssigneeLookup)
            Me.AddOwnedForm(pickerForm)
            pickerForm.ShowDialog()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' RegionLookup picker, built with the same arguments as the other pickers.
    ''' </summary>
    Private Sub OpenSelectionForm(sender As Object, e As EventArgs)
        Try
            Dim pickerForm As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, RegionLookup)
            Me.AddOwnedForm(pickerForm)
            pickerForm.ShowDialog()
            ' Disposed once the modal dialog returns, since a form shown with ShowDialog is not
            ' disposed when it closes.
            pickerForm.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ProductLookup picker using GridSelectionForm, with the same size and flags as the others.
    ''' </summary>
    Private Sub OpenSummaryForm(sender As Object, e As EventArgs)
        Try
            Dim pickerForm As New GridSelectionForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ProductLookup)
            Me.AddOwnedForm(pickerForm)
            pickerForm.ShowDialog()
        Catch
        End Try
    End Sub

End Class
