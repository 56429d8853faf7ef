' A pricing panel that works beside the record edit form returned by
' ServiceRegistry.GetRecordEditForm2. It reads that form's focused line and its group, fills its
' own grids from query text built by string concatenation, and writes prices, discounts and
' markups back into that form's grid. The Load event registers the form and sets the editor masks
' and DocumentTypeId. Tab changes drive the rest: the Info tab calls RefreshSelection, which reads
' the focused line and then loads totals, lookups and details, and the History tab calls
' ReloadProducts. The discount and markup spins rewrite every row of GroupId, then
' RefreshPriceEdits recomputes the summary editors. DataAccess.BaseUrl serves as a shared scratch
' slot for query text, and most methods swallow exceptions, so a failed step leaves the affected
' grid as it was.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab

Public Class PricingForm
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Product of the record edit form's focused line, filled by ReadFocusedLine. It is zero when
    ''' that line is a group row, and RefreshSelection and ReloadProducts stop or clear their grids
    ''' on zero.
    ''' </summary>
    Public ProductId As Integer
    ''' <summary>
    ''' The name and image path are filled together with ProductId, the path by a scalar query on
    ''' that id. ClientName holds the display text of the client search lookup, set in
    ''' ReloadProducts for the products group caption.
    ''' </summary>
    Public SelectedProductName, SelectedImagePath, ClientName As String
    ''' <summary>
    ''' GroupId selects the record edit rows that ApplyDiscount and ApplyMarkup rewrite and that
    ''' RefreshPriceEdits sums. In this class, ClearSelection is the only code that assigns
    ''' PendingCount, and it resets both fields to zero.
    ''' </summary>
    Public PendingCount, GroupId As Integer
    ''' <summary>
    ''' Rounded sum of the last retitled price list column, computed each time LoadPriceList runs.
    ''' </summary>
    Public TotalAmount As Decimal

    ''' <summary>
    ''' One-shot guards for the two spin handlers. While a flag is True, the next EditValueChanged
    ''' of the matching spin only resets the flag and leaves the rows alone, which lets
    ''' RefreshPriceEdits assign the spins without starting another rewrite.
    ''' </summary>
    Public SkipMarkupChange As Boolean = False
    Public SkipDiscountChange As Boolean = False
    ''' <summary>
    ''' Holds 5 until Load replaces it with a looked-up byte. It is concatenated into the history,
    ''' products and details queries, so those queries use 5 if the lookup fails.
    ''' </summary>
    Dim DocumentTypeId As Short = 5
    ''' <summary>
    ''' Category label used to filter lookup products, with a fixed fallback text when the label is
    ''' empty. LoadLookupProducts and UpdateLookupRow both overwrite it.
    ''' </summary>
    Dim FilterText As String

    ''' <summary>
    ''' Saves the window bounds and unchecks the toolbar check item on the record edit form. Any
    ''' error is discarded so that closing always completes.
    ''' </summary>
    Private Sub PricingForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            Call FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.GetRecordEditForm2().ToolbarCheckItem.Checked = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Registering with ServiceRegistry comes first, so the instance is reachable even if a later
    ''' setup step throws.
    ''' </summary>
    Private Sub PricingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ServiceRegistry.SetPricingForm(Me)

            Call FormLauncher.RestoreFormBounds(Me, 530, 544)

            ' All six editors get the same mask: one fixed prefix followed by
            ' FormLauncher.ColorSchemeIndex. RefreshPriceEdits passes that same value to
            ' FormatCurrency as its digit count.
            CostEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            SpecialEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            MinimumEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            WholesaleEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            RetailEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            MarkupSpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            DocumentTypeId = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1142082361))
        Catch ex As Exception

            ' Any setup failure is shown to the user with GridHelper.ShowTimedAlert, with the
            ' duration argument set to 10000, instead of aborting the load.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Translation runs in Finally, so captions are translated even when the mask or lookup
            ' setup throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the price list for GroupId, hides one column, retitles four with translated captions,
    ''' then totals the last of them into TotalAmount and adds a footer summary on it. The empty
    ''' Catch leaves the previous grid contents in place if the query or a column lookup fails.
    ''' </summary>
    Public Sub LoadPriceList()
        Try

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142790677) & GroupId.ToString & CallerVerifier.GetString2(-1144253922)
            ListGrid.DataSource = DataAccess2.FillDataTable(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144099859))
            ListView.Columns(CallerVerifier.GetString2(-1144853677)).Visible = False
            ListView.Columns(CallerVerifier.GetString2(-1144123753)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            ListView.Columns(CallerVerifier.GetString2(-1144126548)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144234618))
            ListView.Columns(CallerVerifier.GetString2(-1144212035)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143394968))
            ListView.Columns(CallerVerifier.GetString2(-1144010416)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144099913))

            ListView.OptionsView.ColumnAutoWidth = True

            ' The filter column and filter value are empty strings here, whereas RefreshPriceEdits
            ' passes the group column and GroupId in those same positions.
            TotalAmount = GridHelper.SumGridColumnRounded(ListView, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True)

            GridHelper.AddFooterSummary(ListView, CallerVerifier.GetString2(-1144010416), TranslationModule.Translate(CallerVerifier.GetString2(-1142790800)), 2)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Picks the price caption from the record edit form's AmountMode: 1, 2 and 3 each select their
    ''' own text. Any other mode, and any exception, falls back to the mode 1 text. For example, an
    ''' AmountMode of 0 yields the same caption as 1.
    ''' </summary>
    Private Function GetPriceCaption() As String

        Try

            If ServiceRegistry.GetRecordEditForm2().AmountMode = 1 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))

            ElseIf ServiceRegistry.GetRecordEditForm2().AmountMode = 2 Then

                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823792))

            ElseIf ServiceRegistry.GetRecordEditForm2().AmountMode = 3 Then

                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144232838))

            Else
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))

            End If

        Catch
            Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))

        End Try

    End Function

    ''' <summary>
    ''' Loads the lookup products for ProductId, filtered by the category label. It then renames,
    ''' fills and sizes the price columns. An empty id chain from CollectIdChain clears the grid
    ''' instead of querying.
    ''' </summary>
    Public Sub LoadLookupProducts()

        Try

            ' A non-empty category label from the record edit form becomes the filter; otherwise a
            ' fixed fallback text is used.
            If ServiceRegistry.GetRecordEditForm2().CategoryLabel.Length > 0 Then
                FilterText = ServiceRegistry.GetRecordEditForm2().CategoryLabel
            Else
                FilterText = CallerVerifier.GetString2(-1144232732)
            End If

            Dim categoryIds As String = ExportHelper.CollectIdChain(CallerVerifier.GetString2(-1144197126), ProductId)
            If categoryIds.Length > 0 Then
                ' Single quotes in FilterText are doubled before being spliced twice into the
                ' query literals, so a label such as O'Neil stays inside its quoted string.
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1142790817) & FilterText.Replace("'", "''") & CallerVerifier.GetString2(-1142790513) & FilterText.Replace("'", "''") & CallerVerifier.GetString2(-1142790546) & categoryIds & CallerVerifier.GetString2(-1143060296)
                LookupGrid.DataSource = DataAccess2.FillDataTable(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144099859))

                LookupView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                LookupView.Columns(CallerVerifier.GetString2(-1144212035)).Caption = GetPriceCaption()
                ' The second price column gets the same caption as the first, followed by a fixed
                ' suffix.
                LookupView.Columns(CallerVerifier.GetString2(-1142790215)).Caption = GetPriceCaption() & CallerVerifier.GetString2(-1142790269)
                LookupView.OptionsView.ColumnAutoWidth = True

                ' Runs after binding, because it writes into the rows that the new data source has
                ' just created.
                UpdateLookupRows()

                GridHelper.FormatNumericColumnRight(LookupView, CallerVerifier.GetString2(-1144212035))
                GridHelper.FormatNumericColumnRight(LookupView, CallerVerifier.GetString2(-1142790215))

                ' With ColumnAutoWidth on, the grid scales these widths to fill the view, so they
                ' act as relative sizes rather than exact pixels.
                LookupView.Columns(CallerVerifier.GetString2(-1144246835)).Width = 55
                LookupView.Columns(CallerVerifier.GetString2(-1144250686)).Width = 170
                LookupView.Columns(CallerVerifier.GetString2(-1144212035)).Width = 50
                LookupView.Columns(CallerVerifier.GetString2(-1142790215)).Width = 50
                LookupView.Columns(CallerVerifier.GetString2(-1144249026)).Width = 45
                LookupView.Columns(CallerVerifier.GetString2(-1144211503)).Width = 100

            Else
                LookupGrid.DataSource = Nothing
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' For each data row, reads its product id, stores ReadDecimalForId of that id in one column,
    ''' then lets UpdateLookupRow fill the special price columns. A single Try wraps the whole loop,
    ''' so an exception on one row also skips every later row.
    ''' </summary>
    Private Sub UpdateLookupRows()

        Try
            Dim basePrice As Decimal
            For iLoop As Integer = 0 To LookupView.DataRowCount - 1
                basePrice = ExportHelper.ReadDecimalForId(CInt(LookupView.GetRowCellValue(iLoop, LookupView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327)))))
                LookupView.SetRowCellValue(iLoop, LookupView.Columns(CallerVerifier.GetString2(-1144249026)), basePrice)
                UpdateLookupRow(iLoop)
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Fills one lookup row's price, taxed price and status columns from a client-specific special
    ''' price. A null product id zeroes both price columns and returns. The special price is fetched
    ''' only when the label is non-empty, _publicFlag1 is set, _number5 is positive and IsActive
    ''' holds; otherwise it is 0.
    ''' </summary>
    Private Sub UpdateLookupRow(ByVal rowHandle As Integer)
        Try
            Dim specialPrice As Decimal
            Dim clientId As Integer = 0
            Dim categoryId As Integer = 0

            If LookupView.GetRowCellValue(rowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                LookupView.SetRowCellValue(rowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                LookupView.SetRowCellValue(rowHandle, LookupView.Columns(CallerVerifier.GetString2(-1142790215)), 0)
                Exit Sub
            End If

            Dim lookupProductId As Integer = CInt(LookupView.GetRowCellValue(rowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144101327))))
            ' One scalar query per row fetches the rate for this product, with
            ' MainMenuHelper.DatabaseProvider spliced into the query text.
            Dim vatRate As Decimal = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1144209580) & lookupProductId.ToString & CallerVerifier.GetString2(-1144100262))

            FilterText = ServiceRegistry.GetRecordEditForm2().CategoryLabel

            ' Uses And, not AndAlso, so every operand is evaluated and each one makes its own call
            ' to GetRecordEditForm2.
            If FilterText.Length > 0 And ServiceRegistry.GetRecordEditForm2()._publicFlag1 And ServiceRegistry.GetRecordEditForm2()._number5 > 0 And ServiceRegistry.GetRecordEditForm2().IsActive Then

                ' The client id comes from the search lookup only when that lookup validates;
                ' otherwise it is 0.
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetRecordEditForm2().SearchLookUp, String.Empty, False, False) Then
                    clientId = CInt(ServiceRegistry.GetRecordEditForm2().SearchLookUp.EditValue)
                Else
                    clientId = 0
                End If

                ' The category id comes from the first lookup only when that lookup validates;
                ' otherwise it is 0.
                If GridHelper.ValidateLookUpEdit(ServiceRegistry.GetRecordEditForm2().FirstLookUp, String.Empty, False, False) Then
                    categoryId = CInt(ServiceRegistry.GetRecordEditForm2().FirstLookUp.EditValue)
                Else
                    categoryId = 0
                End If

                specialPrice = ExportHelper.QueryDecimal(lookupProductId, clientId, categoryId, ServiceRegistry.GetRecordEditForm2()._number5)

            Else
                specialPrice = 0
            End If

            ' Only a positive special price rewrites the row. With a zero price, the columns keep
            ' whatever they already held.
            If FilterText.Length > 0 And specialPrice = 0 Then

            ElseIf FilterText.Length > 0 And specialPrice > 0 Then

                ' Both prices are rounded to FormLauncher.RoundingDigits before being stored.
                LookupView.SetRowCellValue(rowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(specialPrice, FormLauncher.RoundingDigits))
                LookupView.SetRowCellValue(rowHandle, LookupView.Columns(CallerVerifier.GetString2(-1142790215)), Math.Round(specialPrice + specialPrice * (1 + vatRate) / 100, FormLauncher.RoundingDigits))
                ' The status column receives the text from BuildStatusSql. LookupView_RowCellStyle
                ' colors cells by this text, and LookupOpenItem_Click extracts an id from it.
                LookupView.SetRowCellValue(rowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144211503)), ExportHelper.BuildStatusSql(lookupProductId, clientId, ServiceRegistry.GetRecordEditForm2()._number5))

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ReadFocusedLine runs first because every later step depends on ProductId. A zero id returns
    ''' at once and leaves the previous name, price, grids and photo on screen. After that come the
    ''' name and base price, then the line total, lookups and details, and finally the photo.
    ''' </summary>
    Public Sub RefreshSelection()

        Try
            ReadFocusedLine()
            If ProductId = 0 Then Exit Sub
            NameEdit.Text = SelectedProductName
            BasePriceEdit.EditValue = ExportHelper.ReadDecimalForId(ProductId)

            UpdateLineTotal()

            LoadLookupProducts()

            ReloadDetails()

            ' A path that does not exist on disk clears the photo instead of keeping the previous
            ' product's image.
            If IO.File.Exists(SelectedImagePath) Then
                PhotoEdit.Image = System.Drawing.Image.FromFile(SelectedImagePath)
            Else
                PhotoEdit.Image = Nothing

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets the total to the base price plus Multiplier times the price cell of the record edit
    ''' form's focused line. For example, a base price of 10, a Multiplier of 2 and a cell value of
    ''' 3 give 16. Group rows are skipped, and the previous total stays.
    ''' </summary>
    Private Sub UpdateLineTotal()

        Try
            Dim rowHandle As Integer = ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle
            If Not ServiceRegistry.GetRecordEditForm2()._gridView2.IsGroupRow(rowHandle) Then

                TotalEdit.EditValue = BasePriceEdit.EditValue + ServiceRegistry.GetRecordEditForm2().Multiplier * ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548)))

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Copies the id and name from the record edit form's focused line and fetches the image path
    ''' with a scalar query on that id. If anything throws, the previous three values stay
    ''' unchanged.
    ''' </summary>
    Private Sub ReadFocusedLine()

        Try
            Dim rowHandle As Integer = ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle
            If ListView.IsGroupRow(rowHandle) Then
                ProductId = 0
                SelectedProductName = String.Empty
                SelectedImagePath = String.Empty
            Else
                Dim idColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
                ProductId = CInt(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, idColumn))
                SelectedProductName = CStr(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144123753))))
                SelectedImagePath = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142790250) & CStr(ProductId) & CallerVerifier.GetString2(-1144100262))
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds the client history query from DocumentTypeId and the client search lookup's value.
    ''' The two branches follow DataAccess.IsLocalMode: they differ in the middle fragment, and
    ''' local mode adds one more trailing fragment.
    ''' </summary>
    Private Function BuildHistoryQuery() As String

        If DataAccess.IsLocalMode Then
            Return CallerVerifier.GetString2(-1142790312) & CStr(DocumentTypeId) & CallerVerifier.GetString2(-1142790354) & ServiceRegistry.GetRecordEditForm2().SearchLookUp.EditValue & CallerVerifier.GetString2(-1144051193) & CallerVerifier.GetString2(-1142785551)
        Else
            Return CallerVerifier.GetString2(-1142790312) & CStr(DocumentTypeId) & CallerVerifier.GetString2(-1142785638) & ServiceRegistry.GetRecordEditForm2().SearchLookUp.EditValue & CallerVerifier.GetString2(-1144051193)
        End If

    End Function

    ''' <summary>
    ''' Runs only when the client lookup validates; otherwise the history grid is cleared. It fills
    ''' the history grid, hiding six columns and right-aligning three. It then rereads the focused
    ''' line so that the products grid shows this client's rows for that product.
    ''' </summary>
    Public Sub ReloadProducts()

        Try
            If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetRecordEditForm2().SearchLookUp, String.Empty, False, False) Then

                ClientName = ServiceRegistry.GetRecordEditForm2().SearchLookUp.Text
                HistoryGrid.DataSource = DataAccess2.FillDataTable(BuildHistoryQuery(), CallerVerifier.GetString2(-1144099859))

                GridHelper.HideGridColumn(HistoryView, CallerVerifier.GetString2(-1144789137))
                GridHelper.HideGridColumn(HistoryView, CallerVerifier.GetString2(-1144113049))
                GridHelper.HideGridColumn(HistoryView, CallerVerifier.GetString2(-1144212385))
                GridHelper.HideGridColumn(HistoryView, CallerVerifier.GetString2(-1144099878))
                GridHelper.HideGridColumn(HistoryView, CallerVerifier.GetString2(-1144456678))
                GridHelper.HideGridColumn(HistoryView, CallerVerifier.GetString2(-1144102471))

                GridHelper.FormatNumericColumnRight(HistoryView, CallerVerifier.GetString2(-1144149300))
                GridHelper.FormatNumericColumnRight(HistoryView, CallerVerifier.GetString2(-1144149295))
                GridHelper.FormatNumericColumnRight(HistoryView, CallerVerifier.GetString2(-1144357670))

                HistoryView.OptionsView.ColumnAutoWidth = True

                ' The focused line is reread here because this path can run from the History tab
                ' without RefreshSelection having run first.
                ReadFocusedLine()

                ' With no product, the group gets a fixed caption and the grid is emptied instead
                ' of querying with id 0.
                If ProductId = 0 Then
                    ProductsGroup.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142798049))
                    ProductsGrid.DataSource = Nothing
                Else
                    ' The translated caption is a format string that takes the client name as {0}
                    ' and the product name as {1}.
                    ProductsGroup.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142797612)), ClientName, SelectedProductName)

                    DataAccess.BaseUrl = CallerVerifier.GetString2(-1142790312) & CStr(DocumentTypeId) & CallerVerifier.GetString2(-1142797709) & ServiceRegistry.GetRecordEditForm2().SearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1143895655) & ProductId.ToString & CallerVerifier.GetString2(-1142797169)
                    ProductsGrid.DataSource = DataAccess2.FillDataTable(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144099859))

                    ProductsView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                    GridHelper.FormatAlternateNumericColumn(ProductsView, CallerVerifier.GetString2(-1144234618))
                    GridHelper.FormatNumericColumnRight(ProductsView, CallerVerifier.GetString2(-1144795576))
                    GridHelper.FormatNumericColumnRight(ProductsView, CallerVerifier.GetString2(-1142462952))
                    GridHelper.FormatNumericColumnRight(ProductsView, CallerVerifier.GetString2(-1143361819))

                    ProductsView.OptionsView.ColumnAutoWidth = True
                End If

            Else
                HistoryGrid.DataSource = Nothing
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads the detail rows for DocumentTypeId and ProductId and applies the same hidden column
    ''' and number formats as the products grid, plus fixed widths. It does not check ProductId, so
    ''' it runs its query even when the id is zero.
    ''' </summary>
    Public Sub ReloadDetails()

        Try
            DetailsGroup.Text = CallerVerifier.GetString2(-1142797190) & SelectedProductName

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142797277) & CStr(DocumentTypeId) & CallerVerifier.GetString2(-1142797263) & ProductId.ToString & CallerVerifier.GetString2(-1142796309)
            DetailsGrid.DataSource = DataAccess2.FillDataTable(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144099859))

            DetailsView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridHelper.FormatAlternateNumericColumn(DetailsView, CallerVerifier.GetString2(-1144234618))
            GridHelper.FormatNumericColumnRight(DetailsView, CallerVerifier.GetString2(-1144795576))
            GridHelper.FormatNumericColumnRight(DetailsView, CallerVerifier.GetString2(-1142462952))
            GridHelper.FormatNumericColumnRight(DetailsView, CallerVerifier.GetString2(-1143361819))

            DetailsView.OptionsView.ColumnAutoWidth = True

            DetailsView.Columns(CallerVerifier.GetString2(-1144102471)).Width = 190
            DetailsView.Columns(CallerVerifier.GetString2(-1144099425)).Width = 65
            DetailsView.Columns(CallerVerifier.GetString2(-1144234618)).Width = 60
            DetailsView.Columns(CallerVerifier.GetString2(-1144795576)).Width = 70
            DetailsView.Columns(CallerVerifier.GetString2(-1142462952)).Width = 70
            DetailsView.Columns(CallerVerifier.GetString2(-1144255698)).Width = 50
            DetailsView.Columns(CallerVerifier.GetString2(-1143361819)).Width = 52

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A user edit rescales the group's prices and then refreshes the summary editors. A
    ''' programmatic edit made while SkipDiscountChange is True only resets the flag.
    ''' </summary>
    Private Sub DiscountSpin_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DiscountSpin.EditValueChanged
        If SkipDiscountChange Then
            SkipDiscountChange = False
        Else
            ApplyDiscount()
            RefreshPriceEdits()
        End If
    End Sub

    ''' <summary>
    ''' Rescales every record edit row of GroupId so the prices keep their shares of the new group
    ''' amount. Each row's ratio is its price divided by the current GetAmount, multiplied by the
    ''' new spin value. For example, a price of 30 with an amount of 120 gives 0.25, and a new value
    ''' of 150 gives 37.5. The ratio is rounded to RoundingDigits before the multiplication.
    ''' </summary>
    Private Sub ApplyDiscount()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim rowHandle As Integer
            Dim groupColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
            Dim priceColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
            Dim idColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))

            ' BeginUpdate suspends grid painting during the loop; the matching EndUpdate runs in
            ' Finally so the grid always resumes.
            ServiceRegistry.GetRecordEditForm2()._grid1.BeginUpdate()

            Dim ratio As Decimal
            For rowHandle = 0 To ServiceRegistry.GetRecordEditForm2()._gridView2.DataRowCount - 1
                If Not ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, groupColumn) Is DBNull.Value Then
                    ' Rows with a null group value are skipped first, because the comparison with
                    ' GroupId needs a value.
                    If ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, groupColumn) = GroupId Then

                        ratio = Math.Round(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, priceColumn) / ServiceRegistry.GetRecordEditForm2().GetAmount(GroupId), FormLauncher.RoundingDigits)
                        ServiceRegistry.GetRecordEditForm2()._gridView2.SetRowCellValue(rowHandle, priceColumn, Math.Round(ratio * AppHelper.ParseRoundedDecimal(DiscountSpin.EditValue, 8), FormLauncher.RoundingDigits))

                    End If
                End If
            Next

        Catch
        Finally
            ' The new amount is stored in Finally, even if the loop threw partway, so the next
            ' ratio is computed against this value.
            ServiceRegistry.GetRecordEditForm2().SetAmount(GroupId, AppHelper.ParseRoundedDecimal(DiscountSpin.EditValue, 8))
            ServiceRegistry.GetRecordEditForm2()._grid1.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the sale column of each GroupId row from the markup spin. The value is amount
    ''' times markup, divided by cost over discount, then divided by the row's price cell, rounded
    ''' at each step. For example, 50 × 1.2 = 60; 60 / (100 / 80) = 48; 48 / 4 = 12.
    ''' RecalculateRowAmounts then updates that row's derived amounts.
    ''' </summary>
    Private Sub ApplyMarkup()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim rowHandle As Integer
            Dim unitPrice As Decimal
            Dim groupColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
            Dim saleColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144212035))
            Dim priceColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
            Dim idColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
            Dim amountColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144010416))

            ServiceRegistry.GetRecordEditForm2()._grid1.BeginUpdate()

            For rowHandle = 0 To ServiceRegistry.GetRecordEditForm2()._gridView2.DataRowCount - 1
                If Not ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, groupColumn) Is DBNull.Value Then
                    If ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, groupColumn) = GroupId Then

                        ' A zero discount or cost value makes this division throw, which ends the
                        ' loop through the empty Catch while Finally still restores the grid.
                        unitPrice = Math.Round(Math.Round(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, amountColumn) * AppHelper.ParseRoundedDecimal(MarkupSpin.EditValue, 8), FormLauncher.RoundingDigits) / (CostEdit.EditValue / DiscountSpin.EditValue), FormLauncher.RoundingDigits)
                        unitPrice = Math.Round(unitPrice / ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(rowHandle, priceColumn), FormLauncher.RoundingDigits)

                        ServiceRegistry.GetRecordEditForm2()._gridView2.SetRowCellValue(rowHandle, saleColumn, unitPrice)
                        ServiceRegistry.GetRecordEditForm2().RecalculateRowAmounts(rowHandle)

                    End If
                End If
            Next

        Catch
        Finally
            ServiceRegistry.GetRecordEditForm2()._grid1.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Sums five record edit columns over the rows whose group column equals GroupId. It then sets
    ''' the discount spin to the group's stored amount and the markup spin to cost over amount; for
    ''' example, 120 / 100 gives 1.2. The cost is formatted as currency with ColorSchemeIndex
    ''' digits.
    ''' </summary>
    Public Sub RefreshPriceEdits()

        Try
            CostEdit.EditValue = FormatCurrency(GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm2()._gridView2, CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144506837), GroupId.ToString, True), FormLauncher.ColorSchemeIndex)
            SpecialEdit.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm2()._gridView2, CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144506837), GroupId.ToString, True)
            MinimumEdit.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm2()._gridView2, CallerVerifier.GetString2(-1144011206), CallerVerifier.GetString2(-1144506837), GroupId.ToString, True)
            WholesaleEdit.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm2()._gridView2, CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144506837), GroupId.ToString, True)
            RetailEdit.EditValue = GridHelper.SumGridColumnRounded(ServiceRegistry.GetRecordEditForm2()._gridView2, CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144506837), GroupId.ToString, True)

            ' The flag is raised before the assignment so the change handler skips the rewrite. It
            ' is lowered afterwards because the handler does not fire when the value is unchanged
            ' and would otherwise leave the flag set.
            SkipDiscountChange = True
            DiscountSpin.EditValue = ServiceRegistry.GetRecordEditForm2().GetAmount(GroupId)
            SkipDiscountChange = False

            SkipMarkupChange = True
            MarkupSpin.EditValue = CostEdit.EditValue / DiscountSpin.EditValue
            SkipMarkupChange = False

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The document's focused line is no group row: no group is selected any more.
    ''' </summary>
    Public Sub ClearSelection()
        PendingCount = 0
        GroupId = 0
    End Sub

    ''' <summary>
    ''' Same guard pattern as the discount spin: a user edit recomputes the sale prices and
    ''' refreshes the editors, and a guarded edit only resets the flag.
    ''' </summary>
    Private Sub MarkupSpin_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MarkupSpin.EditValueChanged
        If SkipMarkupChange Then
            SkipMarkupChange = False
        Else
            ApplyMarkup()
            RefreshPriceEdits()
        End If
    End Sub

    ''' <summary>
    ''' Opens the repository lookup grid for the focused lookup product; rows with a null id are
    ''' ignored.
    ''' </summary>
    Private Sub LookupView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles LookupView.DoubleClick
        If Not LookupView.GetRowCellValue(LookupView.FocusedRowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(LookupView.GetRowCellValue(LookupView.FocusedRowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144101327)))), Nothing, String.Empty, Nothing, False, Nothing, LookupView, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The menu item reuses the double-click handler, which ignores its sender and arguments.
    ''' </summary>
    Private Sub LookupAddItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LookupAddItem.Click
        LookupView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' True only when the record edit form's focused line has a non-null group value greater than
    ''' zero. Any exception yields False.
    ''' </summary>
    Private Function HasGroupAssigned() As Boolean

        Try
            Dim groupColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
            If Not ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, groupColumn) Is DBNull.Value Then
                If ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, groupColumn) > 0 Then
                    Return True
                End If
            End If
            Return False

        Catch
            Return False

        End Try

    End Function

    ''' <summary>
    ''' When the focused line belongs to a group, a translated stop message is shown and nothing
    ''' changes. Otherwise the focused lookup product id goes into the focused line's id column, and
    ''' the line's price is written back rounded to RoundingDigits.
    ''' </summary>
    Private Sub LookupRemoveItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LookupRemoveItem.Click

        Try
            If HasGroupAssigned() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142796345)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            Dim idColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
            Dim priceColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
            Dim lookupProductId As Integer = CInt(LookupView.GetRowCellValue(LookupView.FocusedRowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144101327))))
            Dim price As Decimal = Math.Round(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, priceColumn), FormLauncher.RoundingDigits)

            ServiceRegistry.GetRecordEditForm2()._gridView2.SetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, idColumn, lookupProductId)
            ServiceRegistry.GetRecordEditForm2()._gridView2.SetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, priceColumn, price)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each visit to the History or Info tab reloads its data, so it matches the record edit form's
    ''' current focused line; other pages trigger nothing.
    ''' </summary>
    Private Sub MainTabControl_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles MainTabControl.SelectedPageChanged
        Try
            If e.Page Is HistoryTabPage Then
                ReloadProducts()
            ElseIf e.Page Is InfoTabPage Then
                RefreshSelection()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the grid window for the focused product row's id; rows with a null id are ignored.
    ''' </summary>
    Private Sub ProductsView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ProductsView.DoubleClick
        If Not ProductsView.GetRowCellValue(ProductsView.FocusedRowHandle, ProductsView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
            FormLauncher.OpenGridWindow(Me, CInt(ProductsView.GetRowCellValue(ProductsView.FocusedRowHandle, ProductsView.Columns(CallerVerifier.GetString2(-1144101327)))), Nothing, String.Empty, Nothing, False, ProductsView)
        End If
    End Sub

    ''' <summary>
    ''' The menu item reuses the double-click handler, which ignores its sender and arguments.
    ''' </summary>
    Private Sub ProductsAddItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProductsAddItem.Click
        ProductsView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the grid window for the focused detail row's id; rows with a null id are ignored.
    ''' </summary>
    Private Sub DetailsView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DetailsView.DoubleClick
        If Not DetailsView.GetRowCellValue(DetailsView.FocusedRowHandle, DetailsView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
            FormLauncher.OpenGridWindow(Me, CInt(DetailsView.GetRowCellValue(DetailsView.FocusedRowHandle, DetailsView.Columns(CallerVerifier.GetString2(-1144101327)))), Nothing, String.Empty, Nothing, False, ProductsView)
        End If
    End Sub

    ''' <summary>
    ''' The menu item reuses the double-click handler, which ignores its sender and arguments.
    ''' </summary>
    Private Sub DetailsAddItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailsAddItem.Click
        DetailsView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the focused history row: a type value of 4 goes to ShowGridReport, and any other value
    ''' goes to OpenGridWindow, with another column of the row as the id in both cases. With no
    ''' focused row, GetDataRow yields no row and the lookup throws into the empty Catch.
    ''' </summary>
    Private Sub HistoryView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles HistoryView.DoubleClick

        Try
            Dim row As System.Data.DataRow
            row = HistoryView.GetDataRow(HistoryView.FocusedRowHandle)

            If row(CallerVerifier.GetString2(-1144113049)) = 4 Then
                FormLauncher.ShowGridReport(Me, CInt(row(CallerVerifier.GetString2(-1144789137))), HistoryGrid, String.Empty, Nothing, False, Nothing, HistoryView)
            Else
                FormLauncher.OpenGridWindow(Me, CInt(row(CallerVerifier.GetString2(-1144789137))), HistoryGrid, String.Empty, Nothing, False, HistoryView)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The menu item reuses the double-click handler, which ignores its sender and arguments.
    ''' </summary>
    Private Sub HistoryAddItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HistoryAddItem.Click
        HistoryView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the lookup edit grid for the selected client, but only when the client search lookup
    ''' validates.
    ''' </summary>
    Private Sub HistoryOpenItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HistoryOpenItem.Click
        If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetRecordEditForm2().SearchLookUp, String.Empty, False, False) Then
            FormLauncher.OpenLookUpEditGrid(Me, CInt(ServiceRegistry.GetRecordEditForm2().SearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327))
        End If
    End Sub

    ''' <summary>
    ''' Copies the focused product row's price and rate into the record edit form's focused line.
    ''' </summary>
    Private Sub ProductsOpenItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProductsOpenItem.Click
        ApplyGridPrice(ProductsView)
    End Sub

    ''' <summary>
    ''' Copies the focused detail row's price and rate into the record edit form's focused line.
    ''' </summary>
    Private Sub DetailsEditItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailsEditItem.Click
        ApplyGridPrice(DetailsView)
    End Sub

    ''' <summary>
    ''' Shared by the products and details menus. It refuses lines that belong to a group, then
    ''' copies the view's focused price rounded to RoundingDigits into the sale column and the rate
    ''' parsed to 8 decimals into the rate column.
    ''' </summary>
    Private Sub ApplyGridPrice(ByVal view As GridView)

        Try
            If HasGroupAssigned() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142796345)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            Dim rateColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144123361))
            Dim saleColumn As GridColumn = ServiceRegistry.GetRecordEditForm2()._gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144212035))
            Dim price, rate As Decimal

            price = Math.Round(view.GetRowCellValue(view.FocusedRowHandle, CallerVerifier.GetString2(-1144795576)), FormLauncher.RoundingDigits)
            rate = AppHelper.ParseRoundedDecimal(view.GetRowCellValue(view.FocusedRowHandle, CallerVerifier.GetString2(-1144255698)), 8)

            ServiceRegistry.GetRecordEditForm2()._gridView2.SetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, saleColumn, price)
            ServiceRegistry.GetRecordEditForm2()._gridView2.SetRowCellValue(ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle, rateColumn, rate)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only cells of the status column are styled. A cell whose display text contains the
    ''' translated marker gets a DeepSkyBlue to LightCyan background pair.
    ''' </summary>
    Private Sub LookupView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles LookupView.RowCellStyle
        Try
            If e.Column.FieldName = CallerVerifier.GetString2(-1144211503) Then
                Dim View As GridView
                View = CType(sender, GridView)

                Dim cellText As String
                cellText = View.GetRowCellDisplayText(e.RowHandle, View.Columns(CallerVerifier.GetString2(-1144211503)))
                If cellText.Contains(TranslationModule.Translate(CallerVerifier.GetString2(-1144236259))) Then

                    e.Appearance.BackColor = Color.DeepSkyBlue

                    e.Appearance.BackColor2 = Color.LightCyan
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Extracts the id from the status text between the first and the last occurrence of one
    ''' delimiter. For example, delimiters at positions 3 and 6 give Substring(4, 2). A missing
    ''' delimiter, or a non-numeric result, throws into the empty Catch and opens nothing.
    ''' </summary>
    Private Sub LookupOpenItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LookupOpenItem.Click

        Try
            If Not LookupView.GetRowCellValue(LookupView.FocusedRowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144211503))) Is DBNull.Value Then

                DataAccess.BaseUrl = CStr(LookupView.GetRowCellValue(LookupView.FocusedRowHandle, LookupView.Columns(CallerVerifier.GetString2(-1144211503))))
                Dim debut As Integer = DataAccess.BaseUrl.IndexOf(CallerVerifier.GetString2(-1144074046))
                Dim fin As Integer = DataAccess.BaseUrl.LastIndexOf(CallerVerifier.GetString2(-1144074046))

                FormLauncher.OpenGridWindow(Me, CInt(DataAccess.BaseUrl.Substring(debut + 1, fin - debut - 1)), Nothing, String.Empty, Nothing, True, Nothing)

            End If

        Catch
        End Try
    End Sub
End Class
