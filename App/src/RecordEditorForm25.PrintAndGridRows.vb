' Prints payment receipts and handles the item grid and customer fields of a record editor form.
' PrintReports loads five tables for one payment through either a SQL Server or an OLE DB adapter,
' depending on DataAccess.IsDirty, and links them with relations. For each copy it then either
' hands the data set to a PrintReport object or, when the template name ends in "_RTL", binds a
' freshly loaded XtraReport layout, prints it and exports it to PDF. Grid handlers fill currency
' details from a stored procedure and validate each row for a nonzero rate, a consistent id and no
' duplicate id. Customer changes pull contact, country and currency values into editors before
' RecalculateTotal, and most edit handlers set the shared dirty flag.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports AlnoLin.Printing

Partial Public NotInheritable Class RecordEditorForm25
    Inherits XtraForm

#Region "My Variables"
    ''' <summary>
    ''' When True, PrintReports writes the whole receipt data set to an XML file in the startup
    ''' folder before each copy is printed.
    ''' </summary>
    Private debugLogs As Boolean
    ''' <summary>
    ''' Set to True by the customer, date and edit handlers in this file; nothing here resets it to
    ''' False.
    ''' </summary>
    Private dirty As Boolean

    ''' <summary>
    ''' Passed with categoriesList to GridHelper.CollectAndDeleteSelectedRows when rows are deleted;
    ''' neither is assigned in this file.
    ''' </summary>
    Private billId As String
    Private categoriesList As List(Of String)

#End Region

#Region "Shared Functions"
    ''' <summary>
    ''' Returns the outcome of the last print or export call made, or False when the payment has no
    ''' master row, no copy is made, or an exception reaches the outer Catch. ShowWarning only
    ''' governs the messages for failures inside a single copy's print or export; every other error
    ''' is always shown.
    ''' </summary>
    Private Function PrintReports(ByVal masterId As Integer, ByVal ShowWarning As Boolean) As Boolean
        Dim printed As Boolean
        Try
            Dim receiptDataSet As New DataSet
            Dim receiptPrintReport As PrintReport
            Dim receiptAdapter As SqlDataAdapter
            Dim receiptOleDbAdapter As OleDbDataAdapter

            ' Both branches run the same five queries in the same order and fill the same table
            ' names, so everything after this If does not depend on the provider.
            If DataAccess.IsDirty Then
                DataAccess.ReopenConnection(DataAccess.Connection)
                ' The adapter gets a connection string rather than an open connection, so each
                ' Fill manages its own connection; the later fills reuse the same SelectCommand by
                ' replacing its CommandText.
                receiptAdapter = New SqlDataAdapter(BuildPageKey(masterId), DataAccess.ConnectionString)
                receiptDataSet = New DataSet
                receiptAdapter.Fill(receiptDataSet, "dtPaymentMaster")
                ' The detail rows are keyed by the payment's DownPayment value, read by a separate
                ' scalar query, not by masterId itself.
                receiptAdapter.SelectCommand.CommandText = BuildPageLink(DataAccess2.ExecuteScalarInt("Select DownPayment From PaymentsMaster Where PaymentId=" & masterId.ToString & CallerVerifier.GetString2(-1144051193)))
                receiptAdapter.Fill(receiptDataSet, "dtPaymentDetails")
                ' The report settings row is chosen by the ReportId stored on the payment, so each
                ' payment can carry its own template, copy count and printers.
                receiptAdapter.SelectCommand.CommandText = BuildQueryKey(DataAccess2.ExecuteScalarInt("Select ReportId From PaymentsMaster Where PaymentId=" & masterId.ToString & CallerVerifier.GetString2(-1144051193)))
                receiptAdapter.Fill(receiptDataSet, "dtPrintReportInfo")
                ' The printer table is keyed by masterId and may hold several rows, which is why
                ' it alone is handled row by row below.
                receiptAdapter.SelectCommand.CommandText = BuildCacheKey(masterId)
                receiptAdapter.Fill(receiptDataSet, "dtPrinterInfo")
                receiptAdapter.SelectCommand.CommandText = GetConfigSummary()
                receiptAdapter.Fill(receiptDataSet, "dtCompanyInfo")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                receiptOleDbAdapter = New OleDbDataAdapter(BuildPageKey(masterId), DataAccess2.ConnectionString)
                receiptDataSet = New DataSet
                receiptOleDbAdapter.Fill(receiptDataSet, "dtPaymentMaster")
                receiptOleDbAdapter.SelectCommand.CommandText = BuildPageLink(DataAccess2.ExecuteScalarInt("Select DownPayment From PaymentsMaster Where PaymentId=" & masterId.ToString & CallerVerifier.GetString2(-1144051193)))
                receiptOleDbAdapter.Fill(receiptDataSet, "dtPaymentDetails")
                receiptOleDbAdapter.SelectCommand.CommandText = BuildQueryKey(DataAccess2.ExecuteScalarInt("Select ReportId From PaymentsMaster Where PaymentId=" & masterId.ToString & CallerVerifier.GetString2(-1144051193)))
                receiptOleDbAdapter.Fill(receiptDataSet, "dtPrintReportInfo")
                receiptOleDbAdapter.SelectCommand.CommandText = BuildCacheKey(masterId)
                receiptOleDbAdapter.Fill(receiptDataSet, "dtPrinterInfo")
                receiptOleDbAdapter.SelectCommand.CommandText = GetConfigSummary()
                receiptOleDbAdapter.Fill(receiptDataSet, "dtCompanyInfo")
            End If
            ' Only the master table is checked. The details, report info and company info tables
            ' are read at Rows(0) below, so an empty one raises an exception that ends up in the
            ' outer Catch.
            If receiptDataSet.Tables("dtPaymentMaster").Rows.Count = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142078299)), TranslationModule.Translate(CallerVerifier.GetString2(-1144043329)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' Replaces nulls with defaults in the single row of each one-row table so that the
            ' CStr and CBool reads of its columns further down do not meet DBNull.
            DataAccess.FillNullColumnsWithDefaults(receiptDataSet.Tables("dtPaymentMaster").Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(receiptDataSet.Tables("dtPaymentDetails").Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(receiptDataSet.Tables("dtPrintReportInfo").Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(receiptDataSet.Tables("dtCompanyInfo").Rows(0), False)
            For Each _checkRow In receiptDataSet.Tables("dtPrinterInfo").Rows
                DataAccess.FillNullColumnsWithDefaults(_checkRow, False)
            Next

            ' Three relations link the master row to its details, its report settings and its
            ' printer rows so the report can reach them from the master. Adding a relation fails
            ' if the paired columns differ in type, and that failure also lands in the outer
            ' Catch.
            Dim relation As DataRelation
            Dim parentColumns As DataColumn() = New DataColumn() {receiptDataSet.Tables("dtPaymentMaster").Columns(CallerVerifier.GetString2(-1142077956))}
            Dim childColumns As DataColumn() = New DataColumn() {receiptDataSet.Tables("dtPaymentDetails").Columns(CallerVerifier.GetString2(-1144101327))}
            relation = New DataRelation(CallerVerifier.GetString2(-1142078002), parentColumns, childColumns)
            receiptDataSet.Relations.Add(relation)
            parentColumns = New DataColumn() {receiptDataSet.Tables("dtPaymentMaster").Columns(CallerVerifier.GetString2(-1143971049))}
            childColumns = New DataColumn() {receiptDataSet.Tables("dtPrintReportInfo").Columns(CallerVerifier.GetString2(-1143971049))}
            relation = New DataRelation(CallerVerifier.GetString2(-1143970620), parentColumns, childColumns)
            receiptDataSet.Relations.Add(relation)
            parentColumns = New DataColumn() {receiptDataSet.Tables("dtPaymentMaster").Columns(CallerVerifier.GetString2(-1144101327))}
            childColumns = New DataColumn() {receiptDataSet.Tables("dtPrinterInfo").Columns(CallerVerifier.GetString2(-1142120713))}
            relation = New DataRelation(CallerVerifier.GetString2(-1143873357), parentColumns, childColumns)
            receiptDataSet.Relations.Add(relation)

            Dim printDocument As XtraReport
            Dim paymentReportTemplateFileName As String
            Dim CopyDescriptionS As String
            Dim IsRtl As Boolean = False
            ' FileFolder holds the template file name. A name ending in "_RTL" takes the
            ' XtraReport path; any other name, including an empty one, takes the PrintReport path.
            paymentReportTemplateFileName = CStr(receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("FileFolder"))
            If (paymentReportTemplateFileName.Length > 0) Then
                If (paymentReportTemplateFileName.EndsWith("_RTL")) Then
                    IsRtl = True
                End If
            End If
            If (Not IsRtl) Then
                ' The PrintReport path sends each copy to the first printer only, with one copy
                ' per call, and Print runs once per loop pass.
                receiptPrintReport = New PrintReport
                receiptPrintReport.PrintToFile = False
                receiptPrintReport.FileNameToPrint = String.Empty
                receiptPrintReport.PrintToPrinter1 = True
                receiptPrintReport.PrintToPrinter2 = False
                ' A PrintReceipt value of False sets NoPrintingAnyReport, so the loop still runs
                ' but the report object is told not to print.
                receiptPrintReport.NoPrintingAnyReport = Not receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("PrintReceipt")
                receiptPrintReport.NumberΟfCopies = 1
                receiptPrintReport.ReportFileNames = New String() {receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("FileFolder")}
                ' Copies sets the number of passes. With Copies = 3 the loop reads the
                ' copy-description and Printer columns with suffixes 1, 2 and 3 in turn. A value
                ' of 0 skips the loop, so printed stays False.
                For rec As Object = 1 To receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("Copies")
                    ' The copy's description goes into the master row so the printed receipt shows
                    ' which copy it is; BeginEdit and EndEdit wrap the change as a single edit.
                    receiptDataSet.Tables("dtPaymentMaster").Rows(0).BeginEdit()
                    receiptDataSet.Tables("dtPaymentMaster").Rows(0)("CopyDescription") = receiptDataSet.Tables("dtPrintReportInfo").Rows(0)(CallerVerifier.GetString2(-1144747332) & rec.ToString)
                    receiptDataSet.Tables("dtPaymentMaster").Rows(0).EndEdit()
                    receiptPrintReport.CopyDescriptions = New String() {receiptDataSet.Tables("dtPrintReportInfo").Rows(0)(CallerVerifier.GetString2(-1144747332) & rec.ToString)}
                    ' The Printer column for this copy holds an alias, and ResolveAlias turns it
                    ' into the printer name that is used.
                    receiptPrintReport.PrintingPrinters = New String() {AppHelper.ResolveAlias(CStr(receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("Printer" & rec.ToString)))}
                    If debugLogs Then
                        AppHelper.SaveDataSetAsXml(receiptDataSet, AppHelper.CombinePathSegments(Application.StartupPath, "PaymentReceiptprintLog" & rec.ToString & "Type1.xml"), False)
                    End If
                    ' printed is overwritten on every pass, so only the last copy's result is
                    ' returned.
                    printed = receiptPrintReport.Print(receiptDataSet)
                Next
            Else
                Dim additionalInvoiceInfo As String
                Dim footerString As String = String.Empty
                Dim InvoiceNumberDesc As String = CStr(receiptDataSet.Tables("dtPaymentDetails").Rows(0)("InvoicDesc"))
                ' The layout is loaded once here only to check that the template exists. When it
                ' returns Nothing, no copy is printed and the function returns False.
                printDocument = GridHelper.LoadReportLayout(paymentReportTemplateFileName, False)
                If (Not printDocument Is Nothing) Then
                    For rec As Object = 1 To receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("Copies")
                        receiptDataSet.Tables("dtPaymentMaster").Rows(0).BeginEdit()
                        receiptDataSet.Tables("dtPaymentMaster").Rows(0)("CopyDescription") = receiptDataSet.Tables("dtPrintReportInfo").Rows(0)(CallerVerifier.GetString2(-1144747332) & rec.ToString)
                        receiptDataSet.Tables("dtPaymentMaster").Rows(0).EndEdit()
                        ' Commits the copy-description edit before the report is bound, so the
                        ' data set has no pending changes when printing starts.
                        receiptDataSet.AcceptChanges()
                        If debugLogs Then
                            AppHelper.SaveDataSetAsXml(receiptDataSet, AppHelper.CombinePathSegments(Application.StartupPath, "PaymentReceiptprintLog" & rec.ToString & "Type1.xml"), False)
                        End If
                        ' The layout is loaded again for every copy, so each copy gets a new
                        ' report bound to the data set's current state.
                        printDocument = GridHelper.LoadReportLayout(paymentReportTemplateFileName, False)
                        printDocument.DataSource = receiptDataSet
                        Dim PrinterName As String = AppHelper.ResolveAlias(CStr(receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("Printer" & rec.ToString.Trim)))
                        CopyDescriptionS = CStr(receiptDataSet.Tables("dtPrintReportInfo").Rows(0)(CallerVerifier.GetString2(-1143759072) & rec.ToString.Trim))
                        ' An empty printer name skips printing for this copy, but the export
                        ' branch below still runs.
                        If (PrinterName.Length > 0) Then
                            Try
                                printed = ReportHelper.PrintReport(printDocument, PrinterName, False)
                            Catch ex As Exception
                                If (ShowWarning) Then
                                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                                printed = False
                            End Try
                        End If
                        ' PDF export depends on the second character of FormLauncher.CodeChars. In
                        ' any other case a translated alert shows for 10000 ms, that is 10
                        ' seconds, on every copy.
                        If (CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506)) Then
                            If (CopyDescriptionS.Length > 0) Then
                                Try
                                    ' A missing archive folder only produces a message. The export
                                    ' is still attempted, and if it fails, the Catch below handles
                                    ' it.
                                    If (Not Directory.Exists(CopyDescriptionS)) Then
                                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143971656)), CopyDescriptionS), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                    ' The archive file name is built from the data set, the folder
                                    ' and the copy number. CByte accepts only 0 to 255, so a
                                    ' larger copy number raises an exception that the Catch below
                                    ' handles.
                                    Dim archiveName As String = ReportContext.PrintState.GeneratePdfArchive(receiptDataSet, CopyDescriptionS, CByte(rec))
                                    ' footerString is declared outside the loop, so once it is set
                                    ' for one copy it stays set for later copies. And evaluates
                                    ' both operands, so IsExpired is read even when the
                                    ' description is empty.
                                    If (MainMenuHelper.IsExpired And InvoiceNumberDesc.Length > 0) Then
                                        footerString = archiveName.Replace("AccountingMethodMemo", "InvoiceTypeSa")
                                    End If
                                    ' A per-copy flag decides whether the detail row's
                                    ' AdditionalInvoiceInfo is passed to the export; without it an
                                    ' empty string is passed.
                                    Dim IncludeSignatureAndStampImage As Boolean = CBool(receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("IncludeSignatureAndStampImage" & rec.ToString.Trim))
                                    If (IncludeSignatureAndStampImage) Then
                                        additionalInvoiceInfo = CStr(receiptDataSet.Tables("dtPaymentDetails").Rows(0)("AdditionalInvoiceInfo"))
                                    Else
                                        additionalInvoiceInfo = String.Empty
                                    End If
                                    Dim copyDescriptionAdditional As String = CStr(receiptDataSet.Tables("dtPrintReportInfo").Rows(0)("CopyDescriptionAdditional" & rec.ToString.Trim))
                                    ' The export result replaces the print result for this copy,
                                    ' so a failed print followed by a good export reports True.
                                    printed = ReportHelper.ExportReportToPdf(Me, printDocument, archiveName, False, additionalInvoiceInfo, copyDescriptionAdditional, True, footerString, InvoiceNumberDesc, Nothing)
                                Catch ex As Exception
                                    If (ShowWarning) Then
                                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                    printed = False
                                End Try
                            End If
                        Else
                            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143873412)), 10000)
                        End If
                    Next
                End If
            End If
            Return printed
        Catch ex As Exception
            ' The function has no Return here, so after the message it returns False, the default
            ' value of Boolean.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region

#Region "Form Functions"

#Region "Lookups"
    ''' <summary>
    ''' While _applyFilter is set, the ProductLookup popup only lists rows whose Active column
    ''' equals DataAccess.ExportFolderName; otherwise the filter is removed. Any exception is
    ''' ignored, and the filter then stays as it was.
    ''' </summary>
    Private Sub UpdateActiveFilter()
        Try
            If _applyFilter Then
                ProductLookup.Properties.View.ActiveFilterString = "[Active] = " + DataAccess.ExportFolderName
            Else
                ProductLookup.Properties.View.ActiveFilterString = String.Empty
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Empty handler; attaching it to an event has no effect.
    ''' </summary>
    Private Sub OnNoopEvent(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

#Region "Current Row"
    Private Sub OnNoopRowEvent(ByVal sender As Object, ByVal e As EventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Current Cell Changed"
    ''' <summary>
    ''' Runs when the customer lookup changes. It marks the form dirty and then either fills the
    ''' editors from the selected customer's Customers row, one scalar query per field, or clears
    ''' them when the lookup is not valid.
    ''' </summary>
    Private Sub RefreshSelectedInfo(ByVal sender As Object, ByVal e As EventArgs)
        Try
            dirty = True
            If GridHelper.ValidateSearchLookUpEdit(ProductLookup, String.Empty, False, False) Then
                ' A valid lookup with an empty value leaves every editor as it was.
                If ProductLookup.EditValue.ToString.Length > 0 Then
                    PriceEditor.Text = DataAccess2.ExecuteScalarString("Select Address From Customers Where CustomerId=" & ProductLookup.EditValue.ToString)
                    DiscountEditor.Text = DataAccess2.ExecuteScalarString("Select Tel1 From Customers Where CustomerId=" & ProductLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                    Phone2Editor.Text = DataAccess2.ExecuteScalarString("Select Tel2 From Customers Where CustomerId=" & ProductLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                    TaxEditor.Text = DataAccess2.ExecuteScalarString("Select AcctNum From Customers Where CustomerId=" & ProductLookup.EditValue.ToString)
                    Dim Country As Integer = DataAccess2.ExecuteScalarInt("Select CountryId From Customers Where CustomerId=" & ProductLookup.EditValue.ToString & CallerVerifier.GetString2(-1144253922))
                    ' A CountryId of 0 or below, such as a missing country, clears the country
                    ' text instead of querying Countries.
                    If Country > 0 Then
                        CountryEditor.Text = DataAccess2.ExecuteScalarString("Select CountryNameEng From Countries Where CountryId=" & Country.ToString & CallerVerifier.GetString2(-1144100262))
                    Else
                        CountryEditor.Text = String.Empty
                    End If
                    ' The currency id is read as a Decimal and assigned straight to the currency
                    ' editor's EditValue.
                    GetSearchEdit.EditValue = DataAccess2.ExecuteScalarDecimal("Select CurrencyId From Customers Where CustomerId=" & ProductLookup.EditValue.ToString)
                End If
            Else
                PriceEditor.Text = String.Empty
                DiscountEditor.Text = String.Empty
                CountryEditor.Text = String.Empty
                Phone2Editor.Text = String.Empty
                TaxEditor.Text = String.Empty
                ' The currency editor is reset to 0 rather than to Nothing when no valid customer
                ' is selected.
                GetSearchEdit.EditValue = 0
            End If

        Catch ex As Exception
        Finally
            ' This is in Finally, so the total is recalculated even when a customer query throws.
            RecalculateTotal()
        End Try
    End Sub
#End Region

#Region "Add Row"
    Private Sub OnAddRowClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Adds a row to the items grid; OnInitNewRow then sets its ValueType to 0.
        ItemsView.AddNewRow()
    End Sub
#End Region

#Region "Keys"
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)

        ' Delete calls DeleteSelected, not OnDeleteClick, so the confirmation dialog in
        ' OnDeleteClick is not shown for the key.
        If e.KeyCode = Keys.Delete Then
            DeleteSelected(Nothing, Nothing)
        End If

    End Sub
#End Region

#Region "Delete record"
    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Only Yes continues. No, Cancel or closing the dialog leave the rows, and No is the
            ' default button.
            Dim response As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If response <> DialogResult.Yes Then
                Exit Sub
            End If
            ' The helper deletes the selected grid rows using categoriesList and billId; any
            ' exception is swallowed and no message is shown.
            GridHelper.CollectAndDeleteSelectedRows(ItemsView, categoriesList, billId)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Select All"
    Private Sub OnSelectAllClick(ByVal sender As Object, e As EventArgs)
        ItemsView.SelectAll()
    End Sub
#End Region

#Region "Clear Selection"
    Private Sub OnClearSelectionClick(ByVal sender As Object, e As EventArgs)
        ItemsView.ClearSelection()
    End Sub
#End Region

#Region "Cell Value Changed"
    ''' <summary>
    ''' Acts on the changed column: Amount triggers a reload, CurrencyDescription fills currency
    ''' fields and JournalDate compares dates.
    ''' </summary>
    Private Sub OnCellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles ItemsView.CellValueChanged

        Try
            If (e.Column.Name = "Amount") Then

                ' ResetDetails does nothing but call LoadEditValue.
                ResetDetails()

            ElseIf (e.Column.Name = "CurrencyDescription") Then

                Dim reader As SqlDataReader
                Dim dtReader As OleDbDataReader
                ' The stored procedure gets the currency id from the edited row's cell, and only
                ' the first row of its result is used.
                Dim sqlQuery As String = "Exec dbo.usp_GetSingleCurrency " & ItemsView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) & CallerVerifier.GetString2(-1144100262)
                ' Chooses the provider with the same flag as PrintReports; both branches copy the
                ' same four values into the row.
                If DataAccess.IsDirty Then
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlQuery, True)
                    ' If the procedure returns no rows, Rate and the other cells keep their old
                    ' values.
                    If reader.HasRows Then
                        reader.Read()
                        ItemsView.SetRowCellValue(e.RowHandle, "Rate", reader("Rate"))
                        ItemsView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453), reader(CallerVerifier.GetString2(-1144223382)))
                        ItemsView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835394), reader(CallerVerifier.GetString2(-1144102876)))
                        ItemsView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144223682), reader(CallerVerifier.GetString2(-1144223682)))
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    dtReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlQuery, True)
                    If dtReader.HasRows Then
                        dtReader.Read()
                        ItemsView.SetRowCellValue(e.RowHandle, "Rate", dtReader("Rate"))
                        ItemsView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453), dtReader(CallerVerifier.GetString2(-1144223382)))
                        ItemsView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835394), dtReader(CallerVerifier.GetString2(-1144102876)))
                        ItemsView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144223682), dtReader(CallerVerifier.GetString2(-1144223682)))
                    End If
                    dtReader.Close()
                    dtReader = Nothing

                End If
            ElseIf (e.Column.Name = "JournalDate") Then
                ' Only warns when the row's date is later than the form date; the entered value is
                ' kept.
                If Not ItemsView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453)) Is DBNull.Value Then
                    If (ItemsView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453)) > DateEditor.DateTime) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142077534)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Calculate Payments"
    ''' <summary>
    ''' The Try block is empty, so the call reduces to LoadEditValue in Finally.
    ''' </summary>
    Private Sub ResetDetails()

        Try

        Catch ex As Exception
        Finally
            LoadEditValue()
        End Try

    End Sub

#End Region

#End Region

#Region "Not Events"
    Private Sub OnInvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs)
        ' NoAction stops the grid's own error dialog, so the column errors set in OnValidateRow
        ' are the only feedback for an invalid row.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

#End Region

#Region "Row Validating"
    Private Sub OnInitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles ItemsView.InitNewRow
        Try
            ' During InitNewRow the focused handle is the new row, so ValueType starts at 0 on
            ' every added row.
            ItemsView.SetRowCellValue(ItemsView.FocusedRowHandle, ItemsView.Columns("ValueType"), 0)
        Catch ex As Exception

        End Try
    End Sub
#Region "Validate Row"
    ''' <summary>
    ''' Runs the checks in order: two required columns, a nonzero Rate, a cross-check between the id
    ''' column and a count from the database, and finally a duplicate id check. Each failure sets
    ''' e.Valid to False and adds a column error.
    ''' </summary>
    Private Sub OnValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles ItemsView.ValidateRow
        Dim gridTmp As GridView
        Dim clm As GridColumn
        Dim valueReceived As Decimal
        Dim methodCount As Integer
        Try
            gridTmp = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(gridTmp, CallerVerifier.GetString2(-1144824569), e, True)
            GridHelper.ValidateColumnNotEmpty(gridTmp, "Rate", e, True)
            clm = gridTmp.Columns("Rate")
            ' Without a Rate column the method exits early, so the count and duplicate checks are
            ' skipped.
            If clm Is Nothing Then
                Exit Sub
            End If

            ' A DBNull Rate makes CDec throw. The empty Catch then ends validation with only the
            ' checks done so far.
            valueReceived = CDec(gridTmp.GetRowCellValue(e.RowHandle, clm))
            If valueReceived = 0 Then
                e.Valid = False
                gridTmp.SetColumnError(clm, TranslationModule.Translate(CallerVerifier.GetString2(-1144224798)))
            End If

            ' methodCount stays 0 when the row's value is DBNull, because no query runs.
            If Not gridTmp.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144824569)) Is DBNull.Value Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142077673) & gridTmp.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144824569)) & CallerVerifier.GetString2(-1144100262)
                methodCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If

            ' The id must be present exactly when the count is nonzero. For example, a count of 2
            ' with no id fails, and so does a count of 0 with id 5.
            If gridTmp.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) Is DBNull.Value And methodCount <> 0 Then
                e.Valid = False
                gridTmp.SetColumnError(gridTmp.Columns(CallerVerifier.GetString2(-1144824569)), TranslationModule.Translate(CallerVerifier.GetString2(-1142077267)))
            ElseIf (Not gridTmp.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) Is DBNull.Value) And methodCount = 0 Then
                e.Valid = False
                gridTmp.SetColumnError(gridTmp.Columns(CallerVerifier.GetString2(-1144824569)), TranslationModule.Translate(CallerVerifier.GetString2(-1142077410)))
            End If

            ' An id that already appears in another data row marks this row invalid.
            If Not gridTmp.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) Is DBNull.Value Then
                If CountMatchingRows(CInt(gridTmp.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629))), e.RowHandle) > 0 Then
                    e.Valid = False
                    gridTmp.SetColumnError(gridTmp.Columns(CallerVerifier.GetString2(-1144454629)), TranslationModule.Translate(CallerVerifier.GetString2(-1144846174)))
                End If
            End If

        Catch ex As Exception


        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Counts the data rows other than rowHandle whose id equals valueId. With ids 5, 7, 5 and null
    ''' in rows 0 to 3, rowHandle 0 and valueId 5, it returns 1. If an exception occurs it returns
    ''' 0, which the caller reads as no duplicates.
    ''' </summary>
    Private Function CountMatchingRows(ByVal valueId As Integer, ByVal rowHandle As Integer) As Integer
        Try
            Dim duplicatecounter As Integer = 0

            For rec = 0 To ItemsView.DataRowCount - 1
                ' The skip compares the loop index with the row handle; a new-item row has a
                ' negative handle, so no index is skipped for it.
                If rec <> rowHandle Then
                    If Not ItemsView.GetRowCellValue(rec, CallerVerifier.GetString2(-1144454629)) Is DBNull.Value Then
                        If ItemsView.GetRowCellValue(rec, CallerVerifier.GetString2(-1144454629)) = valueId Then
                            duplicatecounter += 1
                        End If
                    End If
                End If
            Next

            Return duplicatecounter
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region
#End Region

    ''' <summary>
    ''' Marks the form dirty before validating, so the flag is set even when the range check fails.
    ''' A date outside the range from the two scalar queries only brings up a warning.
    ''' </summary>
    Private Sub OnDateChanged(ByVal sender As Object, e As EventArgs) Handles DateEditor.EditValueChanged
        dirty = True
        Try
            ' An unset editor gives DateTime's default value, which equals Nothing, so the range
            ' check is skipped.
            If DateEditor.DateTime <> Nothing Then
                If Not (DateEditor.DateTime >= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153147)) And DateEditor.EditValue <= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153203))) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144848049)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch

        End Try
    End Sub

#Region "Adding"
    ''' <summary>
    ''' This handler and the two below only set the dirty flag and do nothing else.
    ''' </summary>
    Private Sub MarkDirtyOnEdit2(ByVal sender As Object, ByVal e As EventArgs)
        dirty = True
    End Sub
#End Region

#Region "Editing"
    Private Sub MarkDirtyOnSelect2(ByVal sender As Object, ByVal e As EventArgs)
        dirty = True
    End Sub

    Private Sub MarkDirtyOnChange(ByVal sender As Object, ByVal e As EventArgs)
        dirty = True
    End Sub
#End Region

#Region "Refresh Form"
    ''' <summary>
    ''' Moving to another grid row reloads the edit value with the same LoadEditValue call that
    ''' ResetDetails makes.
    ''' </summary>
    Private Sub OnFocusedRowChanged(ByVal sender As Object, e As FocusedRowChangedEventArgs)
        LoadEditValue()
    End Sub
#End Region

    ''' <summary>
    ''' Text made only of whitespace is replaced with a fixed default string, and any other text is
    ''' left unchanged.
    ''' </summary>
    Private Sub FillEmptyText(ByVal sender As Object, ByVal e As EventArgs)
        If CodeEditor.Text.Trim.Length = 0 Then
            CodeEditor.Text = CallerVerifier.GetString2(-1144099316)
        End If
    End Sub

End Class
