' Saves the sale being edited on this form as one database batch, then settles, takes terminal
' payments and runs a follow-up step for a saved sale. ConfirmAndSaveAsync checks the lock and two
' gating conditions, collects and validates the grid rows, builds one insert text for the header
' from ProcessingState.PrimaryRecord, and queues further statements in SqlScripts. DataAccess2
' executes the header text and the queue together and returns the new id. Elapsed seconds since
' _startTime are appended to ReportContext.PrintJobRunner.TimingLog at each stage, and the final
' figure is shown in the host caption. The result is True only when the batch returns a positive
' id.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the batch yields a positive id. When skipPayments is True, the
    ''' terminal payments and the follow-up form are skipped, but settlement, the stored salesperson
    ''' id and print logging still run. The method reads _startTime but never sets it, so the caller
    ''' must set it first or the timings are meaningless.
    ''' </summary>
    Private Async Function ConfirmAndSaveAsync(skipPayments As Boolean) As Task(Of Boolean)
        ' This first timing entry is written before the lock check, so it is logged even when the
        ' save is refused there.
        _elapsed = Now.Subtract(_startTime)
        ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143050675) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

        ' The lock check sits outside the Try block, so a refusal here returns False without
        ' running the Finally block, and the caption is not updated.
        If Not DataAccess2.CheckNotLocked() Then
            Return False
        End If

        Try
            ' Two alternative gates run before any data is touched. When the shared value equals
            ' 657893, IsLicenseExceeded decides. Otherwise the character at index 6 of
            ' FormLauncher.CodeChars is compared with a fixed value. Either refusal shows an error
            ' and returns False.
            If MainMenuHelper.SentinelValue = 657893 Then
                If ProcessingState.IsLicenseExceeded() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            ElseIf CStr(FormLauncher.CodeChars(6)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050079)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143049758) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            ' Rows are collected before validation, so ValidateBeforeSave judges the current grid
            ' contents and not stale ones.
            CollectRows()

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143049815) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            If Not ValidateBeforeSave() Then
                Return False
            End If

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143049916) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143049981) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            ' The header text is built by concatenation, and each appended value carries its own
            ' trailing separator. The last separator is cut off just before the closing fragment
            ' is added.
            Dim _sql As String
            _sql = CallerVerifier.GetString2(-1144692470)
            ' The salesperson column is named only when SalespersonId is above 0. The value is
            ' appended under the same condition further down, and the two must stay in step or
            ' columns and values will misalign.
            _sql &= CallerVerifier.GetString2(-1143049498) & IIf(ProcessingState.PrimaryRecord.SalespersonId > 0, CallerVerifier.GetString2(-1143049523), String.Empty) & CallerVerifier.GetString2(-1143049508)
            _sql &= CallerVerifier.GetString2(-1143049602)
            _sql &= CallerVerifier.GetString2(-1144495455)
            _sql &= ProcessingState.PrimaryRecord.CustomerId & CallerVerifier.GetString2(-1144066343) & ProcessingState.PrimaryRecord.UserId & CallerVerifier.GetString2(-1144066343) & ProcessingState.PrimaryRecord.ShopId & CallerVerifier.GetString2(-1144066343)
            ' A record that is not existing gets its customer name (quotes escaped) and number
            ' written into the header. An existing one gets a fixed fragment in their place.
            If Not ProcessingState.PrimaryRecord.IsExisting Then
                _sql &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.CustomerName) & CallerVerifier.GetString2(-1144016215) & ProcessingState.PrimaryRecord.CustomerNumber & CallerVerifier.GetString2(-1144066343)
            Else
                _sql &= CallerVerifier.GetString2(-1144691741)
            End If
            ' The sale date passes through SwapDayMonthFormat and is wrapped on both sides by
            ' DataAccess.LogFolderName, which here serves as the delimiter. The description
            ' follows with its quotes escaped.
            _sql &= DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(CStr(ProcessingState.PrimaryRecord.SaleDate)) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.Description) & CallerVerifier.GetString2(-1144016215)
            ' FormatCount and FormatText each append one value with its separator. The order of
            ' these calls fixes the column order of the insert.
            _sql &= ProcessingState.FormatCount(ProcessingState.PrimaryRecord.WarehouseId)
            If ProcessingState.PrimaryRecord.SalespersonId > 0 Then _sql &= ProcessingState.FormatCount(ProcessingState.PrimaryRecord.SalespersonId)
            _sql &= ProcessingState.FormatCount(ProcessingState.PrimaryRecord.TerminalId)
            _sql &= ProcessingState.FormatCount(ProcessingState.PrimaryRecord.ProjectId)
            _sql &= ProcessingState.FormatCount(ProcessingState.PrimaryRecord.CostCenterId)
            _sql &= ProcessingState.FormatText(ProcessingState.PrimaryRecord.Reference)
            _sql &= ProcessingState.FormatText(ProcessingState.PrimaryRecord.OurReference)
            _sql &= ProcessingState.FormatText(ProcessingState.PrimaryRecord.Comment)
            _sql &= ProcessingState.FormatText(ProcessingState.PrimaryRecord.InternalComment)

            ' With reverseDeliveryNote set, a scalar query for the warehouse is run. When its text
            ' sorts before a fixed value, the save is aborted with an error. An exception from
            ' this check is caught and discarded, so the save goes on as if it had passed.
            Try
                If InvoiceModels.Print.reverseDeliveryNote Then
                    Dim _checkText As String = DataAccess2.ExecuteScalarString(String.Format(CallerVerifier.GetString2(-1143049702), ProcessingState.PrimaryRecord.WarehouseId))
                    If _checkText < CallerVerifier.GetString2(-1144113651) Then
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1143049362), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            Catch _checkError As Exception
            End Try

            ' The vehicle number is written when any of the three conditions holds: IsEnabledC,
            ' reverseDeliveryNote, or a SaleMode equal to a fixed value. Otherwise a fixed
            ' fragment stands in its place.
            If IsEnabledC Or InvoiceModels.Print.reverseDeliveryNote Or SaleMode = CallerVerifier.GetString2(-1144110219) Then
                _sql &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.ToStringOrEmpty(InvoiceModels.Status.VehicleNumber)) & CallerVerifier.GetString2(-1144016215)
            Else
                _sql &= CallerVerifier.GetString2(-1144185920)
            End If

            ' A payment slot with amount 0 writes method 0 and resets PaymentType1 to 0, so an
            ' unused slot never carries a method. Otherwise the type is looked up in
            ' PaymentMethodTable by the method id. PaymentType1 set here later decides whether a
            ' terminal payment is attempted. Example: amount 0 with method 3 stores 0, and no
            ' payment is tried.
            Dim _index As Integer
            If ProcessingState.PrimaryRecord.PaymentAmount1 = 0 Then
                _index = 0
                ProcessingState.PrimaryRecord.PaymentType1 = 0
            Else
                _index = ProcessingState.PrimaryRecord.PaymentMethod1
                ProcessingState.PrimaryRecord.PaymentType1 = SqlClauseBuilder.FindIntValue(TableLoader.PaymentMethodTable, CallerVerifier.GetString2(-1144027907), ProcessingState.PrimaryRecord.PaymentMethod1)
            End If
            _sql &= ProcessingState.FormatCount(_index)

            ' The second slot follows the same rule, setting PaymentType2 for the second payment
            ' attempt further down.
            Dim _secondIndex As Integer
            If ProcessingState.PrimaryRecord.PaymentAmount2 = 0 Then
                _secondIndex = 0
                ProcessingState.PrimaryRecord.PaymentType2 = 0
            Else
                _secondIndex = ProcessingState.PrimaryRecord.PaymentMethod2
                ProcessingState.PrimaryRecord.PaymentType2 = SqlClauseBuilder.FindIntValue(TableLoader.PaymentMethodTable, CallerVerifier.GetString2(-1144027907), ProcessingState.PrimaryRecord.PaymentMethod2)
            End If
            _sql &= ProcessingState.FormatCount(_secondIndex)

            ' Both amounts go in as written, even when an amount is 0.
            _sql &= ProcessingState.FormatAmount(ProcessingState.PrimaryRecord.PaymentAmount1)
            _sql &= ProcessingState.FormatAmount(ProcessingState.PrimaryRecord.PaymentAmount2)
            ' The delivered flag is written as DataAccess.ExportFolderName when IsDelivered and as
            ' a fixed value otherwise, followed by ExportFolderName again.
            _sql &= IIf(ProcessingState.PrimaryRecord.IsDelivered, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144066343)
            _sql &= ProcessingState.FormatText(ProcessingState.PrimaryRecord.ExtraText1)
            _sql &= ProcessingState.FormatText(ProcessingState.PrimaryRecord.ExtraText2)
            ' The last character, the separator left by the final FormatText, is dropped before
            ' the closing fragment is appended.
            _sql = _sql.Substring(0, _sql.Length - 1) & CallerVerifier.GetString2(-1144100262)

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143049126) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            ' Totals are recalculated after the header text has been fixed. Values already
            ' concatenated into _sql are not changed by this call.
            RefreshTotals(True)

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143049205) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            ' For an existing record, a statement keyed on SourceId is queued first, ahead of
            ' every other script.
            If ProcessingState.PrimaryRecord.IsExisting Then SqlScripts.Add(CallerVerifier.GetString2(-1144691715) & ProcessingState.PrimaryRecord.SourceId.ToString & CallerVerifier.GetString2(-1144100262))

            ' IsDirty selects between two script sets. Inside each, an existing record gets an
            ' extra statement keyed on SourceId, followed by one statement that embeds
            ' FormLauncher.ColorSchemeIndex several times.
            If DataAccess.IsDirty Then
                If ProcessingState.PrimaryRecord.IsExisting Then SqlScripts.Add(CallerVerifier.GetString2(-1144691838) & ProcessingState.PrimaryRecord.SourceId.ToString & CallerVerifier.GetString2(-1144691503))
                SqlScripts.Add(CallerVerifier.GetString2(-1143048732) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143048830) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143048461) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143048648) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144691569))
            Else
                If ProcessingState.PrimaryRecord.IsExisting Then SqlScripts.Add(CallerVerifier.GetString2(-1144688952) & ProcessingState.PrimaryRecord.SourceId.ToString & CallerVerifier.GetString2(-1144691503))
                ' The non-dirty variant also embeds a path built by DataAccess.BuildQualifiedPath
                ' between the index occurrences.
                SqlScripts.Add(CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144689093))
            End If

            ' These two statements are queued in every case, between the two IsDirty-dependent
            ' groups.
            SqlScripts.Add(CallerVerifier.GetString2(-1143048333))
            SqlScripts.Add(CallerVerifier.GetString2(-1143047996))

            ' A second IsDirty split queues four more statements. Inside this branch the IIf
            ' condition is always True, so only its first value is used.
            If DataAccess.IsDirty Then
                SqlScripts.Add(CallerVerifier.GetString2(-1143047699))
                SqlScripts.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144691160))
                SqlScripts.Add(CallerVerifier.GetString2(-1144690696))
                SqlScripts.Add(CallerVerifier.GetString2(-1144690260))
                ' When the character at index 1 of CodeChars matches, three extra statements are
                ' queued. The middle one embeds FormLauncher.PendingAmount twice after
                ' NormalizeDecimalPoint.
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    SqlScripts.Add(CallerVerifier.GetString2(-1144689991))
                    SqlScripts.Add(CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1143047672) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1143047389))
                    SqlScripts.Add(CallerVerifier.GetString2(-1144689642))
                End If
            Else
                SqlScripts.Add(CallerVerifier.GetString2(-1144688717))
                SqlScripts.Add(CallerVerifier.GetString2(-1144688608))
                SqlScripts.Add(CallerVerifier.GetString2(-1144688335))
                SqlScripts.Add(CallerVerifier.GetString2(-1144687621))
                ' This mirrors the dirty branch with the non-dirty set of statements.
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    SqlScripts.Add(CallerVerifier.GetString2(-1144687810))
                    SqlScripts.Add(CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144687143))
                    SqlScripts.Add(CallerVerifier.GetString2(-1144686860))
                End If
            End If

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143047160) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            ' The row-table variant is used only when the character at index 0 matches and
            ' SaleRowTable has at least one row. Otherwise the plain batch runs. Both receive the
            ' header text and the whole SqlScripts queue, and return the id stored in SavedId.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) And TableLoader.SaleRowTable.Rows.Count > 0 Then
                SavedId = DataAccess2.ExecuteSqlBatchFromTable(Me, _sql, IsCreditNote, SqlScripts, 0, TableLoader.SaleRowTable, Nothing, String.Empty, Nothing, True)
            Else
                SavedId = DataAccess2.ExecuteSqlBatch(Me, _sql, IsCreditNote, SqlScripts, 0, Nothing, String.Empty, Nothing, True)
            End If

            ' With SaveSqlToFile set, only the header text, not SqlScripts, is written to a file
            ' whose name includes SavedId and today's date. This happens before SavedId is
            ' checked, so a failed save is written too.
            If SaveSqlToFile Then
                Dim _firstText As String = AppHelper.GetOrCreateFolder()
                Dim _filePath As String = AppHelper.CombinePathSegments(_firstText, String.Format(CallerVerifier.GetString2(-1143046687), SavedId, Format(Today.Date, CallerVerifier.GetString2(-1143046713))))
                AppHelper.WriteTextFileWithEncodingName(_filePath, _sql, CallerVerifier.GetString2(-1144098366))
            End If

            _elapsed = Now.Subtract(_startTime)
            ReportContext.PrintJobRunner.TimingLog &= CallerVerifier.GetString2(-1143046739) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

            ' A positive id is the only success signal. It becomes the receipt id, advances
            ' DisplayIndex and is remembered as LastSavedId.
            If SavedId > 0 Then
                ProcessingState.PrimaryRecord.ReceiptId = SavedId
                DisplayIndex += 1
                LastSavedId = SavedId

                ' Settlement runs only when the character at index 0 matches. A settings value of
                ' 1 selects the row-based variant, and any other value selects the plain one.
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143046848), False) = 1 Then
                        SalesPoster.SettleSaleBatchFromRows(SavedId, IsCreditNote, ProcessingState.PrimaryRecord.CustomerId, IncludedIds, ExcludedIds)
                    Else
                        SalesPoster.SettleSaleBatch(SavedId, IsCreditNote, ProcessingState.PrimaryRecord.CustomerId, IncludedIds, ExcludedIds)
                    End If
                End If

                ' _paymentStarted records whether either slot attempted a payment. _paymentOk
                ' holds the result of the last slot attempted.
                If Not skipPayments Then
                    Dim _paymentStarted As Boolean = False
                    Dim _paymentOk As Boolean = False

                    Try
                        Dim _countOne As Integer = AppHelper.ParseIntOrZero(ProcessingState.PrimaryRecord.PaymentType1)
                        ' A terminal payment is attempted only for types 2, 4, 6, 8, 10 or 12,
                        ' with a positive amount, and only when ItemCount is 1.
                        If (_countOne = 2 Or _countOne = 4 Or _countOne = 6 Or _countOne = 8 Or _countOne = 10 Or _countOne = 12) And ProcessingState.PrimaryRecord.PaymentAmount1 > 0 And ItemCount = 1 Then
                            _paymentStarted = True
                            ' The amount is sent in hundredths: 12.34 becomes 1234.
                            Dim _countTwo As Integer = Convert.ToInt32(ProcessingState.PrimaryRecord.PaymentAmount1 * 100)
                            Dim _thirdText As String = SqlClauseBuilder.FindRowValue(TableLoader.PaymentMethodTable, CallerVerifier.GetString2(-1144019105), ProcessingState.PrimaryRecord.PaymentMethod1)
                            Dim _countThree As Integer = CInt(SqlClauseBuilder.FindRowValue(TableLoader.PaymentMethodTable, CallerVerifier.GetString2(-1143046872), ProcessingState.PrimaryRecord.PaymentMethod1))
                            Dim _fourthText As String = SqlClauseBuilder.FindRowValue(TableLoader.OrderTable, CallerVerifier.GetString2(-1144374720), ProcessingState.PrimaryRecord.CustomerId)
                            ' The saved receipt is loaded before the gateway call.
                            LoadReceipt(SavedId)
                            Dim _fifthText As String = String.Empty
                            ' Type 4 sends a text built from the method value, the order value,
                            ' the customer name and the formatted number. Type 6 sends only the
                            ' name and number. Every other type sends an empty text.
                            If _countOne = 4 Then
                                _fifthText = CallerVerifier.GetString2(-1143046854) & _thirdText & CallerVerifier.GetString2(-1144118488) & _fourthText & CallerVerifier.GetString2(-1144104199) & ProcessingState.PrimaryRecord.CustomerName & CallerVerifier.GetString2(-1144118488) & Format(Convert.ToInt32(ProcessingState.PrimaryRecord.CustomerNumber), CallerVerifier.GetString2(-1144824080))
                            ElseIf _countOne = 6 Then
                                _fifthText = ProcessingState.PrimaryRecord.CustomerName & Format(Convert.ToInt32(ProcessingState.PrimaryRecord.CustomerNumber), CallerVerifier.GetString2(-1144824080))
                            End If
                            ' Slot number 1 is passed, with the receipt id given twice. The last
                            ' argument is True only when the looked-up method value equals 8.
                            _paymentOk = Await PaymentGateway2.ProcessPaymentAsync(ProcessingState.PrimaryRecord.ReceiptId, ProcessingState.PrimaryRecord.PaymentMethod1, _countOne, True, 0, _countTwo, 0, 0, True, 1, ProcessingState.PrimaryRecord.ReceiptId, String.Empty, Me, Nothing, Nothing, Nothing, Nothing, Nothing, _fifthText, 0, IIf(_countThree = 8, True, False))
                            If _paymentOk Then
                                ' Success is shown for 5 seconds and failure for 10. Neither
                                ' outcome stops the second slot.
                                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143046899), 5000)
                            Else
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046416), 10000)
                            End If
                        End If
                    Catch _errorA As Exception
                        ' An exception in slot 1 only raises an alert, so slot 2 is still tried.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046465) & _errorA.Message.ToString, 10000)
                    End Try

                    ' The second slot repeats the first with slot number 2 and overwrites
                    ' _paymentOk. Example: slot 1 fails and slot 2 succeeds, giving _paymentOk
                    ' True.
                    Try
                        Dim _countFour As Integer = AppHelper.ParseIntOrZero(ProcessingState.PrimaryRecord.PaymentType2)
                        If (_countFour = 2 Or _countFour = 4 Or _countFour = 6 Or _countFour = 8 Or _countFour = 10 Or _countFour = 12) And ProcessingState.PrimaryRecord.PaymentAmount2 > 0 And ItemCount = 1 Then
                            _paymentStarted = True
                            Dim _countFive As Integer = Convert.ToInt32(ProcessingState.PrimaryRecord.PaymentAmount2 * 100)
                            Dim _sixthText As String = SqlClauseBuilder.FindRowValue(TableLoader.PaymentMethodTable, CallerVerifier.GetString2(-1144019105), ProcessingState.PrimaryRecord.PaymentMethod2)
                            Dim _countSix As Integer = CInt(SqlClauseBuilder.FindRowValue(TableLoader.PaymentMethodTable, CallerVerifier.GetString2(-1143046872), ProcessingState.PrimaryRecord.PaymentMethod2))
                            Dim _seventhText As String = SqlClauseBuilder.FindRowValue(TableLoader.OrderTable, CallerVerifier.GetString2(-1144374720), ProcessingState.PrimaryRecord.CustomerId)
                            LoadReceipt(SavedId)
                            Dim _eighthText As String = String.Empty
                            If _countFour = 4 Then
                                _eighthText = CallerVerifier.GetString2(-1143046854) & _sixthText & CallerVerifier.GetString2(-1144118488) & _seventhText & CallerVerifier.GetString2(-1144104199) & ProcessingState.PrimaryRecord.CustomerName & CallerVerifier.GetString2(-1144118488) & Format(Convert.ToInt32(ProcessingState.PrimaryRecord.CustomerNumber), CallerVerifier.GetString2(-1144824080))
                            ElseIf _countFour = 6 Then
                                _eighthText = ProcessingState.PrimaryRecord.CustomerName & Format(Convert.ToInt32(ProcessingState.PrimaryRecord.CustomerNumber), CallerVerifier.GetString2(-1144824080))
                            End If
                            _paymentOk = Await PaymentGateway2.ProcessPaymentAsync(ProcessingState.PrimaryRecord.ReceiptId, ProcessingState.PrimaryRecord.PaymentMethod2, _countFour, True, 0, _countFive, 0, 0, True, 2, ProcessingState.PrimaryRecord.ReceiptId, String.Empty, Me, Nothing, Nothing, Nothing, Nothing, Nothing, _eighthText, 0, IIf(_countSix = 8, True, False))
                            If _paymentOk Then
                                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143046519), 5000)
                            Else
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046532), 10000)
                            End If
                        End If
                    Catch _errorB As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046597) & _errorB.Message.ToString, 10000)
                    End Try

                    ' A RowCountA of 1 is reset to 0 and the follow-up is skipped. For 0, 2 or 3,
                    ' the follow-up runs when no payment was started or the last attempted one
                    ' succeeded. Because And binds tighter than Or, this reads as Not started Or
                    ' (started And ok).
                    If RowCountA = 1 Then
                        RowCountA = 0
                    ElseIf (RowCountA = 0 Or RowCountA = 2 Or RowCountA = 3) AndAlso (Not _paymentStarted Or _paymentStarted And _paymentOk) Then
                        ' The outcome is kept in IsEnabledA. On False, the text of SerialEdit is
                        ' shown as a warning for 5 seconds.
                        IsEnabledA = Await DataImporter.RunFormWithOptionsAsync(Me, False, ProcessingState.PrimaryRecord.ReceiptId, False, True, Nothing, Nothing, True, SerialEdit, 2, Nothing, False, False, 0)
                        If Not IsEnabledA Then GridHelper.ShowWarningAlert(SerialEdit.Text, 5000)
                    End If
                End If

                ' The salesperson id is stored as a DWord after every successful save, whatever
                ' skipPayments says.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143046603), ProcessingState.PrimaryRecord.SalespersonId, Microsoft.Win32.RegistryValueKind.DWord)

                ' The print job is logged under the new id only when WriteLog is on.
                If ReportContext.PrintJobRunner.WriteLog Then ReportContext.PrintJobRunner.LogPrintJob(SavedId, CallerVerifier.GetString2(-1143046637))

                Return True
            Else
                ' A zero or negative id means the batch did not save. The user is informed and the
                ' method returns False.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Catch _error As Exception
            ' Any exception in the Try block ends the save with its message shown and False
            ' returned.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143046171) & _error.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' This runs for every return inside the Try block, so the caption always shows the
            ' total time of a save that got past the lock check.
            _elapsed = Now.Subtract(_startTime)
            AppHost.AppHost.AppHost().archTime.Caption = Math.Round(_elapsed.TotalSeconds, 3).ToString
        End Try
    End Function

End Class
