' Bulk and single-row price tools, a tab-separated text export and a pole display for the
' GridViewOrder order grid. The bulk tools ask for a percentage and rewrite fProduct_Price on the
' selected non-group rows. The focused-row tools read a factor from the database for the row's
' product code, multiply it by the unsigned price to get a base cost, and write back either a new
' price or a new Fee_Inrate. The export builds an id list from every data row, loads those
' products, and writes a header line plus one line per row. OpenPoleDisplayPort must succeed
' before WriteToPoleDisplay can write anything, and on failure it clears _usePoleDisplay, which
' ConfirmSaveOnClose checks.
Imports System.IO
Imports System.Text

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set only by OpenPoleDisplayPort and stays Nothing until then; WriteToPoleDisplay writes
    ''' through it.
    ''' </summary>
    Private _poleDisplay As AlnoLin.IO.PoleDisplay
    ' The messages, the factor query's parts and the grid's column names of this window; their
    ' text is not in the source, so each holds its name.
    Private ReadOnly sKeyPercentPrompt As String = NameOf(sKeyPercentPrompt)
    Private ReadOnly sPercentPromptSuffix As String = NameOf(sPercentPromptSuffix)
    Private ReadOnly sKeyPercentTitle As String = NameOf(sKeyPercentTitle)
    Private ReadOnly sAdd_Percent As String = NameOf(sAdd_Percent)
    Private ReadOnly sKeyUpdateDone As String = NameOf(sKeyUpdateDone)
    Private ReadOnly sError As String = NameOf(sError)
    Private ReadOnly sMessageTitle As String = NameOf(sMessageTitle)
    Private ReadOnly sKeyPriceZeroValue As String = NameOf(sKeyPriceZeroValue)
    Private ReadOnly sKeyMarkupPrompt As String = NameOf(sKeyMarkupPrompt)
    Private ReadOnly sMarkupPromptSuffix As String = NameOf(sMarkupPromptSuffix)
    Private ReadOnly sKeyMarkupTitle As String = NameOf(sKeyMarkupTitle)
    Private ReadOnly sMarkupTitleSuffix As String = NameOf(sMarkupTitleSuffix)
    Private ReadOnly sDefaultMarkup As String = NameOf(sDefaultMarkup)
    Private ReadOnly sKeyNoProductSelected As String = NameOf(sKeyNoProductSelected)
    Private ReadOnly sKeyMarkupZeroValue As String = NameOf(sKeyMarkupZeroValue)
    Private ReadOnly sChangeCountPrefix As String = NameOf(sChangeCountPrefix)
    Private ReadOnly sChangeCountTitle As String = NameOf(sChangeCountTitle)
    Private ReadOnly sKeyNoSelection As String = NameOf(sKeyNoSelection)
    Private ReadOnly sKeyProductsNotFound As String = NameOf(sKeyProductsNotFound)
    Private ReadOnly sExportError As String = NameOf(sExportError)
    Private ReadOnly sFileNameSeparator As String = NameOf(sFileNameSeparator)
    Private ReadOnly sOwnedFormMenuName As String = NameOf(sOwnedFormMenuName)
    Private ReadOnly sKeyOwnedFormTitle As String = NameOf(sKeyOwnedFormTitle)
    Private ReadOnly sKeySaveChanges As String = NameOf(sKeySaveChanges)
    Private ReadOnly sKeySaveTitle As String = NameOf(sKeySaveTitle)
    Private ReadOnly sKeyPortNotSet As String = NameOf(sKeyPortNotSet)
    Private ReadOnly sKeyDisplayLine1 As String = NameOf(sKeyDisplayLine1)
    Private ReadOnly sKeyDisplayLine2 As String = NameOf(sKeyDisplayLine2)
    ''' <summary>
    ''' The factor query is joined in this order: sSqlFactorPrefix, then the qualified path built
    ''' from sDatabaseName and sFactorTable, then sSqlFactorWhere, then the row's product code.
    ''' </summary>
    Private ReadOnly sSqlFactorPrefix As String = NameOf(sSqlFactorPrefix)
    Private ReadOnly sDatabaseName As String = NameOf(sDatabaseName)
    Private ReadOnly sFactorTable As String = NameOf(sFactorTable)
    Private ReadOnly sSqlFactorWhere As String = NameOf(sSqlFactorWhere)
    Private ReadOnly fProduct_Code As String = NameOf(fProduct_Code)
    Private ReadOnly fProduct_Price As String = NameOf(fProduct_Price)
    Private ReadOnly fCost_Unit_Price As String = NameOf(fCost_Unit_Price)
    Private ReadOnly fOrderDetail_Price_Unsigned As String = NameOf(fOrderDetail_Price_Unsigned)
    Private ReadOnly fOrderDetail_Product_Code As String = NameOf(fOrderDetail_Product_Code)
    Private ReadOnly fOrderDetail_Value_Unsigned As String = NameOf(fOrderDetail_Value_Unsigned)
    Private ReadOnly fProduct_ExportCode As String = NameOf(fProduct_ExportCode)
    Private ReadOnly fKeyField As String = NameOf(fKeyField)
    Private ReadOnly fCodeField As String = NameOf(fCodeField)
    ''' <summary>
    ''' Fee_Tax and Fee_Inrate hold percentages: the pricing code divides each by 100 before using
    ''' it.
    ''' </summary>
    Private ReadOnly Fee_Tax As String = NameOf(Fee_Tax)
    Private ReadOnly Fee_Inrate As String = NameOf(Fee_Inrate)
    Private ReadOnly Fee_Outrate As String = NameOf(Fee_Outrate)

    Private Sub ApplyIncreaseToSelectedRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' HasSelectedRows decides whether to go on. When it returns False, no prompt is shown.
            If Not HasSelectedRows() Then Return
            'Tăng giá đồng loạt theo %
            Dim input As String = InputBox(TranslationModule.Translate(sKeyPercentPrompt) & sPercentPromptSuffix, TranslationModule.Translate(sKeyPercentTitle), sAdd_Percent, 300, 300)
            ' The typed percentage is rounded to 3 decimals and then turned into a fraction, so an
            ' answer of 10 becomes 0.1.
            Dim percent As Decimal = AppHelper.ParseRoundedDecimal(input, 3)
            percent = percent / 100
            Dim index As Integer
            ' Walks the selection by position. GetSelectedRows gives the row handles, and each
            ' handle here is read at position index.
            For index = 0 To GridViewOrder.SelectedRowsCount - 1
                Dim rowHandle As Integer = GridViewOrder.GetSelectedRows(index)
                ' Group rows carry no product price, so they are skipped.
                If Not GridViewOrder.IsGroupRow(rowHandle) Then
                    Dim price As Decimal = GridViewOrder.GetRowCellValue(rowHandle, GridViewOrder.Columns(fProduct_Price))
                    ' The price grows by its own fraction: 200 at 10% gives 200 + 20 = 220.
                    price = price + price * percent
                    ' The midpoint rounds away from zero, so 2.345 at 2 digits becomes 2.35 rather
                    ' than 2.34.
                    price = Math.Round(price, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    GridViewOrder.SetRowCellValue(rowHandle, GridViewOrder.Columns(fProduct_Price), price)
                End If
            Next
            GridHelper.ShowErrorAlert(TranslationModule.Translate(sKeyUpdateDone), 5000)
        Catch ex As Exception
            ' Any failure, including a cell value that will not convert to Decimal, stops the
            ' loop. Rows already changed keep their new price.
            GridHelper.ShowTimedAlert(sError & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ApplyCostMarkupToSelectedRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not HasSelectedRows() Then Return
            'Tăng giá chi phí bán hàng đồng loạt theo %
            Dim input As String = InputBox(TranslationModule.Translate(sKeyPercentPrompt) & sPercentPromptSuffix, TranslationModule.Translate(sKeyPercentTitle), sAdd_Percent, 300, 300)
            ' The percentage is parsed the same way as in ApplyIncreaseToSelectedRows. Here it
            ' raises the cost unit price instead of the sale price.
            Dim percent As Decimal = AppHelper.ParseRoundedDecimal(input, 3)
            percent = percent / 100
            Dim rowHandle, index As Integer
            Dim costPrice, salePrice As Decimal
            For index = 0 To GridViewOrder.SelectedRowsCount - 1
                rowHandle = GridViewOrder.GetSelectedRows(index)
                If Not GridViewOrder.IsGroupRow(rowHandle) Then
                    ''Tăng giá vốn
                    costPrice = GridViewOrder.GetRowCellValue(rowHandle, GridViewOrder.Columns(fCost_Unit_Price))
                    ' Cost 110 at 10% gives 121, which is then rounded away from zero.
                    costPrice = costPrice + costPrice * percent
                    costPrice = Math.Round(costPrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                    ''giá vốn changed -> tính giá bán theo giá vốn và % thuế
                    Dim taxRate As Decimal = AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(rowHandle, GridViewOrder.Columns(Fee_Tax)), 8)
                    ' The sale price is the raised cost divided by one plus the tax fraction. A
                    ' cost of 121 with Fee_Tax 10 gives 121 / 1.1 = 110. Only fProduct_Price is
                    ' written back to the row.
                    salePrice = AppHelper.ParseRoundedDecimal(costPrice, FormLauncher.RoundingDigits) / (1 + taxRate / 100)
                    ' This Math.Round uses the default to-even midpoint rule, unlike the cost line
                    ' above, so 2.345 at 2 digits gives 2.34.
                    salePrice = Math.Round(salePrice, FormLauncher.RoundingDigits)

                    GridViewOrder.SetRowCellValue(rowHandle, GridViewOrder.Columns(fProduct_Price), salePrice)
                End If
            Next
            GridHelper.ShowErrorAlert(TranslationModule.Translate(sKeyUpdateDone), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(sError & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' These menu handlers pass Nothing for sender and e; the methods they call do not read either
    ''' argument.
    ''' </summary>
    Private Sub OnRecalculateItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        FillSelectedRows(Nothing, Nothing)

    End Sub

    Private Sub OnIncreaseItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ApplyIncreaseToSelectedRows(Nothing, Nothing)

    End Sub
    Private Sub OnCostMarkupItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ApplyCostMarkupToSelectedRows(Nothing, Nothing)

    End Sub
    Private Sub OnReloadItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenLinkedRecord2(Nothing, Nothing)

    End Sub

    Private Sub RecalculatePriceOfFocusedRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Needs a product code on the focused row, and that row must not be a group row. Both
            ' tests run, because And does not short-circuit.
            If Not AppHelper.IsNullOrEmptyValue(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fProduct_Code))) And Not GridViewOrder.IsGroupRow(GridViewOrder.FocusedRowHandle) Then
                Dim unitPrice As Decimal = AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fOrderDetail_Price_Unsigned)), 8)
                Dim markup, baseCost As Decimal
                Dim inRate As Decimal = AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(Fee_Inrate)), 8)
                AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(Fee_Outrate)), 8)
                AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fProduct_Price)), 8)
                ' The product code is converted with CInt before it is appended, so a non-numeric
                ' code throws here and reaches the catch before any query runs.
                Dim factor As Decimal = DataAccess2.ExecuteScalarDecimal(sSqlFactorPrefix + DataAccess.BuildQualifiedPath(sDatabaseName, sFactorTable) + sSqlFactorWhere & CInt(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fProduct_Code))))
                ' The base cost is the unsigned unit price times the factor: price 2 with factor
                ' 50 gives 100.
                baseCost = unitPrice * factor
                ' Both tests guard the divisor used at the price line below. A Fee_Inrate of 100
                ' makes 1 - inRate/100 equal zero, just as a zero unit price does.
                If unitPrice = 0 Or (1 - inRate / 100) = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeyPriceZeroValue), TranslationModule.Translate(sMessageTitle), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                Else
                    ' CDec throws on an empty or non-numeric answer, including a cancelled box.
                    ' The catch then shows the error alert and the row is left as it was.
                    markup = CDec(InputBox(TranslationModule.Translate(sKeyMarkupPrompt) & sMarkupPromptSuffix, TranslationModule.Translate(sKeyMarkupTitle) & sMarkupTitleSuffix, sDefaultMarkup, 300, 300))
                    markup = markup / 100
                    ' New price = (base cost × (1 + markup)) / (unit price × (1 -
                    ' Fee_Inrate/100)). Base 100, markup 20, unit price 2 and Fee_Inrate 0 give
                    ' 120 / 2 = 60.
                    unitPrice = Math.Round(((markup * baseCost + baseCost) / (unitPrice * (1 - inRate / 100))), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                End If
                GridViewOrder.SetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fProduct_Price), unitPrice)
                ' The form returned by ServiceRegistry.GetAllocationForm3 reloads its editors
                ' after the grid cell has changed.
                ServiceRegistry.GetAllocationForm3().LoadEditors()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeyNoProductSelected), TranslationModule.Translate(sMessageTitle), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(sError & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ComputeMarkupFromFocusedRowPrice(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not AppHelper.IsNullOrEmptyValue(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fProduct_Code))) And Not GridViewOrder.IsGroupRow(GridViewOrder.FocusedRowHandle) Then
                'Tinh % dua vao gia ban
                Dim unitPrice As Decimal = AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fOrderDetail_Price_Unsigned)), 8)
                AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(Fee_Inrate)), 8)
                AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(Fee_Outrate)), 8)
                Dim salePrice As Decimal = AppHelper.ParseRoundedDecimal(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fProduct_Price)), 8)
                Dim markup, newRate As Decimal
                Dim factor As Decimal = DataAccess2.ExecuteScalarDecimal(sSqlFactorPrefix + DataAccess.BuildQualifiedPath(sDatabaseName, sFactorTable) + sSqlFactorWhere & CInt(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(fProduct_Code))))
                ' The base cost is formed the same way as in RecalculatePriceOfFocusedRow, from
                ' the unsigned price and the factor queried for the product code.
                Dim baseCost As Decimal = unitPrice * factor

                ' Unit price times sale price is the divisor below, so either one being zero ends
                ' the method with a message.
                If unitPrice = 0 Or salePrice = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeyMarkupZeroValue), TranslationModule.Translate(sMessageTitle), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                Else
                    markup = CDec(InputBox(TranslationModule.Translate(sKeyMarkupPrompt) & sMarkupPromptSuffix, TranslationModule.Translate(sKeyMarkupTitle) & sMarkupTitleSuffix, sDefaultMarkup, 300, 300))
                    markup = markup / 100
                    ' The target cost with markup is compared with unit price × sale price as a
                    ' fraction of the latter. Base 100, markup 20, unit price 2 and sale price 50
                    ' give (120 - 100) / 100 = 0.2. The fraction is rounded to RoundingDigits
                    ' before it is scaled.
                    newRate = Math.Round(((markup * baseCost + baseCost) - unitPrice * salePrice) / (unitPrice * salePrice), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    ' Scaling by -100 turns the fraction into a percentage with its sign flipped,
                    ' so 0.2 is stored in Fee_Inrate as -20.
                    newRate = newRate * -100
                    GridViewOrder.SetRowCellValue(GridViewOrder.FocusedRowHandle, GridViewOrder.Columns(Fee_Inrate), newRate)
                    ServiceRegistry.GetAllocationForm3().LoadEditors()
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeyNoProductSelected), TranslationModule.Translate(sMessageTitle), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(sError & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnPriceFromMarkupItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        RecalculatePriceOfFocusedRow(Nothing, Nothing)
    End Sub

    Private Sub OnMarkupFromPriceItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ComputeMarkupFromFocusedRowPrice(Nothing, Nothing)
    End Sub

    Private Sub OnShowChangeCountItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' The prefix, the id and a closing parenthesis are joined into the first argument.
            ' Nothing is shown unless a record id above zero is set, and any exception is
            ' swallowed.
            If Me._selectedId > 0 Then FormLauncher.ShowExportPreview(Me, sChangeCountPrefix & Me._selectedId.ToString & ")", sChangeCountTitle, String.Empty)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Returns a comma-separated list of product codes taken from every data row, not only the
    ''' selected ones. Empty codes, group rows and codes that are not above zero are skipped, so
    ''' codes 5, 0 and 12 give "5,12". With no usable row, or on any exception, it returns
    ''' String.Empty.
    ''' </summary>
    Private Function BuildSelectedCodeList() As String
        Try
            Dim result As String = String.Empty
            Dim rowHandle As Integer = 0
            Do While (rowHandle <= (Me.GridViewOrder.DataRowCount - 1))
                If (Not AppHelper.IsNullOrEmptyValue(Me.GridViewOrder.GetRowCellValue(rowHandle, Me.GridViewOrder.Columns(fProduct_Code))) And Not Me.GridViewOrder.IsGroupRow(rowHandle)) Then
                    If (Me.GridViewOrder.GetRowCellValue(rowHandle, Me.GridViewOrder.Columns(fProduct_Code)) > 0) Then
                        result = (result + (CInt(Me.GridViewOrder.GetRowCellValue(rowHandle, Me.GridViewOrder.Columns(fProduct_Code))) & ","))
                    End If
                End If
                rowHandle = (rowHandle + 1)
            Loop
            If (result.Length > 0) Then
                ' Drops the trailing comma that each appended code leaves behind.
                Return result.Substring(0, (result.Length - 1))
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub ExportRowsToTextFile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim codeList As String = Me.BuildSelectedCodeList
            ' An empty list, whether from no usable rows or from an exception in
            ' BuildSelectedCodeList, is reported as no selection.
            If (codeList.Length = 0) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeyNoSelection), TranslationModule.Translate(sMessageTitle), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                ' The id list is placed inside IN( ) as plain text. The query is stored in
                ' DataAccess.ControlTypeName, which is then passed to FillDataTable.
                DataAccess.ControlTypeName = ("SELECT * FROM admin_tblProducts WHERE id IN(" & codeList & ")")
                Dim productsTable As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "dt_tblProducts")
                If (productsTable Is Nothing) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeyProductsNotFound), TranslationModule.Translate(sMessageTitle), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Else
                    ' Gives the loaded table a primary key on fKeyField before rows are looked up
                    ' in it by product code below.
                    productsTable.PrimaryKey = New DataColumn() {productsTable.Columns(fKeyField)}
                    Dim fileName As String = AppHelper.ShowSaveFileDialog("eposeconnector.txt", Me.BuildExportFileName(1))
                    ' An empty name from the save dialog means nothing is written.
                    If (fileName.Length <> 0) Then
                        ' The file is written with the windows-1252 code page rather than the
                        ' StreamWriter default.
                        Dim fileEncoding As Encoding = Encoding.GetEncoding("windows-1252")
                        Dim fileStream As New FileStream(fileName, FileMode.Create)
                        Dim writer As New StreamWriter(CType(fileStream, Stream), fileEncoding)
                        Dim separator As String = ASCII.HT
                        ' The header line holds the start date text, start time text, job
                        ' description and NameTextEdit2 text, separated by tabs.
                        Dim line As String = Me.StartDateEdit.Text & separator & Me.StartTimeEdit.Text & separator & Me.txtDescriptionJob.Text & separator & Me.NameTextEdit2.Text
                        writer.WriteLine(line)
                        Dim rowHandle As Integer = 0
                        Do While (rowHandle <= (Me.GridViewOrder.DataRowCount - 1))
                            If (Not AppHelper.IsNullOrEmptyValue(Me.GridViewOrder.GetRowCellValue(rowHandle, fProduct_Code)) And Not Me.GridViewOrder.IsGroupRow(rowHandle)) Then
                                If (Me.GridViewOrder.GetRowCellValue(rowHandle, Me.GridViewOrder.Columns(fProduct_Code)) > 0) Then
                                    ' Each data line has seven tab-separated fields. The product's
                                    ' fProduct_ExportCode comes from the loaded table; the
                                    ' order-detail product code, unsigned price, product price,
                                    ' tax, Fee_Inrate and unsigned value come from the grid row.
                                    line = (SqlClauseBuilder.FindRowValue(productsTable, fProduct_ExportCode, CInt(Me.GridViewOrder.GetRowCellValue(rowHandle, fProduct_Code))) & separator & Me.GridViewOrder.GetRowCellValue(rowHandle, fOrderDetail_Product_Code) & separator)
                                    line = (line + (Me.GridViewOrder.GetRowCellValue(rowHandle, fOrderDetail_Price_Unsigned) & separator & Me.GridViewOrder.GetRowCellValue(rowHandle, fProduct_Price) & separator))
                                    line = (line + (Me.GridViewOrder.GetRowCellValue(rowHandle, Fee_Tax) & separator & Me.GridViewOrder.GetRowCellValue(rowHandle, Fee_Inrate) & separator & Me.GridViewOrder.GetRowCellValue(rowHandle, fOrderDetail_Value_Unsigned)))
                                    writer.WriteLine(line)
                                End If
                            End If
                            rowHandle = (rowHandle + 1)
                        Loop
                        ' The writer is never closed, so its buffer must be flushed into the file
                        ' stream before the stream is closed. Otherwise the last lines would be
                        ' lost.
                        writer.Flush()
                        fileStream.Flush()
                        fileStream.Close()
                        ' The finished file is opened through AppHelper.OpenFileWithSplash only
                        ' after the stream is closed.
                        AppHelper.OpenFileWithSplash(fileName)
                    End If
                End If
            End If
        Catch ex As Exception
            ' The raw sExportError and sMessageTitle values are shown here, not their
            ' translations.
            DevExpress.XtraEditors.XtraMessageBox.Show(sExportError + ex.Message.ToString, sMessageTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the suggested export file name. AppHelper.CombinePathSegments is called with an empty
    ''' first segment, and any failure returns String.Empty.
    ''' </summary>
    Private Function BuildExportFileName(ByVal number As Integer) As String
        Try
            Dim fileName As String = "E"
            ' After the leading "E", the start date is written as twelve digits: year, month, day,
            ' hour and minute.
            fileName &= Format(Me.StartDateEdit.DateTime, "yyyyMMddHHmm")
            fileName = fileName & Me.StartTimeEdit.Text.Replace(vbTab, String.Empty) & sFileNameSeparator
            ' Looks up the data-source row behind CategoryLookUp2's current key. If no category is
            ' chosen, the row is Nothing and the next line throws into the catch.
            Dim row As DataRowView = DirectCast(Me.CategoryLookUp2.Properties.GetDataSourceRowByKeyValue(Me.CategoryLookUp2.EditValue), DataRowView)
            ' The category code is right-padded with underscores to 12 characters, so "AB" becomes
            ' "AB" followed by ten underscores. Longer codes are not cut.
            fileName &= row.Item(fCodeField).ToString.PadRight(12, "_"c)
            ' The NameTextEdit2 text is left-padded with zeros to 6 characters, so "42" becomes
            ' "000042".
            fileName = fileName & Me.NameTextEdit2.Text.PadLeft(6, "0"c) & sFileNameSeparator
            ' Spaces in the product search text become underscores before
            ' AppHelper.RemoveFormattingChars is applied with the separator.
            fileName &= AppHelper.RemoveFormattingChars(Me.ProductSearchLookUp.Text.Replace(" "c, "_"c), sFileNameSeparator)
            fileName = AppHelper.CombinePathSegments(String.Empty, fileName)
            Return fileName
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub OnExportItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportRowsToTextFile(Nothing, Nothing)
    End Sub

    Private Sub OnInputModified(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both input handlers only mark the form as changed through _isDirty.
        _isDirty = True
    End Sub

    Private Sub OnInputTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenOwnedEditorForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A new RecordGridForm14 is built only when FormLauncher.ActivateOwnedForm returns
            ' False for sOwnedFormMenuName.
            If Not FormLauncher.ActivateOwnedForm(Me, sOwnedFormMenuName) Then
                ' An empty or non-numeric EditValue in LookUpSelector01 becomes -1 before it is
                ' passed to the new form.
                Dim selectedValue As Integer = DataAccess2.ToIntOrDefault(LookUpSelector01.EditValue, -1)
                Dim editorForm As New RecordGridForm14(fKeyField, TranslationModule.Translate(sKeyOwnedFormTitle), String.Empty, selectedValue, True, True, True, Me.LookUpSelector01, Nothing, Nothing)

                ' Making the new form owned by this form keeps it above this form and closes it
                ' together with this form.
                Me.AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both close paths run RecalculateRows without asking the user.
    ''' </summary>
    Private Sub OnCloseRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RecalculateRows()
    End Sub

    Private Sub OnCloseItemClick2(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        RecalculateRows()
    End Sub

    Private Sub ConfirmSaveOnClose(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Returning here still runs the Finally block, so the pole display is refreshed even
            ' when the grid has no data rows.
            If GridViewOrder.DataRowCount = 0 Then Return
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                ' The save prompt is shown only when the product lookup has passed validation and
                ' its value differs from OldEditValue.
                If ProductSearchLookUp.EditValue <> ProductSearchLookUp.OldEditValue Then
                    Dim dr As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeySaveChanges), TranslationModule.Translate(sKeySaveTitle), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    ' The default button is No. Only Yes runs RecalculateRows; No and Cancel both
                    ' leave the rows as they are.
                    If dr = Windows.Forms.DialogResult.Yes Then RecalculateRows()
                End If
            End If
        Catch

        Finally
            If _usePoleDisplay Then RefreshPoleDisplay()
        End Try
    End Sub

    Private Sub OpenPoleDisplayPort()
        Try
            ' If _poleDisplayPortName is Nothing, Length throws and the catch turns _usePoleDisplay off.
            If _poleDisplayPortName.Length > 0 Then
                ' The display object is created and its serial port name is set before
                ' OpenSerialPort is called.
                _poleDisplay = New AlnoLin.IO.PoleDisplay(AlnoLin.IO.PoleDisplays.VFD_LD220)
                _poleDisplay.SerialPort.PortName = _poleDisplayPortName
                _poleDisplay.OpenSerialPort()
            Else
                ' An empty port name turns off _usePoleDisplay and shows a warning once, so later
                ' close paths skip the display.
                _usePoleDisplay = False
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(sKeyPortNotSet), TranslationModule.Translate(sMessageTitle), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
            ' Any failure opening the port turns off _usePoleDisplay, so the close path skips the display
            ' refresh.
            _usePoleDisplay = False
        End Try
    End Sub

    ''' <summary>
    ''' Fits text to exactly 20 characters in upper case. "Hello" becomes "HELLO" followed by 15
    ''' spaces, and longer text is cut after 20 characters. A Nothing value throws on Length, so
    ''' String.Empty is returned.
    ''' </summary>
    Private Function PadToDisplayWidth(ByVal value As String) As String
        Try
            If value.Length > 20 Then
                value = value.Substring(0, 20)
            Else
                value = value.PadRight(20, " "c)
            End If
            Return (value.ToUpper)
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub WriteToPoleDisplay()
        Try
            ' Checks only the port name, not _poleDisplay. If the port was never opened, Write
            ' throws and the empty catch swallows the failure.
            If _poleDisplayPortName.Length > 0 Then
                ' Two translated lines are sent, each cut or padded to the 20-character display
                ' width; the first Write call is given 1 and the second 2.
                Me._poleDisplay.Write(1, 1, PadToDisplayWidth(TranslationModule.Translate(sKeyDisplayLine1)))
                Me._poleDisplay.Write(2, 1, PadToDisplayWidth(TranslationModule.Translate(sKeyDisplayLine2)))
            End If
        Catch
        End Try
    End Sub

End Class
