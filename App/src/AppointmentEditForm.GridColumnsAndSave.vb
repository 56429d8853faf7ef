' Sets up the main grid's column widths, decimal formats, cell editors and price-column
' visibility, and saves its rows as one batch. SaveAppointments checks the page count and a
' feature permission, commits any pending product-grid edit, numbers ungrouped rows, and has
' CollectRowScripts build one script per row. It then sends those scripts, with a header statement
' from BuildHeaderSql for row 0, through DataAccess2.ExecuteSqlBatch. The _scripts list is shared
' by SaveAppointments and CollectRowScripts and is cleared before each save. Each lookup popup
' handler hides the same key column and best-fits the popup every time it opens.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, a successful save does not call RefreshList on GetComponent76, just as closing
    ''' skips its release call.
    ''' </summary>
    Dim _suppressMainRefresh As Boolean
    ''' <summary>
    ''' ConfigureGridColumns creates these and adds them to MainGrid.RepositoryItems. Each instance
    ''' is shared by several columns, so changing one instance's settings changes every column that
    ''' uses it.
    ''' </summary>
    Dim _unitPrecisionEdit, _schemePrecisionEdit, _quantityPrecisionEdit, _twoDecimalEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' OnSearchLookUpCloseUp writes this with the find-panel text of whichever search lookup closed
    ''' last.
    ''' </summary>
    Dim _lookupFilterText As String
    ''' <summary>
    ''' The same list is passed to BuildUpdateScript for every row.
    ''' </summary>
    Dim _extraValues As List(Of String)
    ''' <summary>
    ''' Holds one update script per grid row. If it is still empty after CollectRowScripts,
    ''' SaveAppointments sends nothing.
    ''' </summary>
    Dim _scripts As List(Of String)

    ''' <summary>
    ''' All steps share one Try with an empty Catch. A step that throws, such as one naming a column
    ''' key that does not resolve, silently skips everything after it, while the earlier steps stay
    ''' applied.
    ''' </summary>
    Sub ConfigureGridColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            AddComputedColumn()
            ' The same key column is also hidden in every lookup popup below.
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            ' These are fixed widths. While ColumnAutoWidth is on through ShowDetailsItem, the
            ' grid rescales columns to fit the view.
            MainGridView.Columns(CallerVerifier.GetString2(-1144212385)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 215
            MainGridView.Columns(CallerVerifier.GetString2(-1144215076)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144213696)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144058722)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144215754)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144210068)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144234784)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144246832)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144212466)).Width = 55
            MainGridView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 55
            MainGridView.Columns(CallerVerifier.GetString2(-1144212035)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144212110)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144010416)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144123361)).Width = 45
            MainGridView.Columns(CallerVerifier.GetString2(-1144122903)).Width = 50
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).Width = 40
            MainGridView.Columns(CallerVerifier.GetString2(-1144110079)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144113078)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 140
            MainGridView.Columns(CallerVerifier.GetString2(-1144210051)).Width = 67
            MainGridView.Columns(CallerVerifier.GetString2(-1144210106)).Width = 40
            MainGridView.Columns(CallerVerifier.GetString2(-1144210135)).Width = 67
            MainGridView.Columns(CallerVerifier.GetString2(-1144210126)).Width = 40
            ' The decimal count for each column comes from a FormLauncher setting, and the value
            ' of ColorSchemeIndex is used as a count in the same way. Each column's format matches
            ' the precision editor it is given further down.
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144126548), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144212035), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144211745), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144211865), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144211935), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144010416), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144122903), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144110079), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144113078), FormLauncher.ColorSchemeIndex)
            ' This column always shows two decimals, matching _twoDecimalEdit assigned to it
            ' below.
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144123361), 2)

            ' Both background colors are set on the same four columns that later take
            ' _quantityPrecisionEdit.
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor2 = Color.LightCyan

            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor2 = Color.LightCyan


            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor2 = Color.LightCyan

            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor2 = Color.LightCyan


            ' Twelve columns follow ShowPrices. It is read only here, so a later change to
            ' ShowPrices takes effect only after this method runs again.
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144212035)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144212110)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144010416)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144122903)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144110079)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144113078)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144123361)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            ' This column is read-only, right-aligned and shown only when ShowPrices is set.
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).OptionsColumn.AllowEdit = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ' Each editor is registered with the grid before it is bound to any column below.
            _unitPrecisionEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
            MainGrid.RepositoryItems.Add(_unitPrecisionEdit)
            _quantityPrecisionEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
            MainGrid.RepositoryItems.Add(_quantityPrecisionEdit)
            _schemePrecisionEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            MainGrid.RepositoryItems.Add(_schemePrecisionEdit)
            _twoDecimalEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            MainGrid.RepositoryItems.Add(_twoDecimalEdit)
            ' One date editor and one time editor are each shared by two columns. Edit and display
            ' formats come from the same key, so the text being edited matches the text shown.
            Dim date1 As New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
            date1.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            date1.EditFormat.FormatString = CallerVerifier.GetString2(-1144210171)
            date1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            date1.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144210171)
            MainGridView.Columns(CallerVerifier.GetString2(-1144210051)).ColumnEdit = date1
            MainGridView.Columns(CallerVerifier.GetString2(-1144210135)).ColumnEdit = date1
            Dim time As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
            time.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            time.EditFormat.FormatString = CallerVerifier.GetString2(-1144210147)
            time.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            time.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144210147)
            MainGridView.Columns(CallerVerifier.GetString2(-1144210106)).ColumnEdit = time
            MainGridView.Columns(CallerVerifier.GetString2(-1144210126)).ColumnEdit = time

            ' Each column's editor matches the decimal format set for it above. For example, this
            ' column gets two decimals in both places.
            MainGridView.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = _twoDecimalEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144122903)).ColumnEdit = _schemePrecisionEdit

            MainGridView.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = _unitPrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).ColumnEdit = _quantityPrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).ColumnEdit = _quantityPrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).ColumnEdit = _quantityPrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).ColumnEdit = _quantityPrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = _quantityPrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = _quantityPrecisionEdit


            MainGridView.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = _schemePrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).ColumnEdit = _schemePrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144110079)).ColumnEdit = _schemePrecisionEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = _schemePrecisionEdit

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This has no Handles clause. The sender must be a SearchLookUpEdit, because the CType throws
    ''' otherwise and nothing here catches it.
    ''' </summary>
    Private Sub OnSearchLookUpCloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
        _lookupFilterText = CType(sender, SearchLookUpEdit).Properties.View.FindFilterText
    End Sub

    ''' <summary>
    ''' Runs each time the popup opens. Any error is ignored, so the popup still opens even if the
    ''' key column is missing.
    ''' </summary>
    Private Sub OnCustomerLookupPopup(sender As Object, e As EventArgs) Handles CustomerLookup.Popup
        Try
            CustomerLookup.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CustomerLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            CustomerLookup.Properties.View.BestFitColumns()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Joins fixed fragments, cell values from the given row and header control values into one
    ''' statement. SaveAppointments passes row 0, so the row-level parts always come from the first
    ''' data row. The Catch rethrows, so failures reach SaveAppointments, which shows them as a
    ''' timed alert.
    ''' </summary>
    Private Function BuildHeaderSql(rowIndex As Integer) As String
        Try

            Dim sqt As String = CallerVerifier.GetString2(-1144209687)
            ' The start date cell goes through SwapDayMonthFormat and is followed by its time
            ' cell. The pair is wrapped on both sides with DataAccess.LogFolderName. The next line
            ' does the same for the end date and time.
            sqt += DataAccess.LogFolderName + AppHelper.SwapDayMonthFormat(CStr(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144210051)))) + CallerVerifier.GetString2(-1144118488) & MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144210106)) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            sqt += DataAccess.LogFolderName + AppHelper.SwapDayMonthFormat(CStr(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144210135)))) + CallerVerifier.GetString2(-1144118488) & MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144210126)) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            ' The checkbox state maps to DataAccess.Yes2 or DataAccess.No2 rather than to a
            ' Boolean literal.
            sqt += IIf(ActiveCheck.Checked, DataAccess.Yes2, DataAccess.No2) & CallerVerifier.GetString2(-1144209865)
            sqt += DataAccess.GetLookUpEditText(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144215754)), True) + CallerVerifier.GetString2(-1144066343)
            sqt += DataAccess.GetLookUpEditText(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144058722)), True) + CallerVerifier.GetString2(-1144066343)
            sqt += DataAccess.GetLookUpEditText(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144215076)), False) + CallerVerifier.GetString2(-1144066343)
            ' Customer, region, product and supplier come from the header lookups, not from the
            ' grid row.
            sqt += SqlClauseBuilder.GetSearchLookUpValue(CustomerLookup) + CallerVerifier.GetString2(-1144066343)
            sqt += SqlClauseBuilder.GetSearchLookUpValue(RegionLookup) + CallerVerifier.GetString2(-1144066343)
            sqt += DataAccess.GetLookUpEditText(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144213696)), False) + CallerVerifier.GetString2(-1144066343)
            sqt += SqlClauseBuilder.GetSearchLookUpValue(ProductLookup) + CallerVerifier.GetString2(-1144066343)
            sqt += SqlClauseBuilder.GetSearchLookUpValue(SupplierLookup) + CallerVerifier.GetString2(-1144066343)
            ' CategoryLookup is the last part and is followed by a different closing fragment.
            sqt += DataAccess.GetLookUpEditText(CategoryLookup, False) + CallerVerifier.GetString2(-1144100262)
            Return sqt
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The toolbar save asks for the form to close after a successful save.
    ''' </summary>
    Private Sub OnSaveItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        SaveAppointments(True)
    End Sub
    ''' <summary>
    ''' The form closes only when the batch returns a positive result and closeAfterSave is True.
    ''' </summary>
    Private Sub SaveAppointments(closeAfterSave As Boolean)
        Try
            ' With zero pages, the user sees an error and nothing is saved.
            If FormLauncher.TotalPages = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144204114)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            ' If the feature check fails, the message shows the feature number and
            ' AppHelper.AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144247524)) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(93) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            ' CloseEditor pushes the in-place editor value into the row, and UpdateCurrentRow then
            ' commits that row. If the commit fails, the save stops with no message of its own.
            ProductGridView.CloseEditor()
            If ProductGridView.UpdateCurrentRow() Then
                If MainGridView.DataRowCount = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144209907)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
            Else
                Exit Sub
            End If
            ' Each row whose group cell is 0 starts a new group, and later ungrouped rows sharing
            ' its key-cell value join that group. For example, ungrouped rows with keys A, B, A
            ' get groups 1, 2, 1. Rows already numbered are left alone and not counted, and
            ' numbering restarts at 1 on every save.
            Dim rowIndex As Integer, innerIndex As Integer
            Dim groupNumber As Integer = 0
            Dim description As String
            Dim startIndex As Integer
            For rowIndex = 0 To MainGridView.DataRowCount - 1
                If MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144209478)) = 0 Then
                    startIndex = rowIndex
                    groupNumber = groupNumber + 1
                    MainGridView.SetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144209478), groupNumber)
                    ' Only rows after the group's first row are scanned, because earlier ungrouped
                    ' rows already belong to a group.
                    For innerIndex = startIndex + 1 To MainGridView.DataRowCount - 1
                        If MainGridView.GetRowCellValue(innerIndex, CallerVerifier.GetString2(-1144209478)) = 0 And MainGridView.GetRowCellValue(innerIndex, CallerVerifier.GetString2(-1144215076)) = MainGridView.GetRowCellValue(startIndex, CallerVerifier.GetString2(-1144215076)) Then
                            MainGridView.SetRowCellValue(innerIndex, CallerVerifier.GetString2(-1144209478), groupNumber)
                        End If
                    Next
                End If
            Next
            description = String.Empty
            description += String.Format(CallerVerifier.GetString2(-1144121885), OwnerLookup.Text, EndDateEdit.Text)
            If GridHelper.ValidateSearchLookUpEdit(CustomerLookup, String.Empty, False, False) Then description = description + CallerVerifier.GetString2(-1144118488) + CustomerLookup.Text
            ' The list is cleared first so scripts from an earlier failed or repeated save are not
            ' sent again.
            _scripts.Clear()
            CollectRowScripts()
            If _scripts.Count > 0 Then
                ' The header statement is built from row 0 and sent together with every row
                ' script. A result of zero or less leaves the form open with no message from this
                ' method.
                Dim result As Integer = DataAccess2.ExecuteSqlBatch(Me, BuildHeaderSql(0), True, _scripts, 0, Nothing, String.Empty, Nothing, True)
                If result > 0 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                    If Not _suppressMainRefresh Then ServiceRegistry.GetComponent76().RefreshList()
                    ' Closing raises FormClosed, whose handler saves the form bounds.
                    If closeAfterSave Then Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Any exception, including those rethrown by BuildHeaderSql and CollectRowScripts, is
            ' shown as an alert with a 10000 timeout.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' For each data row, this loads the row into _currentRow, fills _filterValues from the fields
    ''' in _columnNames, and adds one script from BuildUpdateScript. That script is keyed by the
    ''' same column hidden in the grid and popups. Exceptions are rethrown to SaveAppointments.
    ''' </summary>
    Private Sub CollectRowScripts()
        Try
            Dim rowCount As Integer = MainGridView.DataRowCount
            For rowIndex As Integer = 0 To rowCount - 1
                _currentRow = MainGridView.GetDataRow(rowIndex)

                GridHelper.GetRowValuesByFields(MainGridView, rowIndex, _columnNames, _filterValues)

                _scripts.Add(GridHelper.BuildUpdateScript(MainGridView, CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144101327), _columnLists, _columnNames, _filterValues, _captions, _extraValues, False))
            Next
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Works like the customer popup, and also sets one column to width 150 before best-fitting.
    ''' </summary>
    Private Sub OnProductLookupPopup(sender As Object, e As EventArgs) Handles ProductLookup.Popup
        Try
            ProductLookup.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ProductLookup.Properties.View.Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            ProductLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ProductLookup.Properties.View.BestFitColumns()


        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works the same way as the customer popup.
    ''' </summary>
    Private Sub OnRegionLookupPopup(sender As Object, e As EventArgs) Handles RegionLookup.Popup
        Try
            RegionLookup.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RegionLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            RegionLookup.Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like the product popup, with a different column set to width 150.
    ''' </summary>
    Private Sub OnSupplierLookupPopup(sender As Object, e As EventArgs) Handles SupplierLookup.Popup
        Try
            SupplierLookup.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            SupplierLookup.Properties.View.Columns(CallerVerifier.GetString2(-1144102471)).Width = 150
            SupplierLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SupplierLookup.Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens SelectionForm3 as a modal dialog owned by this form and passes CustomerLookup to it.
    ''' Using disposes the dialog once it closes, and any error is ignored.
    ''' </summary>
    Private Sub OnCustomerSearchClick(sender As Object, e As EventArgs) Handles SearchButton.Click
        Try
            Using selectionForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, CustomerLookup)
                Me.AddOwnedForm(selectionForm)
                selectionForm.ShowDialog()
            End Using
        Catch
        End Try
    End Sub
End Class
