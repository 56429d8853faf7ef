' Holds shared state and helpers for the application's forms. It is a module of public fields that
' any form reads and writes, plus routines that run SQL through commands and connections passed in
' by the caller, and WinForms and DevExpress UI helpers. SaveEntryLine fills an insert command for
' one fetched-entry line and computes its prices, discount and VAT at RoundingDigits decimals.
' ReplaceAllocations runs a fixed sequence of updates for an entry and ends by executing a
' procedure. Database routines report through a FlagHolder: a Boolean passed to SetStatus, then a
' message or the new id.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Globalization

Partial Module FormLauncher
    Public SequenceNumber As Integer = 0
    Public CurrentRow As DataRow
    Public ItemIds As New List(Of Integer)
    Public ItemNames As New List(Of String)
    Public ItemCodes As New List(Of String)
    ''' <summary>
    ''' Read through ActiveFilter. ReplaceAllocations indexes element 1, so the list needs at least
    ''' two entries before that runs.
    ''' </summary>
    Public CodeChars As New List(Of Char)
    Public IsEnabled As Boolean = True
    Public ActiveFilterCount As Integer = 0
    Public PageSize As Integer = 0
    Public TotalPages As Integer = 0
    Public PendingKey As String
    Public RetryCount As Integer
    Public DefaultRate As Decimal
    Public IsDirty As Boolean = False
    Public IsLocked As Boolean = False
    Public IsVisibleOnly As Boolean = False
    Public AllowEdit As Boolean = False
    Public FirstRowIndex As Integer = 0
    Public LastRowIndex As Integer = 0
    Public IsReady As Boolean
    Public SelectedCount As Integer = 0
    Public ErrorCount As Integer = 0
    Public WarningCount As Integer = 0
    Public ProcessedCount As Integer = 0
    Public ExitRequested As Boolean = False
    Public MaxDecimals As Byte = 8
    Public TaxPrecision As Byte = 2
    ''' <summary>
    ''' Appended to the TEMP_PRODUCT_INFO table and constraint names in ReplaceAllocations. With 2,
    ''' the statements target TEMP_PRODUCT_INFO2 and constraint PK_2_TEMP_PRODUCT_INFO2.
    ''' </summary>
    Public ColorSchemeIndex As Byte = 2
    Public DiscountPrecision As Byte = 2
    Public QuantityPrecision As Byte = 2
    Public UnitPrecision As Byte = 2
    ''' <summary>
    ''' The decimal count for every Decimal.Round in SaveEntryLine. With 8, 12.5 / 3 is kept as
    ''' 4.16666667.
    ''' </summary>
    Public RoundingDigits As Byte = 8
    Public SentinelValue As Integer = 666
    Public UseCache As Boolean = True
    Public ServerName As String
    Public DatabaseName As String
    Public LoginName As String
    Public AttemptCount As Integer = 0
    Public StartTicks As Long = 0
    Public ElapsedTicks As Long = 0
    Public LastTicks As Long = 0
    Public IsBusy As Boolean = False
    Public HasChanges As Boolean = False
    ''' <summary>
    ''' Nothing gives 0D here. ReplaceAllocations writes this value into SQL text after
    ''' AppHelper.NormalizeDecimalPoint.
    ''' </summary>
    Public PendingAmount As Decimal = Nothing
    Public MaxTextLength As Long = 4000
    Public CustomerCode As String = String.Empty
    Public CustomerName As String = String.Empty
    Public ContactEmail As String = String.Empty
    Public ContactPhone As String = String.Empty
    Public AddressLine As String = String.Empty
    Public CityName As String = String.Empty
    Public PostalCode As String = String.Empty
    Public CountryCode As String = String.Empty
    Public CurrencyCode As String = String.Empty
    Public ProjectCode As String = String.Empty
    Public ProjectName As String = String.Empty
    Public ProductCode As String = String.Empty
    Public ProductName As String = String.Empty
    Public SupplierCode As String = String.Empty
    Public SupplierName As String = String.Empty
    Public WarehouseCode As String = String.Empty
    Public LocationCode As String = String.Empty
    Public BatchNumber As String = String.Empty
    Public SerialNumber As String = String.Empty
    Public Remarks As String = String.Empty
    Public ReferenceNumber As String = String.Empty
    Public DocumentType As String = String.Empty
    Public PostingGroup As String = String.Empty
    Public TaxGroup As String = String.Empty
    Public IsPosted As Boolean = False
    Public IsApproved As Boolean = False
    Public IsCancelled As Boolean = False
    Public IsPrinted As Boolean = False
    Public IsExported As Boolean = False
    Public LineCount As Integer = 0
    Public ColumnCount As Integer = 0
    Public ShowTotals As Boolean = False
    Public ShowDetails As Boolean = False
    Public ShowHeaders As Boolean = False
    Public StatusFlag As Byte = 1
    Public PrintTemplate As String
    Public LastError As String
    Public ReportTitle As String
    Public ExportFolder As String
    Public BackupPath As String
    Public LogPath As String
    Public ShowWarnings As Boolean
    Public ConnectionLabel As String = String.Empty
    Public UserLabel As String = String.Empty
    Public ExitCode As Integer = 0
    Public IsFirstRun As Boolean = False
    ' The group-send option that the export settings turn on.
    Public IsRunningAsTool As Boolean = False

    ' The category id that the amount checks and the product export filter on. The settings code
    ' that sets it is not in the source, so it stays 0.
    Public ActiveGrid As Integer = 0

    ''' <summary>
    ''' The licence's feature flags (CodeChars) under the name some callers use.
    ''' </summary>
    Public ReadOnly Property ActiveFilter As List(Of Char)
        Get
            ' Returns the same List instance, so items added or removed through either name are
            ' seen through both.
            Return CodeChars
        End Get
    End Property

    ''' <summary>
    ''' The licence's record allowance (TotalPages) under the name the appointment editor uses: 0
    ''' refuses the save.
    ''' </summary>
    Public ReadOnly Property ReadOnlyMode As Integer
        Get
            ' Read on each access, so it follows any later assignment to TotalPages.
            Return TotalPages
        End Get
    End Property

    ''' <summary>
    ''' Writes a posted document's line into the accounts register through the prepared item
    ''' command. Its code is not in the source, so the entry is not written: it fails with that
    ''' message, and the posting rolls the document back.
    ''' </summary>
    Public Function PostLedgerEntry(itemsCommand As SqlCommand, ByVal queryCommand As SqlCommand, entry As FormatSettings) As FlagHolder
        ' No command is executed. The result gets False and then the text "PostLedgerEntry"
        ' produced by NameOf.
        Dim result As New FlagHolder
        result.SetStatus(False)
        result.SetStatus(NameOf(PostLedgerEntry))
        Return result
    End Function

    ''' <summary>
    ''' Builds one line from the settings object and inserts it. The customer's price list is
    ''' fetched once if the settings lack it, the insert parameters and amounts are filled in, and
    ''' ExecuteScalar returns the new id. That id becomes the message on success. insertCommand must
    ''' already hold every parameter name used below, because a missing name throws and ends in the
    ''' Catch.
    ''' </summary>
    Public Function SaveEntryLine(insertCommand As SqlCommand, ByVal lookupCommand As SqlCommand, settings As FormatSettings) As FlagHolder
        Dim result As New FlagHolder
        Try
            Dim priceNoVat, vatRate, priceVat, lineGross, discountAmount, netAfterDiscount, vatAmount As Decimal
            ' discountPercent stays 0 throughout. So discountAmount is always 0 and
            ' netAfterDiscount equals lineGross.
            Dim discountPercent As Decimal
            discountPercent = 0
            vatRate = 0 'VAT Rate
            lineGross = 0
            discountAmount = 0 'Discount Amount
            netAfterDiscount = 0 'Net After Discount
            vatAmount = 0 'VAT Amount
            Dim lineTotal As Decimal
            lineTotal = 0
            ' The lookup runs only when the settings hold no price-list row. A found row is stored
            ' with SetPriceListRow for the reads below.
            If settings.PriceListRow() Is Nothing Then
                ' Selects the enabled price list whose ID equals the customer's SALE_PRICE_ID. The
                ' aliases Saleprice_Description and Price_List_Discount are the names read further
                ' down. Doubling quotes in the customer id keeps, for example, O'Neil inside the
                ' literal as 'O''Neil'.
                AppHelper.LastReportPath = String.Format("SELECT {0}.Price_List_ID AS 'Saleprice_id', " &
                    "{0}.Price_List_Description AS 'Saleprice_Description', " &
                    "{0}.Price_List_Discount AS 'Price_List_Discount'" &
                    " FROM {0} " &
                    "WHERE ({0}.Price_List_disabled = 0) AND ((select SALE_PRICE_ID from {1} where cust_id ='{2}'))={0}.Price_List_ID",
                    DataAccess.BuildQualifiedPath("Price_List", String.Empty),
                    DataAccess.BuildQualifiedPath("Customer", String.Empty),
                    Replace(CStr(settings.CustomerId()), "'", "''"))
                lookupCommand.CommandText = AppHelper.LastReportPath
                ' SingleRow asks for at most one row. Loading it into a DataTable lets the row
                ' outlive the reader.
                DataAccess.CurrentReader = lookupCommand.ExecuteReader(CommandBehavior.SingleRow)
                If DataAccess.CurrentReader.HasRows Then
                    Dim priceListTable As New DataTable
                    priceListTable.Load(DataAccess.CurrentReader)
                    settings.SetPriceListRow(priceListTable.Rows(0))
                End If
                ' Closes the shared DataAccess.CurrentReader before the insert command runs.
                DataAccess.CurrentReader.Close()
            End If
            insertCommand.Parameters("@Cust_ID").Value = settings.CustomerId()
            insertCommand.Parameters("@Price_List_Id").Value = settings.PriceListId()
            ' If no price list was found and the row is still Nothing, indexing it throws. The
            ' Catch then returns the exception message.
            insertCommand.Parameters("@fe_Price_List_Description").Value = settings.PriceListRow()("Saleprice_Description")
            ' Appends the suffix with a dash, e.g. "Retail" and "North" give "Retail - North".
            If settings.DescriptionSuffix().Length > 0 Then _
               insertCommand.Parameters("@fe_Price_List_Description").Value = insertCommand.Parameters("@fe_Price_List_Description").Value & " - " & settings.DescriptionSuffix()
            insertCommand.Parameters("@fe_Discount").Value = settings.PriceListRow()("Price_List_Discount")
            ' An override of 0 or more wins, so 0 is a real rate. Only -1 or below falls back to
            ' the price-list row.
            If settings.VatRateOverride() > -1 Then
                vatRate = settings.VatRateOverride()
            ElseIf settings.PriceListRow() Is Nothing Then
                result.SetStatus(False)
                result.SetStatus("Cannot retrieve Price list discount...")
            Else
                ' IIf evaluates both branches, so both column lookups run whatever VatSource
                ' holds. Each named column must exist in the row. VatSource 0 reads the column
                ' named by MainMenuHelper.EditionName; any other value reads VatColumnName.
                vatRate = CDec(IIf(settings.VatSource() = 0, settings.PriceListRow()(MainMenuHelper.EditionName), settings.PriceListRow()(settings.VatColumnName())))
            End If
            insertCommand.Parameters("@fe_Vat_Rate").Value = vatRate
            ' Gross price given: amount 24.40, quantity 2 and VAT 22 give priceVat 12.20 and
            ' priceNoVat 12.20 / 1.22 = 10.00. A quantity of 0 throws DivideByZeroException, which
            ' the Catch returns as the message.
            If settings.PriceIncludesVat() Then
                priceVat = Decimal.Round((settings.Amount() / settings.Quantity()), RoundingDigits, MidpointRounding.AwayFromZero)
                priceNoVat = Decimal.Round(priceVat / (1 + (vatRate / 100)), RoundingDigits, MidpointRounding.AwayFromZero)
            Else
                ' Net price given, and left unrounded here. Amount 20, quantity 2 and VAT 22 give
                ' priceNoVat 10 and priceVat 10 + 2.2 = 12.20.
                priceNoVat = settings.Amount() / settings.Quantity()
                priceVat = Decimal.Round(priceNoVat + (priceNoVat * (vatRate / 100)), RoundingDigits, MidpointRounding.AwayFromZero)
            End If
            ' gross = quantity × net price, less the discount, then VAT on that net, then total =
            ' net + VAT. Quantity 2 at 10.00 with VAT 22 gives gross 20, discount 0, net 20, VAT
            ' 4.40, total 24.40. AwayFromZero sends a trailing 5 up in magnitude.
            lineGross = Decimal.Round(settings.Quantity() * priceNoVat, RoundingDigits, MidpointRounding.AwayFromZero)
            discountAmount = Decimal.Round(lineGross * (discountPercent / 100), RoundingDigits, MidpointRounding.AwayFromZero)
            netAfterDiscount = Decimal.Round(lineGross - discountAmount, RoundingDigits, MidpointRounding.AwayFromZero)
            vatAmount = Decimal.Round(netAfterDiscount * (vatRate / 100), RoundingDigits, MidpointRounding.AwayFromZero)
            lineTotal = Decimal.Round(netAfterDiscount + vatAmount, RoundingDigits, MidpointRounding.AwayFromZero)
            insertCommand.Parameters("@fe_final_qty").Value = settings.Quantity()
            insertCommand.Parameters("@fe_Price_NoVat").Value = priceNoVat
            insertCommand.Parameters("@fe_Price_Vat").Value = priceVat
            insertCommand.Parameters("@fe_Line_gross").Value = lineGross
            insertCommand.Parameters("@fe_Line_Net_After_Discount").Value = netAfterDiscount
            insertCommand.Parameters("@fe_Line_total").Value = lineTotal
            insertCommand.Parameters("@fe_Discount_1").Value = discountPercent
            insertCommand.Parameters("@fe_Discount_Amount_1").Value = discountAmount
            insertCommand.Parameters("@fe_Discount_2").Value = 0
            insertCommand.Parameters("@fe_catglobal").Value = settings.CategoryId()
            insertCommand.Parameters("@fe_mdn").Value = settings.EntryNumber()
            ' A zero cheque date, cheque number, bank or safe is stored as DBNull. Affair and
            ' project ids below are stored as given, even when 0.
            insertCommand.Parameters("@Cheque_Date").Value = IIf(settings.ChequeDate() = 0, DBNull.Value, settings.ChequeDate())
            insertCommand.Parameters("@Cheque_Number").Value = IIf(settings.ChequeNumber() = 0, DBNull.Value, settings.ChequeNumber())
            insertCommand.Parameters("@bankid").Value = IIf(settings.BankId() = 0, DBNull.Value, settings.BankId())
            insertCommand.Parameters("@safeid").Value = IIf(settings.SafeId() = 0, DBNull.Value, settings.SafeId())
            insertCommand.Parameters("@affaid").Value = settings.AffairId()
            insertCommand.Parameters("@project_id").Value = settings.ProjectId()
            insertCommand.Parameters("@fe_Cust_Language").Value = settings.CustomerLanguage()
            ' A Nothing scalar converts to 0 and leaves the result as first created. A DBNull
            ' scalar throws InvalidCastException, which ends in the Catch.
            Dim newId As Integer = CInt(insertCommand.ExecuteScalar())
            If newId > 0 Then
                result.SetStatus(True)
                result.SetStatus(newId.ToString)
            End If
        Catch ex As Exception
            ' Any failure above, from the lookup, a missing parameter, a division or the insert,
            ' is returned here with its message.
            result.SetStatus(False)
            result.SetStatus(ex.Message.ToString)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Runs a fixed series of statements for one entry on the given command, in the order written.
    ''' The first statement that throws stops the rest, and its message is returned. Statements
    ''' already run are not undone here; any rollback depends on the command's transaction. The flag
    ''' selects the procedure name used in the final EXEC.
    ''' </summary>
    Public Function ReplaceAllocations(entryId As Integer, command As SqlCommand, detailId As Integer, lineNumber As Integer, useExportFolder As Boolean) As FlagHolder
        Dim result As New FlagHolder
        Try
            ' Renumbers one detail row (fe_id = detailId) within the entry (fe_mdn = entryId).
            AppHelper.LastReportPath = "UPDATE FETCHED_ENTRY_DETAIL SET fe_line_no = " & lineNumber & " WHERE " &
                "FETCHED_ENTRY_DETAIL.fe_id  = " & detailId.ToString & " AND fe_mdn = " & entryId & ";"
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            ' Swaps the suffixed temp table's primary key for PK_INV on (pri_fe_id, pri_tax), then
            ' deletes this entry's rows from TEMP_PRODUCT_INFO. The DROP needs the PK_<n>
            ' constraint to exist, or the batch throws and the rest is skipped.
            AppHelper.LastReportPath = "ALTER TABLE TEMP_PRODUCT_INFO" & ColorSchemeIndex & "  DROP CONSTRAINT PK_" & ColorSchemeIndex & "_TEMP_PRODUCT_INFO" & ColorSchemeIndex & "; ALTER TABLE TEMP_PRODUCT_INFO" & ColorSchemeIndex & "  " &
                "ADD CONSTRAINT PK_INV PRIMARY KEY (pri_fe_id,pri_tax); DELETE FROM TEMP_PRODUCT_INFO WHERE pri_fe_id = " & entryId.ToString & ""
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            AppHelper.LastReportPath = "select * from  TEMP_PRODUCT_INFO" & ColorSchemeIndex & " WHERE pri_fe_id = " + entryId.ToString
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            AppHelper.LastReportPath = "Update fetched_entry_detail  Set  fe_primary_report = 1  Where  fe_id  = " & entryId.ToString & ""
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            ' The parameter exists only for the next two updates. If either update throws, the
            ' RemoveAt is skipped and @fe_mdn stays on the command.
            command.Parameters.AddWithValue("@fe_mdn", entryId)
            AppHelper.LastReportPath = "Update fetched_entry_detail  Set  temp_qty_detail = 1 Where fe_mdn = @fe_mdn"
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            AppHelper.LastReportPath = "Update fetched_entry_detail Set temp_sn_qty=1 Where fe_mdn = @fe_mdn"
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            command.Parameters.RemoveAt("@fe_mdn")
            ' Clears the flag first, so the branch below can set it only on primary-report rows.
            AppHelper.LastReportPath = "Update fetched_entry_detail Set temp_disc_AFTER_VAT=0 Where fe_id = " & entryId.ToString & ""
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            ' Reading index 1 throws ArgumentOutOfRangeException when CodeChars has fewer than two
            ' entries. The Catch turns that into the failure message.
            If CodeChars(1) = "false" Then
                AppHelper.LastReportPath = "Update fetched_entry_detail  Set temp_disc_AFTER_VAT=1 Where  fe_id = " & entryId.ToString & "   And (fe_primary_report = 1) "
                command.CommandText = AppHelper.LastReportPath
                command.ExecuteNonQuery()
                ' Copies slot-1 amounts into slot 2 and writes PendingAmount as a literal into two
                ' discount columns.
                AppHelper.LastReportPath = "Update temp_product_info Set   pri_after_discounttotal_amount1=pri_after_vatdiscount1, pri_after_discounttotal_amount2=" & AppHelper.NormalizeDecimalPoint(PendingAmount.ToString) & ", pri_afterVAT_discount_product1= " & AppHelper.NormalizeDecimalPoint(PendingAmount.ToString) & ", pri_after_total_amount2=pri_after_total_amount1, pri_after_totalvat_amount2=pri_after_totalvat_amount1, pri_after_discount_amount2=pri_after_discount_amount1 Where pri_fe_id = " & entryId.ToString & ""
                command.CommandText = AppHelper.LastReportPath
                command.ExecuteNonQuery()
                'Update temp  total for reports
                AppHelper.LastReportPath = "Update temp_product_info Set pri_after_total_amount1=l.pri_after_total_amount1-ROUND((l.pri_DISCOUNT_AFTER_VAT/(1+(l.Tax/100))),2) from temp_product_info as l Where  pri_fe_id = " & entryId.ToString & "; Update temp_product_info Set pri_after_totalvat_amount1=l.pri_after_total_amount1*l.Tax/100, pri_after_totalvat_amount2=l.pri_after_total_amount2*l.Tax/100 from temp_product_info as l Where  pri_fe_id = " & entryId.ToString & ""
                command.CommandText = AppHelper.LastReportPath
                command.ExecuteNonQuery()
            End If
            'Add Returns Values 
            AppHelper.LastReportPath = "EXEC " & IIf(useExportFolder, DataAccess.ExportFolderName, String.Empty) & " " & entryId.ToString & ""
            command.CommandText = AppHelper.LastReportPath
            command.ExecuteNonQuery()
            ' Success carries an empty message, unlike SaveEntryLine, which returns an id.
            result.SetStatus(True)
            result.SetStatus(String.Empty)
        Catch ex As Exception
            result.SetStatus(False)
            result.SetStatus(ex.Message.ToString)
        End Try
        Return result
    End Function

#Region "Code Alpha Functions"
    ''' <summary>
    ''' Removes every ".00" and every comma, e.g. "1,250.00" becomes "1250".
    ''' </summary>
    Public Function StripMarkers(value As String) As String
        Dim result As String = value.Replace(".00", String.Empty)
        result = result.Replace(",", String.Empty)
        Return result
    End Function

    ''' <summary>
    ''' Reads the products whose codes are listed in the codes text into index-aligned lists, one
    ''' entry per product row. Formats is filled from the products' option rows, so its count can
    ''' differ. When codes contains a quote anywhere, its first and last characters are dropped
    ''' before it goes into IN (...).
    ''' </summary>
    Public Function LoadFormDefinition(codes As String, connection As SqlConnection, connectionString As String) As ProcessingState.ColumnLists
        Dim columns As New ProcessingState.ColumnLists
        columns.Fields = New ArrayList
        columns.Labels = New ArrayList
        columns.Alignments = New ArrayList
        columns.Sorts = New ArrayList
        columns.Widths = New ArrayList
        columns.Filters = New ArrayList
        If codes.Contains("'") Then codes = codes.Substring(1, codes.Length - 2)
        Dim query As String = "select p.Product_son_id ID, p.Product_Son_Code Code, p.Product_Son_target_Description Name ,p.product_status from Product p LEFT JOIN Products_Brands b ON p.Product_Brand_ID = b.Brand_ID WHERE Product_Son_Code In (" & codes & ")"
        ' Reopens the passed connection. Both readers are opened from connectionString through
        ' DataAccess.ExecuteQueryReader.
        DataAccess.ReopenConnection(connection)
        Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(connectionString, query, True)
        While reader.Read()
            ' Per row, Fields and Labels get the bracketed ID, with Labels getting an empty entry
            ' when Code is empty. Alignments gets Code, Sorts gets Name, Widths gets the stripped
            ' status, and Filters gets the raw status.
            columns.Fields.Add(BracketName(reader.Item(0).ToString))
            If Not String.IsNullOrEmpty(reader.Item(1).ToString) Then
                columns.Labels.Add(BracketName(reader.Item(0).ToString))
            Else
                columns.Labels.Add(String.Empty)
            End If
            columns.Alignments.Add(reader.Item(1).ToString)
            columns.Sorts.Add(reader.Item(2).ToString)
            columns.Widths.Add(StripMarkers(reader.Item(3).ToString))
            columns.Filters.Add(reader.Item("product_status"))
        End While
        reader.Close()
        columns.Formats = New ArrayList
        query = "SELECT Option_pro_opt_id ID,
	                                                    POO.optionname Name
		                                                    from Options_Son POO 
	                                                      LEFT JOIN Product p on
		                                                    POO.PRODUCT_REF_NO =p.Product_Son_id 
	                                                      WHERE p.Product_Son_Code In (" & codes & ")"
        reader = DataAccess.ExecuteQueryReader(connectionString, query, True)
        While reader.Read()
            columns.Formats.Add(reader.Item(0).ToString)
        End While
        reader.Close()
        Return columns
    End Function

    ''' <summary>
    ''' Brackets only names containing " - ", a double quote or a backslash. "Red - Large" becomes
    ''' "[Red - Large]", while "Red" is returned unchanged.
    ''' </summary>
    Public Function BracketName(name As String) As String
        If name.Contains(" - ") Or name.Contains("""") Or name.Contains("\") Then
            Return String.Format("[{0}]", name)
        Else
            Return name
        End If
    End Function

    ''' <summary>
    ''' The reverse test: a name with no single or double quote is bracketed, e.g. "Name" becomes
    ''' "[Name]". Quoted text is returned as is.
    ''' </summary>
    Public Function EnsureBracketed(name As String) As String
        If Not (name.Contains("'") Or name.Contains("""")) Then
            Return String.Format("[{0}]", name)
        Else
            Return name
        End If
    End Function

    ''' <summary>
    ''' Returns String.Empty whatever text and flag are passed.
    ''' </summary>
    Public Function ResetText(text As String, enabled As Boolean) As String
        Dim result As String
        Try
            result = String.Empty
        Catch ex As Exception
            result = String.Empty
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Builds "select &lt;label&gt; Name: &lt;code&gt; ,..." from the product lists, drops the
    ''' trailing comma and adds the FROM clause. Labels ["10"] with code AB give "select 10 Name: AB
    ''' from Product where Product_Son_Code in ('AB')". Any failure returns String.Empty.
    ''' </summary>
    Public Function BuildColumnList(codes As String) As String
        Try
            Dim columns As New ProcessingState.ColumnLists
            columns = LoadFormDefinition(codes, DataAccess.Connection, DataAccess.ConnectionString)
            Dim query As String = "select "
            For index As Integer = 0 To columns.Labels.Count - 1
                query += columns.Labels(index) & " "c & "Name: " & BracketName(columns.Alignments(index)) & " "c & ","
            Next
            query = query.Remove(query.Length - 1, 1)
            query = query + " from Product where Product_Son_Code in ('" + codes + "')"
            Return query
        Catch
            Return String.Empty
        End Try
    End Function
#End Region
#Region "Main functions"

    ''' <summary>
    ''' Prepares culture, skins and rendering at startup. End terminates the process at once when
    ''' ExitRequested is set. The empty Catch means an exception at any step silently skips the
    ''' steps after it. SetCompatibleTextRenderingDefault throws if a window already exists, which
    ''' that Catch also hides.
    ''' </summary>
    Public Sub ConfigureCulture()
        Try
            If ExitRequested Then End
            If Not DataAccess.HasStoredLicense() Then DataAccess.SaveRegistrySettings()
            ' The current culture may be read-only, so it is cloned and edited, and the writable
            ' copy is assigned to the thread.
            Dim culture As CultureInfo = CultureInfo.CurrentCulture.Clone
            ' Only when either pattern differs does it force dd/MM/yyyy, HH:mm and HH:mm:ss and
            ' refresh the status-bar date and time captions.
            If culture.DateTimeFormat.ShortDatePattern <> "dd/MM/yyyy" Or culture.DateTimeFormat.LongTimePattern <> "HH:mm:ss" Then
                culture.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
                culture.DateTimeFormat.ShortTimePattern = "HH:mm"
                culture.DateTimeFormat.LongTimePattern = "HH:mm:ss"
                Threading.Thread.CurrentThread.CurrentCulture = culture
                AppHost.AppHost.AppHost.StatusDateItem.Caption = AppHelper.GetTodayShortDate()
                AppHost.AppHost.AppHost.StatusTimeItem.Caption = AppHelper.GetTimeOfDayText()
            End If
            DevExpress.UserSkins.BonusSkins.Register()
            Application.EnableVisualStyles()
            ' Uses the skin name saved in the registry, falling back to "DevExpress Style" when
            ' none is stored.
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = CStr(DataAccess.SettingsKey.GetValue("currentskin", "DevExpress Style"))
            Application.SetCompatibleTextRenderingDefault(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the Value stored for one Application_Settings parameter. Quotes are doubled, so
    ''' O'Brien becomes 'O''Brien'. Any error gives String.Empty.
    ''' </summary>
    Public Function RunQuery(parameterName As String) As String
        Try
            Dim query As String = "select Value from Application_Settings where Parameter = '" & Replace(parameterName, "'", "''") & "'"
            Return (DataAccess.ExecuteScalarString(query))
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Brings forward the first owned form whose Name matches and restores it to Normal from
    ''' minimised or maximised. Returns False when no form matches or on any error.
    ''' </summary>
    Public Function ActivateOwnedForm(owner As Form, formName As String) As Boolean
        Try
            For index As Int16 = 0 To (owner.OwnedForms.Length - 1)
                If owner.OwnedForms(index).Name = formName Then
                    Dim ownedForm As Form = owner.OwnedForms(index)
                    ownedForm.WindowState = FormWindowState.Normal
                    ownedForm.Select()
                    Return True
                End If
            Next
            Return False
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the parent's colours. A control with no parent throws NullReferenceException, which
    ''' is not caught here.
    ''' </summary>
    Public Sub ApplyParentColors(target As Control)
        target.BackColor = target.Parent.BackColor
        target.ForeColor = target.Parent.ForeColor
    End Sub

    ''' <summary>
    ''' Returns the text after the first space, e.g. "Rows: 25" gives "25". With no space, IndexOf
    ''' is -1, so the whole text comes back.
    ''' </summary>
    Public Function GetLabelValue(label As ToolStripLabel) As Object
        Try
            Return (label.Text.Substring(label.Text.IndexOf(" "c) + 1, label.Text.Length - label.Text.IndexOf(" "c) - 1))
        Catch
            Return String.Empty
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Makes the grid read-only, hides columns 0 through lastIndex inclusive (lastIndex 2 hides
    ''' three), and sets the last column to Fill. If lastIndex passes the column count, the error is
    ''' swallowed and the Fill step is skipped.
    ''' </summary>
    Public Sub HideTrailingColumns(grid As DataGridView, ByVal lastIndex As Int16)
        Try
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.ReadOnly = True
            For index As Integer = 0 To lastIndex
                grid.Columns(index).Visible = False
            Next
            grid.Columns(grid.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch
        End Try
    End Sub

    Public Sub RemoveTabPage(tabs As TabControl, page As TabPage)
        If tabs.TabPages.Contains(page) Then
            tabs.TabPages.Remove(page)
        End If
    End Sub

    Public Sub AddTabPage(tabs As TabControl, page As TabPage)
        InsertTabPageIfMissing(tabs, page, tabs.TabPages.Count)
    End Sub

    ''' <summary>
    ''' Does nothing when the page is already present, so a page is never added twice.
    ''' </summary>
    Public Sub InsertTabPageIfMissing(tabs As TabControl, page As TabPage, position As Integer)
        If tabs.TabPages.Contains(page) Then
            Return
        End If

        InsertTabPageAt(tabs, page, position)
    End Sub

    ''' <summary>
    ''' position may run from 0 to the count before the add. The page is appended, then swapped one
    ''' step back at a time. Inserting D at 1 into A,B,C gives A,B,C,D, then A,B,D,C, then A,D,B,C.
    ''' A position equal to the old count leaves the page at the end.
    ''' </summary>
    Public Sub InsertTabPageAt(tabs As TabControl, page As TabPage, position As Integer)
        If position < 0 Or position > tabs.TabCount Then
            Throw New ArgumentException("Position specified for tab is invalid.")
        End If

        tabs.TabPages.Add(page)

        If position < (tabs.TabCount - 1) Then
            While tabs.TabPages.IndexOf(page) <> position
                SwapTabPages(tabs, page, tabs.TabPages(tabs.TabPages.IndexOf(page) - 1))
            End While
        End If

        tabs.SelectedTab = page

    End Sub

    Public Sub SwapTabPages(tabs As TabControl, firstPage As TabPage, secondPage As TabPage)
        ' Or does not short-circuit, so both pages are checked before the error is raised.
        If Not tabs.TabPages.Contains(firstPage) Or Not tabs.TabPages.Contains(secondPage) Then
            Throw New ArgumentException("One of the specified tab does not exist.")
        End If

        Dim firstIndex As Integer = tabs.TabPages.IndexOf(firstPage)
        Dim secondIndex As Integer = tabs.TabPages.IndexOf(secondPage)

        tabs.TabPages(firstIndex) = secondPage
        tabs.TabPages(secondIndex) = firstPage

    End Sub

    ''' <summary>
    ''' Sets every descendant depth-first and leaves the parent node unchanged. Each assignment
    ''' raises the TreeView's BeforeCheck and AfterCheck events.
    ''' </summary>
    Public Sub SetNodesChecked(parentNode As TreeNode, isChecked As Boolean)
        For Each childNode As TreeNode In parentNode.Nodes
            childNode.Checked = isChecked
            If childNode.Nodes.Count > 0 Then _
                SetNodesChecked(childNode, isChecked)
        Next
    End Sub

    ''' <summary>
    ''' Copies the source row at index i when item i is checked, so items must be in the same order
    ''' as the DataSource rows. Clone copies only the schema. A DataSource that is not a DataTable
    ''' fails, shows a timed alert and returns Nothing.
    ''' </summary>
    Public Function GetCheckedRows(edit As DevExpress.XtraEditors.CheckedComboBoxEdit) As DataTable
        Try
            Dim source As DataTable = TryCast(edit.Properties.DataSource, DataTable)
            Dim dt As DataTable = source.Clone

            For index As Integer = 0 To edit.Properties.Items.Count - 1
                If edit.Properties.Items(index).CheckState = CheckState.Checked Then
                    dt.Rows.Add(source.Rows(index).ItemArray)
                End If
            Next

            Return dt
        Catch ex As Exception
            GridHelper.ShowTimedAlert("NextId function generated an error: " & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

#Region "General DevExpress Codes"
    ''' <summary>
    ''' Saves placement only in the Normal state, under keys such as PFOrdersWidth for a form named
    ''' Orders. Widths over 3200 are stored as 1000, heights over 2400 as 800, and negative X or Y
    ''' as 0.
    ''' </summary>
    Public Sub SaveFormBounds(form As XtraForm)
        If form.WindowState <> FormWindowState.Minimized And form.WindowState <> FormWindowState.Maximized Then
            DataAccess.SettingsKey.SetValue("PF" & form.Name & "Width", IIf(form.Size.Width > 3200, 1000, form.Size.Width), Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue("PF" & form.Name & "Height", IIf(form.Size.Height > 2400, 800, form.Size.Height), Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue("PF" & form.Name & "X", IIf(form.Location.X < 0, 0, form.Location.X), Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue("PF" & form.Name & "Y", IIf(form.Location.Y < 0, 0, form.Location.Y), Microsoft.Win32.RegistryValueKind.DWord)
        End If
    End Sub

    ''' <summary>
    ''' DefaultWP = 1 places the form at 100,100; a missing value counts as unset. Otherwise the
    ''' saved X and Y are used, defaulting to 200. Size comes from saved values, or from the given
    ''' defaults when none exist.
    ''' </summary>
    Public Sub RestoreFormBounds(form As XtraForm, defaultWidth As Short, defaultHeight As Short)
        If DataAccess.SettingsKey.GetValue("DefaultWP", False) = 1 Then
            form.Location = New Point(100, 100)
        Else
            form.Location = New Point(DataAccess.SettingsKey.GetValue("PF" & form.Name & "X", 200), DataAccess.SettingsKey.GetValue("PF" & form.Name & "Y", 200))
        End If
        form.Size = New Point(DataAccess.SettingsKey.GetValue("PF" & form.Name & "Width", defaultWidth), DataAccess.SettingsKey.GetValue("PF" & form.Name & "Height", defaultHeight))
    End Sub

#End Region

End Module
