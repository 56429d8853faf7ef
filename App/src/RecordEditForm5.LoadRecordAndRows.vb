' For a new record, this code fills the header editors from saved settings and looks up a client
' by document number, using the SqlClient reader when DataAccess.IsDirty is set and the OLE DB
' reader otherwise. It then either runs the normal load path or, when CopiedHeaderValues is
' present, copies 45 indexed header values through ApplySavedValues. That step ends in
' LoadGridRows, which joins Items13 into an ID list, queries matching article rows, appends them
' to the grid and marks them as added. When RecalculateOnLoad is set, rows are priced through
' RecalculateAmounts2 and CalculateRow, which share _unitPrice and Amount18 across rows.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variable Declarations"

    ''' <summary>
    ''' When set, stops LoadRecord from replacing SecondLookUpEdit with State01.ErgoIdDefault.
    ''' </summary>
    Private _keepSeller As Boolean
    ''' <summary>
    ''' Makes CalculateRow call ExportHelper.ReadAmounts even when the document, busy, totals and
    ''' line-count conditions are not met, because it is the last operand of an Or.
    ''' </summary>
    Public ForcePriceQuery As Boolean
    ''' <summary>
    ''' In CalculateRow, takes the price from the Articulos table instead of _unitPrice when amounts
    ''' were found, and keeps the existing price instead of zeroing it when none were found.
    ''' </summary>
    Public UseListPrice As Boolean
    ''' <summary>
    ''' Carries over between rows: it is reset to 0 only when CalculateRow skips the ReadAmounts
    ''' query.
    ''' </summary>
    Private _unitPrice As Decimal
    ''' <summary>
    ''' Turns on pricing in LoadGridRows and also keeps Items13 and CopiedHeaderValues from being
    ''' cleared afterwards.
    ''' </summary>
    Public RecalculateOnLoad As Boolean

#End Region 'Variable Declarations

#Region "Form Functions"

    ''' <summary>
    ''' Exits at once for existing records. Any exception in the steps below skips everything after
    ''' it, including the header copy and grid focus, and shows one alert.
    ''' </summary>
    Private Sub LoadRecord()
        Try
            If Not _isNewRecord2 Then Return
            StartDateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
            StartTimeEdit.EditValue = AppHelper.GetTimeOfDayText()
            ' A missing PresupAutoZone setting reads as False.
            FirstCheckEdit.Checked = CBool(DataAccess.SettingsKey.GetValue("PresupAutoZone", False))
            ' With no saved area, the region editor is left unset and the user is prompted to
            ' choose a sector instead.
            If DataAccess.SettingsKey.GetValue("PresupAutoArea", String.Empty).ToString.Length > 0 Then
                GridHelper.SetLookUpEditValue(RegionLookUp2, CStr(DataAccess.SettingsKey.GetValue("PresupAutoArea", String.Empty)), False)
                ConfigureLookupEditor(True)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("elija un sector"), 10000)
            End If

            Dim cmd As SqlClient.SqlDataReader
            Dim oleCmd As OleDb.OleDbDataReader
            Dim cliId As Integer = 0
            ' Single quotes in the document number are doubled so the value stays inside one
            ' string literal.
            _query = "select CliId, CliNombre, CliNroDoc, Activo from clientes " &
                    "where CliNroDoc='" & Replace(DataAccess.BuildQualifiedPath("TbRoot", "CliNroDoc"), "'", "''") & "'"
            ' Both branches behave the same. Only the first matching row is read, a read error
            ' leaves cliId at 0, and no match clears the phone and email editors.
            If DataAccess.IsDirty Then
                cmd = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _query, True)
                If cmd.HasRows Then
                    cmd.Read()
                    Try
                        cliId = CInt(cmd("CliId"))
                        PhoneTextEdit.Text = CStr(cmd("CliNombre"))
                        EmailTextEdit3.Text = CStr(cmd("CliNroDoc"))
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("Error al leer datos de DB" & ex.Message.ToString, 10000)
                    End Try
                Else
                    PhoneTextEdit.Text = String.Empty
                    EmailTextEdit3.Text = String.Empty
                End If
                ' The reader is closed on both the found and not-found paths.
                cmd.Close()
                cmd = Nothing
            Else
                oleCmd = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _query, True)
                If oleCmd.HasRows Then
                    oleCmd.Read()
                    Try
                        cliId = CInt(oleCmd("CliId"))
                        PhoneTextEdit.Text = CStr(oleCmd("CliNombre"))
                        EmailTextEdit3.Text = CStr(oleCmd("CliNroDoc"))
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("Error al leer datos de DB" & ex.Message.ToString, 10000)
                    End Try
                Else
                    PhoneTextEdit.Text = String.Empty
                    EmailTextEdit3.Text = String.Empty
                End If
                oleCmd.Close()
                oleCmd = Nothing
            End If

            ' A saved PresupAutoID takes precedence over the client found above. A non-numeric
            ' value makes Int32.Parse throw, which ends LoadRecord in the outer Catch.
            Dim savedId As String = CStr(DataAccess.SettingsKey.GetValue("PresupAutoID", String.Empty))
            If savedId = String.Empty Then
                If cliId > 0 Then
                    CategoryLookUp2.EditValue = cliId
                Else
                    CategoryLookUp2.EditValue = DBNull.Value
                End If
            Else
                CategoryLookUp2.EditValue = Int32.Parse(savedId)
            End If
            GridHelper.SetLookUpEditValue(CategoryLookUp, CStr(DataAccess.SettingsKey.GetValue("PresupAutoObs", String.Empty)), False)

            ' With copied values, the header comes from CopiedHeaderValues. Otherwise the normal load path
            ' fills it.
            If CopiedHeaderValues IsNot Nothing Then
                ' Only the copied-values path sets the title tag and applies the copied header,
                ' which in turn loads the grid rows.
                RenderTitleTag(True)
                ApplySavedValues()
            Else
                ' The load handler is called directly with empty sender and arguments.
                OnFormLoad(Nothing, Nothing)
                UpdateCaptions()
            End If


            ' Uses And, not AndAlso, so every operand is evaluated. The default seller applies
            ' only with active filters, on the SqlClient path, and when neither Flag30 nor
            ' _keepSeller is set.
            If FormLauncher.ActiveFilterCount > 0 And DataAccess.IsDirty And Not (Flag30 Or _keepSeller) Then
                ' The default is applied only when it parses to a positive integer.
                If AppHelper.ParseIntOrZero(State01.ErgoIdDefault) > 0 Then
                    SecondLookUpEdit.EditValue = State01.ErgoIdDefault
                End If
            End If
            MainGrid.Select()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error al leer datos de formulario" & ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Empty strings skip their editor, so a blank copied value never clears what LoadRecord
    ''' already set. Indexes 5 and 41 both target LookupEditor01, so a non-empty index 41 wins.
    ''' </summary>
    Private Sub ApplySavedValues()
        Try
            ' A CopiedHeaderValues list shorter than 45 entries throws at the first missing index. Fields
            ' set before that point keep their copied values.
            If CopiedHeaderValues(0).Length > 0 Then CategoryLookUp2.EditValue = Convert.ToInt32(CopiedHeaderValues(0))
            If CopiedHeaderValues(1).Length > 0 Then ProductSearchLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(1))
            ' Index 2 is assigned even when empty, unlike the other entries.
            NameTextEdit.EditValue = CopiedHeaderValues(2)

            UpdateFilterText()
            If CopiedHeaderValues(3).Length > 0 Then PhoneTextEdit.EditValue = CopiedHeaderValues(3)
            If CopiedHeaderValues(4).Length > 0 Then EmailTextEdit3.EditValue = CopiedHeaderValues(4)

            If CopiedHeaderValues(5).Length > 0 Then LookupEditor01.EditValue = Convert.ToInt32(CopiedHeaderValues(5))
            If CopiedHeaderValues(6).Length > 0 Then RegionLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(6))
            If CopiedHeaderValues(7).Length > 0 Then StatusLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(7))
            If CopiedHeaderValues(8).Length > 0 Then EmailTextEdit.EditValue = CopiedHeaderValues(8)
            If CopiedHeaderValues(9).Length > 0 Then TextEditor01.EditValue = CopiedHeaderValues(9)
            If CopiedHeaderValues(10).Length > 0 Then MemoEditor01.EditValue = CopiedHeaderValues(10)
            If CopiedHeaderValues(11).Length > 0 Then GroupLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(11))
            If CopiedHeaderValues(12).Length > 0 Then CategoryLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(12))
            If CopiedHeaderValues(13).Length > 0 Then RegionLookUp2.EditValue = Convert.ToInt32(CopiedHeaderValues(13))
            If CopiedHeaderValues(14).Length > 0 Then NoteTextEdit.EditValue = CopiedHeaderValues(14)

            If CopiedHeaderValues(15).Length > 0 Then ModelTextEdit.EditValue = CopiedHeaderValues(15)
            If CopiedHeaderValues(16).Length > 0 Then ColorTextEdit.EditValue = CopiedHeaderValues(16)
            If CopiedHeaderValues(17).Length > 0 Then BarcodeTextEdit.EditValue = CopiedHeaderValues(17)
            If CopiedHeaderValues(18).Length > 0 Then SkuTextEdit.EditValue = CopiedHeaderValues(18)
            If CopiedHeaderValues(19).Length > 0 Then ReferenceTextEdit.EditValue = CopiedHeaderValues(19)
            If CopiedHeaderValues(20).Length > 0 Then RemarksTextEdit.EditValue = CopiedHeaderValues(20)
            If CopiedHeaderValues(21).Length > 0 Then CodeTextEdit2.Text = CopiedHeaderValues(21)
            If CopiedHeaderValues(22).Length > 0 Then UnitPriceTextEdit.Text = CopiedHeaderValues(22)
            If CopiedHeaderValues(23).Length > 0 Then QuantityTextEdit2.Text = CopiedHeaderValues(23)
            If CopiedHeaderValues(24).Length > 0 Then DiscountTextEdit.Text = CopiedHeaderValues(24)
            If CopiedHeaderValues(25).Length > 0 Then TaxTextEdit.Text = CopiedHeaderValues(25)
            If CopiedHeaderValues(26).Length > 0 Then AmountTextEdit.Text = CopiedHeaderValues(26)

            If CopiedHeaderValues(27).Length > 0 Then EmailTextEdit2.EditValue = CopiedHeaderValues(27)
            If CopiedHeaderValues(28).Length > 0 Then ContactTextEdit.EditValue = CopiedHeaderValues(28)
            If CopiedHeaderValues(29).Length > 0 Then WidthTextEdit.EditValue = CopiedHeaderValues(29)
            If CopiedHeaderValues(30).Length > 0 Then LengthTextEdit.EditValue = CopiedHeaderValues(30)
            If CopiedHeaderValues(31).Length > 0 Then DepthTextEdit.EditValue = CopiedHeaderValues(31)
            If CopiedHeaderValues(32).Length > 0 Then SizeTextEdit.EditValue = CopiedHeaderValues(32)
            If CopiedHeaderValues(33).Length > 0 Then HeightTextEdit.EditValue = CopiedHeaderValues(33)
            If CopiedHeaderValues(34).Length > 0 Then WeightTextEdit.EditValue = CopiedHeaderValues(34)
            If CopiedHeaderValues(35).Length > 0 Then VolumeTextEdit.EditValue = CopiedHeaderValues(35)
            If CopiedHeaderValues(36).Length > 0 Then CommentMemoEdit.EditValue = CopiedHeaderValues(36)
            If CopiedHeaderValues(37).Length > 0 Then ObservationTextEdit.EditValue = CopiedHeaderValues(37)
            If CopiedHeaderValues(38).Length > 0 Then DueDateEdit.Text = CopiedHeaderValues(38)
            If CopiedHeaderValues(39).Length > 0 Then BillingLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(39))
            If CopiedHeaderValues(40).Length > 0 Then ThirdLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(40))
            If CopiedHeaderValues(41).Length > 0 Then LookupEditor01.EditValue = Convert.ToInt32(CopiedHeaderValues(41))

            If CopiedHeaderValues(42).Length > 0 Then LookUp1.EditValue = Convert.ToInt32(CopiedHeaderValues(42))
            If CopiedHeaderValues(43).Length > 0 Then LookUp2.EditValue = Convert.ToInt32(CopiedHeaderValues(43))
            If CopiedHeaderValues(44).Length > 0 Then ProfileLookUp.EditValue = Convert.ToInt32(CopiedHeaderValues(44))
            ' Reached only if all 45 entries were applied. Non-numeric text in any Convert.ToInt32
            ' entry also jumps to the alert, and no rows are loaded.
            LoadGridRows()
        Catch
            GridHelper.ShowTimedAlert(TranslationModule.Translate("No se pudo copiar el encabezado"), 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Joins Items13 with commas and drops the trailing one. For example, entries 12 and 15 give
    ''' "12,15," and then "12,15". An empty list gives an empty string, and so does a Nothing list,
    ''' through the Catch; LoadGridRows treats both as no selection.
    ''' </summary>
    Private Function BuildIdKey() As String
        Try
            Dim idList As String = String.Empty
            For index As Integer = 0 To Items13.Count - 1
                idList += Items13(index) & ","
            Next index
            If idList.Length > 0 Then
                idList = idList.Remove(idList.Length - 1, 1)
                Return idList
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function

#End Region 'Form Functions


#Region "Procesar Articulos Pedido"

    ''' <summary>
    ''' Each early Return still runs the Finally block, so totals and buttons are refreshed, and the
    ''' ID and header lists are cleared unless RecalculateOnLoad is set.
    ''' </summary>
    Public Sub LoadGridRows()
        Dim objectcriteria As String
        Dim dr As DataRow
        Try
            Dim dbrids As String = BuildIdKey()
            If dbrids.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Ningún pedido seleccionado"), TranslationModule.Translate("Error IDs"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Pending items are cleared only once at least one ID exists.
            _pendingItems.Clear()
            objectcriteria = String.Empty
            Try
                ' Each non-empty FormLauncher value adds one extra column followed by a comma, so
                ' the list joins directly before Id. For example, ProductCode and Remarks alone
                ' give "select PrArEnviarAyuda,RubId,Id, ArtId, ...".
                If FormLauncher.ProductCode.Length > 0 Then objectcriteria += "PrArEnviarAyuda,"
                If FormLauncher.ProductName.Length > 0 Then objectcriteria += "PrArUsarAyuda,"
                If FormLauncher.SupplierCode.Length > 0 Then objectcriteria += "PrArCompletarCodigo,"
                If FormLauncher.SupplierName.Length > 0 Then objectcriteria += "PrArPrecio2,"
                If FormLauncher.WarehouseCode.Length > 0 Then objectcriteria += "PrArPrecioDolar,"
                If FormLauncher.LocationCode.Length > 0 Then objectcriteria += "PrArNotaEntAutoSubRub,"
                If FormLauncher.BatchNumber.Length > 0 Then objectcriteria += "ItmComActualizarExist,"
                If FormLauncher.SerialNumber.Length > 0 Then objectcriteria += "ItmComPrecioDolar,"
                ' The empty Catch keeps any columns added before a failure and continues with the
                ' query.
                If FormLauncher.Remarks.Length > 0 Then objectcriteria += "RubId,"
            Catch
            End Try
            ' The branches differ only by the trailing semicolon on the OLE DB form. Either text
            ' is stored in DataAccess.ControlTypeName and run through DataAccess2.FillDataTable.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = "select " & objectcriteria & "Id, ArtId, ArtNombre, ArtNombreEsp, ArtCodigo, ArtDescuento, ArtPrecioDolar, ArtPrecioCosto, ArtPrecioCotizac, PresAutoId from PedidosArticulos where DbrId in (" & dbrids & ")"
            Else
                DataAccess.ControlTypeName = "select " & objectcriteria & "Id, ArtId, ArtNombre, ArtNombreEsp, ArtCodigo, ArtDescuento, ArtPrecioDolar, ArtPrecioCosto, ArtPrecioCotizac, PresAutoId from PedidosArticulos where DbrId in (" & dbrids & ");"
            End If
            Dim dt As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "table")
            If dt Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No se pudo obtener lista junto a tablas adicionales"), TranslationModule.Translate("Error de datos"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            For Each dr In dt.Rows
                ' Each fetched row is appended through the grid data source; existing rows are
                ' kept.
                MainGrid.DataSource.NewRow(dr)
            Next dr
            _isDirty = True
            If RecalculateOnLoad Then
                RecalculateAmounts2()
            End If
            ' Every grid row is marked as added, including rows that were already present.
            ' DataRow.SetAdded throws for a row not in the Unchanged state, which ends the loop in
            ' the Catch.
            For index As Integer = 0 To MainGridView.DataRowCount - 1
                dr = MainGridView.GetDataRow(index)
                dr.SetAdded()
            Next index
        Catch ex As Exception
            GridHelper.ShowTimedAlert("No se pudo obtener lista de artículos de pedido" & ex.Message.ToString, 10000)
        Finally
            ' Runs on every exit path, including the early returns above.
            CalculateTotals()
            RefreshButtons()
            ' Clearing here means a second call sees an empty Items13 and reports that no order is
            ' selected.
            If Not RecalculateOnLoad Then
                If Items13 IsNot Nothing Then Items13.Clear()
                If CopiedHeaderValues IsNot Nothing Then CopiedHeaderValues.Clear()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' EndUpdate sits in Finally so grid painting resumes even after an error. Errors are swallowed
    ''' and stop pricing at the failing row.
    ''' </summary>
    Private Sub RecalculateAmounts2()
        Try
            MainGrid.BeginUpdate()
            For rowHandle As Integer = 0 To MainGridView.DataRowCount - 1
                ' Moves focus through each row in turn, leaving it on the last data row.
                MainGridView.FocusedRowHandle = rowHandle
                ' Only rows with a quantity and a zero or empty price are priced, so prices already
                ' present are never overwritten here.
                If MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns("DbrCantidad")) IsNot DBNull.Value Then
                    If MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns("DbrCantidad")).ToString.Length > 0 Then
                        ' The zero test compares the cell value late-bound as an Object.
                        If AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecio2"))) OrElse MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecio2")) = 0 Then
                            CalculateRow(rowHandle)
                        End If
                    End If
                End If
            Next rowHandle
        Catch
        Finally
            MainGrid.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Writes PrArPrecio2, and sometimes PrArPrecioDolar and PrArCot, for one row. It reads
    ''' _unitPrice and Amount18 after passing them to ExportHelper.ReadAmounts, and resets both when
    ''' the query is skipped.
    ''' </summary>
    Private Sub CalculateRow(rowHandle As Integer)
        Try
            ' A row without an article ID gets a zero price and nothing else.
            If AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns("PrArId"))) Then
                MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecio2"), 0.0)
            Else
                Dim articleId As Integer = CInt(MainGridView.GetRowCellValue(rowHandle, MainGridView.Columns("PrArId")))
                ' And binds tighter than Or, so this reads as ((DocumentName non-empty Or IsBusy)
                ' And ShowTotals And LineCount > 0) Or ForcePriceQuery.
                If (DocumentName.Length > 0 Or FormLauncher.IsBusy) And FormLauncher.ShowTotals And FormLauncher.LineCount > 0 Or ForcePriceQuery Then
                    ' The ID from the product search editor is used only when it validates;
                    ' otherwise 0 is passed.
                    If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                        Number14 = CInt(ProductSearchLookUp.EditValue)
                    Else
                        Number14 = 0
                    End If
                    ' The typed Nothing command selects the ReadAmounts overload that matches the
                    ' active provider.
                    If DataAccess.IsDirty Then
                        ExportHelper.ReadAmounts(articleId, Number14, FormLauncher.LineCount, _unitPrice, Amount18, StartDateEdit.DateTime, CType(Nothing, SqlCommand), CType(Nothing, MemoEdit))
                    Else
                        ExportHelper.ReadAmounts(articleId, Number14, FormLauncher.LineCount, _unitPrice, Amount18, StartDateEdit.DateTime, CType(Nothing, OleDbCommand), CType(Nothing, MemoEdit))
                    End If
                Else
                    ' With both amounts at 0, the test below takes the list-price branch when
                    ' DocumentName is set, and the zeroing branch otherwise.
                    _unitPrice = 0
                    Amount18 = 0
                End If
                ' The price column name is built by suffixing DocumentName, so "B" reads
                ' ArtPrecio2B. Math.Round on a Decimal rounds half to even: 12.345 with two digits
                ' gives 12.34.
                If DocumentName.Length > 0 And _unitPrice = 0 And Amount18 = 0 Then
                    MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecio2"), Math.Round(DataAccess2.ExecuteScalarDecimal("select ArtPrecio2" & DocumentName & " from Articulos where ArtId=" & articleId.ToString & ""), CInt(FormLauncher.RoundingDigits)))
                ElseIf (DocumentName.Length > 0 Or FormLauncher.IsBusy) And (_unitPrice > 0 Or Amount18 > 0) Then
                    If Not UseListPrice Then
                        MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecio2"), Math.Round(_unitPrice, CInt(FormLauncher.RoundingDigits)))
                    Else
                        MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecio2"), Math.Round(DataAccess2.ExecuteScalarDecimal("select ArtPrecio2" & DocumentName & " from Articulos where ArtId=" & articleId.ToString & ""), CInt(FormLauncher.RoundingDigits)))
                    End If
                    MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecioDolar"), Amount18)
                    ' Number15 is passed as it stands; this method never sets it.
                    MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArCot"), ExportHelper.BuildReportSql(articleId, Number14, Number15, UseListPrice, StartDateEdit.DateTime))
                Else
                    ' No amounts were found: the price is zeroed unless UseListPrice is set, and
                    ' the dollar price always takes _defaultAmount.
                    If Not UseListPrice Then
                        MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecio2"), 0.0)
                    End If
                    MainGridView.SetRowCellValue(rowHandle, MainGridView.Columns("PrArPrecioDolar"), _defaultAmount)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("No se pudo procesar articulo de pedido" & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region 'Procesar Articulos Pedido
End Class 'RecordEditForm5
