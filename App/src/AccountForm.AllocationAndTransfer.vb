' Drives two form actions that write straight to the database: a random test-data run that creates
' many header records with detail lines inside one transaction, and a sync or transfer between a
' source and a target database. The header, line and follow-up statements all run in one
' transaction, which commits once at the end. Three text boxes feed the shared fields
' _connectionString, _filePath2 and _accessCode through ParseConnectionParts, and the later
' handlers read those fields. The save and execute handlers check access flags against _accessCode
' and _period in a fixed order before asking for confirmation.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public NotInheritable Class AccountForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "RunAllocation"

    ''' <summary>
    ''' Creates AmountSpin header records, each with QuantitySpin + 1 random lines, all on one
    ''' connection and one transaction. The loaded tables live in TableLoader's shared fields, so
    ''' they replace whatever another form loaded there before.
    ''' </summary>
    Private Sub RunAllocation()
        Try
            Dim extraAmount As Decimal = 0
            Dim subTotal As Decimal = 0
            Dim discountAmount As Decimal = 0
            Dim subTotalAfterDiscount As Decimal = 0
            Dim vatAmount As Decimal = 0
            Dim subTotalAfterTax As Decimal = 0

            Dim invoiceNo As Integer = 0
            Dim batchId As Integer = -1

            ' The bar starts at 1 and moves one step per header, with its top set to the requested
            ' header count.
            LoadProgress.Properties.Minimum = 1
            LoadProgress.Properties.Maximum = CInt(AmountSpin.EditValue)
            LoadProgress.EditValue = 1

            LoadProgress.Update()

            ' This value is only passed to NotifyAndShowResult after the commit, so the result
            ' display can find this run's records.
            batchId = DataAccess.QueryIntWithConnectionString(CallerVerifier.GetString2(-1143561662), _connectionString, 30, True)

            Dim tableName1 As String = CallerVerifier.GetString2(-1142856875)
            ' All three tables get their primary key from the same column name, and the random
            ' picks below read the key from it.
            TableLoader.CustomerTable = DataAccess.FillDataTableFromConnString(tableName1, CallerVerifier.GetString2(-1144186404), _connectionString)
            TableLoader.CustomerTable.PrimaryKey = New DataColumn() {TableLoader.CustomerTable.Columns(CallerVerifier.GetString2(-1144101327))}

            tableName1 = CallerVerifier.GetString2(-1142856483)
            TableLoader.ProductTable = DataAccess.FillDataTableFromConnString(tableName1, CallerVerifier.GetString2(-1144031639), _connectionString)
            TableLoader.ProductTable.PrimaryKey = New DataColumn() {TableLoader.ProductTable.Columns(CallerVerifier.GetString2(-1144101327))}

            tableName1 = CallerVerifier.GetString2(-1142856304)
            TableLoader.TaxRateTable = DataAccess.FillDataTableFromConnString(tableName1, CallerVerifier.GetString2(-1144031639), _connectionString)
            TableLoader.TaxRateTable.PrimaryKey = New DataColumn() {TableLoader.TaxRateTable.Columns(CallerVerifier.GetString2(-1144101327))}

            Dim conn As SqlConnection = New SqlConnection(_connectionString)
            Dim sqlcmd As SqlCommand = New SqlCommand
            Dim sqlTran As SqlTransaction

            If conn.State = ConnectionState.Closed Then conn.Open()
            ' ReadUncommitted lets the lookups inside this transaction also see rows that other
            ' transactions have not yet committed.
            sqlTran = conn.BeginTransaction(IsolationLevel.ReadUncommitted)
            sqlcmd.Connection = conn
            sqlcmd.Transaction = sqlTran

            Dim cchk As String

            ' The two scalar values read here are copied, quote-escaped, into every header
            ' statement of the run.
            sqlcmd.CommandText = CallerVerifier.GetString2(-1142856377)
            Dim passupdate As String = CStr(sqlcmd.ExecuteScalar)

            sqlcmd.CommandText = CallerVerifier.GetString2(-1142856439)
            Dim passtbao As String = CStr(sqlcmd.ExecuteScalar)

            cchk = CallerVerifier.GetString2(-1144355073) & CategoryLookup.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
            sqlcmd.CommandText = cchk
            Dim idtemplate As Integer = CInt(sqlcmd.ExecuteScalar)
            ' A missing row converts to 0, and in that case the selected category value is used as
            ' the template id.
            If idtemplate = 0 Then idtemplate = CInt(CategoryLookup.EditValue)

            cchk = CallerVerifier.GetString2(-1144355187) & idtemplate.ToString & CallerVerifier.GetString2(-1144100262)
            sqlcmd.CommandText = cchk
            Dim columnFields As String = CStr(sqlcmd.ExecuteScalar)

            cchk = CallerVerifier.GetString2(-1144511328) & idtemplate.ToString & CallerVerifier.GetString2(-1144100262)
            sqlcmd.CommandText = cchk
            Dim chkAlias As Boolean = CBool(sqlcmd.ExecuteScalar)

            cchk = CallerVerifier.GetString2(-1144355303) & idtemplate.ToString & CallerVerifier.GetString2(-1144100262)
            sqlcmd.CommandText = cchk
            Dim usePromo As Boolean = CBool(sqlcmd.ExecuteScalar)

            cchk = CallerVerifier.GetString2(-1144354850) & CategoryLookup.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
            sqlcmd.CommandText = cchk
            Dim idv As Integer = CInt(sqlcmd.ExecuteScalar)

            ' When the template flag is set, numbering continues from the stored number, so a
            ' stored 41 gives 42, 43 and so on. Otherwise the text field is cleared and counting
            ' starts from 0, so the first header gets 1.
            If chkAlias = True Then
                cchk = CallerVerifier.GetString2(-1144354656) & idtemplate.ToString & CallerVerifier.GetString2(-1144100262)
                sqlcmd.CommandText = cchk
                invoiceNo = CInt(sqlcmd.ExecuteScalar)
            Else
                columnFields = String.Empty
                invoiceNo = 0
            End If

            Dim sum1 As Integer = CInt(AmountSpin.EditValue)

            Dim rowIndex As Long
            Dim drr As DataRow
            Dim codek As Integer
            Dim chkk As Integer

            ' AmountSpin is converted once into sum1, so changing the field during DoEvents does
            ' not change the number of headers.
            For i As Integer = 1 To sum1
                LoadProgress.PerformStep()
                LoadProgress.Update()
                ' DoEvents keeps the form repainting, but it also lets other UI events run while
                ' the transaction is still open.
                Application.DoEvents()

                invoiceNo += 1

                ' Random customer rows are drawn until one has a value above zero in the second
                ' column read. At least one loaded row must have such a value, or this loop never
                ' ends.
                Do
                    rowIndex = AppHelper.GetRandomInRange(0, TableLoader.CustomerTable.Rows.Count)
                    drr = TableLoader.CustomerTable.AsEnumerable().ElementAtOrDefault(CInt(rowIndex))
                    codek = CInt(drr(CallerVerifier.GetString2(-1144101327)))
                    chkk = CInt(drr(CallerVerifier.GetString2(-1143562035)))
                Loop Until chkk > 0

                ' Text values pass through EscapeQuotes before they are joined into the statement.
                ' A zero invoice number or idv is written as the fixed fragment instead of the
                ' number.
                cchk = CallerVerifier.GetString2(-1142855950) & codek.ToString() & CallerVerifier.GetString2(-1144066343) & chkk.ToString() &
                    CallerVerifier.GetString2(-1144120393) & CategoryLookup.EditValue.ToString() & CallerVerifier.GetString2(-1144185606) &
                    AppHelper.EscapeQuotes(columnFields) & CallerVerifier.GetString2(-1144016215) &
                    IIf(invoiceNo = 0, CallerVerifier.GetString2(-1144224437), invoiceNo.ToString()) &
                    CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) &
                    CallerVerifier.GetString2(-1144252568) & AppHelper.GetTimeOfDayText() &
                    CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) &
                    AppHelper.EscapeQuotes(passupdate) & CallerVerifier.GetString2(-1144252568) &
                    AppHelper.EscapeQuotes(passtbao) & CallerVerifier.GetString2(-1144016215) &
                    IIf(idv = 0, CallerVerifier.GetString2(-1144224437), idv.ToString()) &
                    CallerVerifier.GetString2(-1144120393) & StatusLookup.EditValue &
                    CallerVerifier.GetString2(-1144066343) & RegionLookup.EditValue &
                    CallerVerifier.GetString2(-1144066343) & OwnerLookup.EditValue &
                    CallerVerifier.GetString2(-1142856139) & CallerVerifier.GetString2(-1143114543)

                sqlcmd.CommandText = cchk
                sqlcmd.ExecuteNonQuery()

                sqlcmd.CommandText = CallerVerifier.GetString2(-1144354481)
                ' This scalar is the key of the header just inserted. Every line statement and the
                ' closing update are keyed on it.
                Dim codexx As Integer = CInt(sqlcmd.ExecuteScalar)

                ' A key of 0 or less stops the whole run at the message below.
                If codexx > 0 Then
                    ' The bound is inclusive, so a spin value of 3 inserts four lines for each
                    ' header.
                    For k As Object = 0 To QuantitySpin.EditValue Step 1
                        rowIndex = AppHelper.GetRandomInRange(0, TableLoader.ProductTable.Rows.Count)
                        drr = TableLoader.ProductTable.AsEnumerable().ElementAtOrDefault(CInt(rowIndex))
                        ' lineCode is read from the same row index as drr, so it is the key of the
                        ' same product row.
                        Dim lineCode As Integer = CInt(TableLoader.ProductTable.AsEnumerable().ElementAtOrDefault(CInt(rowIndex))(CallerVerifier.GetString2(-1144101327)))

                        Dim unitValue As Decimal = CDec(drr(CallerVerifier.GetString2(-1144232197)))
                        Dim aaa As String = CallerVerifier.GetString2(-1143114613) & codexx.ToString() & CallerVerifier.GetString2(-1144066343) & lineCode
                        aaa &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(drr(CallerVerifier.GetString2(-1144295887)))) & CallerVerifier.GetString2(-1144101247)

                        ' If this column cannot be appended, a message naming the product appears,
                        ' but the statement is still built and executed without it.
                        Try
                            aaa += CallerVerifier.GetString2(-1144066343) & drr(CallerVerifier.GetString2(-1144296924))
                        Catch ex As Exception
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), drr(CallerVerifier.GetString2(-1144295887))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try

                        Dim productid As Integer = CInt(drr(CallerVerifier.GetString2(-1143998369)))
                        ' The rate is a percentage found by the product's id column, so a value of
                        ' 18 means 18%.
                        Dim taxRate As Decimal = SqlClauseBuilder.FindDecimalValue(TableLoader.TaxRateTable, MainMenuHelper.EditionName, productid)

                        ' CStr uses the current culture's decimal separator, so every number goes
                        ' through NormalizeDecimalPoint before it enters the SQL text.
                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxRate))
                        aaa &= CallerVerifier.GetString2(-1144129908)

                        Dim productOriginalPrice As Decimal = unitValue

                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(productOriginalPrice))
                        ' This is the unrounded tax-inclusive price: 100 at 18 gives 118. The
                        ' rounded figures below can differ from it in the last digit.
                        Dim lineTotal As Decimal = productOriginalPrice + (productOriginalPrice * taxRate / 100)
                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(lineTotal))

                        subTotal = productOriginalPrice
                        discountAmount = 0

                        ' With the discount at zero, these three values are the rounded price, its
                        ' tax and their sum. For example, with 2 digits, a price of 19.995 and a
                        ' rate of 8: 20.00 (away from zero), tax 1.60, total 21.60.
                        subTotalAfterDiscount = Math.Round(subTotal - discountAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        vatAmount = Math.Round(subTotalAfterDiscount * (taxRate / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        subTotalAfterTax = Math.Round(subTotalAfterDiscount + vatAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                        ' The unrounded price is written as the subtotal, while the tax and total
                        ' use the rounded figure.
                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(subTotal))
                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(vatAmount))
                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(subTotalAfterTax))
                        ' extraAmount and discountAmount are never changed in this method, so both
                        ' are written as 0.
                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(extraAmount))
                        aaa &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(discountAmount))

                        ' usePromo decides whether the shared export folder name or a fixed
                        ' fragment closes the line.
                        aaa += CallerVerifier.GetString2(-1144066343) & IIf(usePromo, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144150650)
                        sqlcmd.CommandText = aaa
                        sqlcmd.ExecuteNonQuery()
                    Next

                    ' A nonzero pending amount is written into the header. Otherwise a different
                    ' fixed update runs on the header.
                    If FormLauncher.PendingAmount <> 0 Then
                        cchk = CallerVerifier.GetString2(-1142855228) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) &
                            CallerVerifier.GetString2(-1142854998) & codexx.ToString() & CallerVerifier.GetString2(-1144100262)
                        sqlcmd.CommandText = cchk
                        sqlcmd.ExecuteNonQuery()
                    Else
                        cchk = CallerVerifier.GetString2(-1142854742) & codexx.ToString() & CallerVerifier.GetString2(-1144051193)
                        sqlcmd.CommandText = cchk
                        sqlcmd.ExecuteNonQuery()
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Leaves before the commit below, so none of this run's inserts are committed.
                    Exit Sub
                End If
            Next

            Try
                ' Commit is the only point where the batch is kept. The result display and the
                ' completion alert run only after it succeeds.
                sqlTran.Commit()
                SalesReports.NotifyAndShowResult(_connectionString, batchId, CInt(RegionLookup.EditValue), LoadProgress, True, False)
                ' The completion alert shows for 5000 ms.
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142856189)), 5000)
            Catch ex As Exception
                ' Rollback runs only when Commit itself or the two calls after it throw.
                sqlTran.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                conn.Close()
            End Try

        Catch ex As Exception
            ' Any failure before the commit lands here, with the message prefixed by a fixed text,
            ' and nothing from the run is committed.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142854601) & ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Each toggle starts a full run: checking the box runs RunAllocation, and unchecking it runs
    ''' RunBatchPosting.
    ''' </summary>
    Private Sub OnModeCheckedChanged(aa As Object, Aw As EventArgs) Handles EnableCheck.CheckedChanged
        If EnableCheck.Checked Then
            RunAllocation()
        Else
            RunBatchPosting()
        End If
    End Sub

#End Region

#Region "Connection"

    Private Sub OnConnectionChanged(aa As Object, Aw As EventArgs) Handles NameTextBox.TextChanged
        Try
            ' If parsing throws, the exception is ignored and _connectionString keeps its previous
            ' value. The lookups are reloaded only after a successful parse, on every keystroke.
            _connectionString = DataAccess.ParseConnectionParts(NameTextBox.Text, CallerVerifier.GetString2(-1144028248))
            LoadLookups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Download"

    Private Sub OnSaveClicked(aa As Object, Aw As EventArgs) Handles PrintButton.Click
        Try
            ' The checks run in a fixed order: source path set, flag one not set, numbered flag
            ' set, alternate numbered flag set. The first that fails shows its message and leaves.
            If _filePath2 = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142143466)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142143053)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.IsFlagOneSet(_accessCode) = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512172)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.IsNumberedFlagSet(_accessCode, _period) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512347)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.IsNumberedFlagSetAlt(_accessCode, _period) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512026)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The button is disabled for the sync. The Finally block re-enables it, including
            ' after the early exits above.
            PrintButton.Enabled = False

            Dim ter As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            ter = ter & TranslationModule.Translate(CallerVerifier.GetString2(-1142511689)) & CallerVerifier.GetString2(-1144108132)
            ter &= TranslationModule.Translate(CallerVerifier.GetString2(-1144388278))
            ' The default button is No, so only an explicit Yes runs the sync.
            Dim re = XtraMessageBox.Show(ter, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel,
                                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If re = DialogResult.Yes Then
                Try
                    Dim admin As Boolean
                    Dim admin1 As Boolean

                    ' A stored value of 0 for each setting makes the matching admin flag True, and
                    ' any other value makes it False.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144252330), False) = 0 Then
                        admin = True
                    Else
                        admin = False
                    End If

                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142118970), False) = 0 Then
                        admin1 = True
                    Else
                        admin1 = False
                    End If

                    ' SyncDatabase returns a success flag, which selects either the timed alert or
                    ' the error box.
                    Dim chk = DataImportHelper.SyncDatabase(_filePath2, _accessCode, _period, DataGridView, DetailProgress, True, False, admin, admin1)
                    If chk = True Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142502367)), 5000)
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142501906)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Catch ex As Exception
                Finally
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142854644) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            PrintButton.Enabled = True
        End Try

    End Sub

    Private Sub OnSourceCodeChanged(aa As Object, Aw As EventArgs) Handles FilterTextBox.TextChanged
        Try
            ' The same parse pattern as the connection box: a parse error keeps the old
            ' _filePath2.
            _filePath2 = DataAccess.ParseConnectionParts(FilterTextBox.Text, CallerVerifier.GetString2(-1144028248))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnTargetCodeChanged(aa As Object, Aw As EventArgs) Handles SearchTextBox.TextChanged
        Try
            ' A parse error keeps the old _accessCode, which the flag checks in both action
            ' handlers read.
            _accessCode = DataAccess.ParseConnectionParts(SearchTextBox.Text, CallerVerifier.GetString2(-1144028248))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same first two access checks as the save handler, but not the alternate
    ''' numbered-flag check, before asking to transfer.
    ''' </summary>
    Private Sub OnExecuteClicked(aa As Object, Aw As EventArgs)
        Try
            If DataAccess.IsFlagOneSet(_accessCode) = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512172)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.IsNumberedFlagSet(_accessCode, _period) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512347)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142854631)), TranslationModule.Translate(CallerVerifier.GetString2(-1142513180)), MessageBoxButtons.YesNoCancel,
                                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Integer.Parse throws when the setting is missing or not numeric, and the catch
                ' below reports that.
                DataImportHelper.TransferRecords(_filePath2, _accessCode, _period, ShowHiddenCheck.Checked, Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713)))), SummaryGridView, SaveProgress, True, False)
            End If
        Catch ex As Exception
            ' Closes any open splash form before showing the error.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142854224) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Grids"

    Private Sub OnViewClicked(aa As Object, Aw As EventArgs)
        ' The summary grid pairs with SaveProgress, and the detail grid pairs with DetailProgress
        ' in the handlers below.
        GridHelper.BindNoteColumn(SummaryGrid, SummaryGridView, False)
    End Sub

    Private Sub OnPrintClicked(aa As Object, Aw As EventArgs)
        GridHelper.ExportGridToFile(SummaryGridView, SaveProgress, Nothing, True, String.Empty, False)
    End Sub

    Private Sub OnViewSecondClicked(aa As Object, Aw As EventArgs)
        GridHelper.BindNoteColumn(DataGrid, DataGridView, False)
    End Sub

    Private Sub OnPrintSecondClicked(aa As Object, Aw As EventArgs)
        GridHelper.ExportGridToFile(DataGridView, DetailProgress, Nothing, True, String.Empty, False)
    End Sub

    Private Sub OnCloseClicked(aa As Object, Aw As EventArgs)
        WaitPanel.Visible = False
    End Sub

    ''' <summary>
    ''' The checked state sets a fixed caption. When unchecked, an empty setting only shows a
    ''' warning. Otherwise _filePath2 is parsed again and the caption becomes a translated prefix
    ''' plus a query result from the source database, with the setting value appended to the query
    ''' text.
    ''' </summary>
    Private Sub OnCheckTextRefresh(aa As Object, Aw As EventArgs) Handles ShowHiddenCheck.CheckedChanged
        Try
            If ShowHiddenCheck.Checked Then
                ShowHiddenCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142504760))
            ElseIf DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty) = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142854259)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                _filePath2 = DataAccess.ParseConnectionParts(FilterTextBox.Text, CallerVerifier.GetString2(-1144028248))
                ShowHiddenCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142512699)) &
                    DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142512756) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713)), _filePath2, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
