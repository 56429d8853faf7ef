' Saves the record in the form, either inserting a new one or updating an existing one, and
' returns whether that worked. Both paths first pass a lock check and transaction validation and
' save the form state. They then check a feature permission and build a list of SQL statements in
' Items09 around the main statement from DataAccess2, and run that list as one batch with
' ProgressBar01 showing progress. After an insert, the form switches to editing the new id, may
' settle sales, may send up to two payment requests and may open follow-up forms. After an update
' it accepts grid changes and rebinds, and DataAccess.IsDirty picks between two variants of most
' statements.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Callers must await the result. Every guard that fails returns False before any statement
    ''' batch is run, so a locked store, an invalid transaction or a refused permission leaves the
    ''' database untouched by this call.
    ''' </summary>
    Private Async Function SaveRecordAsync() As Task(Of Boolean)
        Try
            ' The lock check comes first, so nothing else is read or built when DataAccess2
            ' reports a lock.
            If Not DataAccess2.CheckNotLocked() Then Return False
            If Not ValidateTransaction() Then Return False
            ' SaveFormToJson runs before the insert/update branch, so it happens on both paths
            ' even when a later check then rejects the save.
            SaveFormToJson()
            If _isNewRecord2 Then
                ' The record limit is checked only when MainMenuHelper.SentinelValue equals
                ' exactly 657893; with any other value, new records skip IsLimitReached entirely.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If IsLimitReached() Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return False
                    End If
                End If
                ' Permission 6 is checked after the limit. The refusal message joins the
                ' translated text, the number 6 and AppHelper.AppInfo into one string.
                If Not MainMenuHelper.IsFeatureAllowed(6, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 6 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                End If
                ' When the checkbox is both visible and checked, the start date and time are
                ' replaced with the current date and time before the SQL is built, so the saved
                ' values show the moment of saving. And evaluates both operands.
                If CheckBox01.Visible And CheckBox01.Checked Then
                    StartDateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
                    StartTimeEdit.EditValue = AppHelper.GetTimeOfDayText()
                End If
                ' The main insert statement is kept in Text07 and later handed to the batch
                ' executor together with Items09. An empty result means no statement could be
                ' built, and the save stops here.
                Text07 = CStr(DataAccess2.BuildSaveSql(Me, Text06, Text08, Record01, Controls1, Nothing, Nothing, String.Empty, String.Empty))
                If Text07 = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' _pendingItems is cleared before the grid rows are synced and the export rows are
                ' built. Items09 must hold statements after these calls, because an empty list
                ' stops the insert at the next check.
                _pendingItems.Clear()
                SyncGridRows(True)
                BuildExportRows()
                If Items09.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144825352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                End If
                ' Each apostrophe in the name is doubled before the text goes into a quoted SQL
                ' literal, so it's becomes it''s. The same escaped text appears twice in the
                ' statement, with Number06 between the two copies.
                If NameTextEdit2.Text.Length > 0 Then Items09.Add(CallerVerifier.GetString2(-1144354519) & NameTextEdit2.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144354543) & Number06.ToString() & CallerVerifier.GetString2(-1144354075) & NameTextEdit2.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144354057))
                If ExtraFilter.Length > 0 Then Items09.Add(CallerVerifier.GetString2(-1142795410) & ExtraFilter.ToString() & CallerVerifier.GetString2(-1144100262))
                ' selectedCodes only decides whether these three statements are added. The id list
                ' inside them is built from Items13, not from the selected grid values.
                If UseSelectedRows Then
                    Dim selectedCodes As String = GridHelper.JoinAllColumnValues(DetailGridView, CallerVerifier.GetString2(-1144745669), CallerVerifier.GetString2(-1144066343))
                    If selectedCodes.Length > 0 Then
                        Dim idList As String = GridHelper.JoinIntegerList(Items13, CallerVerifier.GetString2(-1144066343), False)
                        Items09.Add(CallerVerifier.GetString2(-1142795488) & idList & CallerVerifier.GetString2(-1144100262))
                        ' These two lines add one statement each, and IsDirty chooses which
                        ' template each one uses. The same idList is embedded in both.
                        If DataAccess.IsDirty Then Items09.Add(CallerVerifier.GetString2(-1142795062) & idList & CallerVerifier.GetString2(-1144051193)) Else Items09.Add(CallerVerifier.GetString2(-1142794766) & idList & CallerVerifier.GetString2(-1144051193))
                        If DataAccess.IsDirty Then Items09.Add(CallerVerifier.GetString2(-1142794979) & idList & CallerVerifier.GetString2(-1142794674)) Else Items09.Add(CallerVerifier.GetString2(-1142794331) & idList & CallerVerifier.GetString2(-1142794467))
                    End If
                End If
                ' FormLauncher.ColorSchemeIndex is placed four times into this statement. Only the
                ' non-dirty variant also adds a qualified path from DataAccess.BuildQualifiedPath,
                ' followed by the index a fifth time.
                If DataAccess.IsDirty Then
                    Items09.Add(CallerVerifier.GetString2(-1143048732) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141932436) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141932065) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144691569))
                Else
                    Items09.Add(CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144689093))
                End If
                Items09.Add(CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144691264))
                Items09.Add(CallerVerifier.GetString2(-1143047996))
                If DataAccess.IsDirty Then
                    Items09.Add(CallerVerifier.GetString2(-1144691268))
                    ' This line is inside the IsDirty branch, so IIf always yields its first
                    ' choice here. IIf still evaluates both arguments before choosing.
                    Items09.Add(CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144691160)))
                    Items09.Add(CallerVerifier.GetString2(-1144690696))
                    Items09.Add(CallerVerifier.GetString2(-1144690260))
                    ' The three extra statements are added only when the second CodeChars entry
                    ' matches. PendingAmount is formatted with ToString in the current culture, so
                    ' it goes through AppHelper.NormalizeDecimalPoint before it is placed, twice,
                    ' into the SQL text.
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                        Items09.Add(CallerVerifier.GetString2(-1144689991))
                        Items09.Add(CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1143047672) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1143047389))
                        Items09.Add(CallerVerifier.GetString2(-1144689642))
                    End If
                Else
                    Items09.Add(CallerVerifier.GetString2(-1142794169))
                    Items09.Add(CallerVerifier.GetString2(-1144688608))
                    Items09.Add(CallerVerifier.GetString2(-1144688335))
                    Items09.Add(CallerVerifier.GetString2(-1144687621))
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                        Items09.Add(CallerVerifier.GetString2(-1144687810))
                        Items09.Add(CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144687143))
                        Items09.Add(CallerVerifier.GetString2(-1144686860))
                    End If
                End If
                Dim newId As Integer
                ' The table-driven executor is used only when the first CodeChars entry matches
                ' and SourceTable has at least one row. With an empty table the plain executor
                ' runs. Both executors return the new id.
                If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) And TableLoader.SourceTable.Rows.Count > 0 Then
                    newId = DataAccess2.ExecuteSqlBatchFromTable(Me, Text07, _isNewRecord2, Items09, 0, TableLoader.SourceTable, EditItem01, TranslationModule.Translate(CallerVerifier.GetString2(-1142793506)), ProgressBar01, True)
                Else
                    newId = DataAccess2.ExecuteSqlBatch(Me, Text07, _isNewRecord2, Items09, 0, EditItem01, TranslationModule.Translate(CallerVerifier.GetString2(-1144025067)), ProgressBar01, True)
                End If
                ' Any id above zero counts as a successful insert. Zero or a negative value shows
                ' the failure message at the end of this branch and returns False.
                If newId > 0 Then
                    ' Setting the id and clearing _isNewRecord2 moves the form into edit mode, so
                    ' the next save takes the update branch for this id.
                    _selectedId = newId
                    _isNewRecord2 = False
                    IdTextEdit.Text = newId.ToString()
                    ' CDec throws if either editor holds Nothing or non-numeric text. Because the
                    ' insert is already done at that point, the exception lands in the outer
                    ' handler, which returns False even though the record exists.
                    Amount07 = CDec(RemarkTextEdit.EditValue)
                    Amount08 = CDec(SearchTextEdit2.EditValue)
                    Flag25 = True
                    ' AcceptChanges marks the grid rows as saved, so later checks and update
                    ' batches no longer see them as modified.
                    If DetailGridView.GridControl.DataSource IsNot Nothing Then
                        DataTable1 = CType(DetailGridView.GridControl.DataSource, DataTable)
                        DataTable1.AcceptChanges()
                    End If
                    ' Items11 ends up holding exactly one entry, the new id as text.
                    Items11.Clear()
                    Items11.Add(CStr(_selectedId))
                    _pendingItems.Clear()
                    If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then
                        ' The setting is read with False as its default. Only a stored value equal
                        ' to 1 selects the row-based settlement; anything else uses
                        ' SettleSaleBatch with the same arguments.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143046848), False) = 1 Then
                            SalesPoster.SettleSaleBatchFromRows(newId, True, CInt(CategoryLookUp2.EditValue), Numbers2, Numbers3)
                        Else
                            SalesPoster.SettleSaleBatch(newId, True, CInt(CategoryLookUp2.EditValue), Numbers2, Numbers3)
                        End If
                    End If
                    ApplyGridFilter()
                    RenderTitleTag(False)
                    FifthBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    ' The window title is built from two nested format strings: Text05 goes into
                    ' the inner one, and that result plus _selectedId go into the outer one.
                    Text = String.Format(CallerVerifier.GetString2(-1144313525), String.Format(CallerVerifier.GetString2(-1142793547), Text05), _selectedId)
                    MainMenuHelper.WriteLog(4, ProductSearchLookUp.Text)
                    ' Flag29 is False only while BindGrid runs. If BindGrid throws, the outer
                    ' handler does not set it back, so it stays False.
                    Flag29 = False
                    BindGrid(False)
                    Flag29 = True
                    UpdateVisibility()
                    If FormLauncher.StatusFlag = 2 Then OpenLinkedRecord2(Nothing, Nothing)
                    ' These three values are declared outside the payment Try blocks so that the
                    ' follow-up dispatch and the auto-save check further down can still read them.
                    Dim MethodCode As Integer = 0
                    Dim IsFlagged As Boolean = False
                    Dim HasOverride As Boolean = False
                    Try
                        MethodCode = AppHelper.ParseIntOrZero(RegionLookUp.GetColumnValue(CallerVerifier.GetString2(-1144027907)))
                        ' A payment request is sent only for method codes 2, 4, 6, 8, 10 or 12, a
                        ' positive amount in EmailTextEdit and PaymentMode 1. For example, code 3
                        ' or an amount of 0 sends nothing and leaves IsFlagged False.
                        If (MethodCode = 2 Or MethodCode = 4 Or MethodCode = 6 Or MethodCode = 8 Or MethodCode = 10 Or MethodCode = 12) And EmailTextEdit.EditValue > 0 And PaymentMode = 1 Then
                            IsFlagged = True
                            ' The amount is turned into hundredths. For example, 12.50 becomes
                            ' 1250. Convert.ToInt32 rounds halves to even, so 12.345 becomes
                            ' 1234.5 and then 1234.
                            Dim RowIndex As Integer = Convert.ToInt32(Convert.ToDecimal(EmailTextEdit.EditValue) * 100)
                            Dim Label As String = String.Empty
                            ' Only codes 4 and 6 build a label; the other even codes send an empty
                            ' one. Code 4 uses the longer label with the region text, a category
                            ' column and the code, and code 6 only joins the code and the
                            ' formatted number.
                            If MethodCode = 4 Then
                                ' Convert.ToInt32 throws when NameTextEdit2 is not an integer. The
                                ' inner handler then shows a timed alert, and no payment request
                                ' is sent.
                                Label = CStr(CallerVerifier.GetString2(-1143046854) & RegionLookUp.Text & CallerVerifier.GetString2(-1144118488) & CategoryLookUp2.GetColumnValue(CallerVerifier.GetString2(-1144246835)) & CallerVerifier.GetString2(-1144104199) & CodeTextEdit.Text & CallerVerifier.GetString2(-1144118488) & Format(Convert.ToInt32(NameTextEdit2.Text), CallerVerifier.GetString2(-1144824080)))
                            ElseIf MethodCode = 6 Then
                                Label = CodeTextEdit.Text & Format(Convert.ToInt32(NameTextEdit2.Text), CallerVerifier.GetString2(-1144824080))
                            End If
                            ' The last argument becomes True only when this lookup column parses
                            ' to exactly 8. A missing or non-numeric value parses to 0 and gives
                            ' False.
                            Dim Counter As Integer = AppHelper.ParseIntOrZero(RegionLookUp.GetColumnValue(CallerVerifier.GetString2(-1143046872)))
                            ' This call passes 1 in the tenth position, and the StatusLookUp call
                            ' passes 2. _selectedId is given twice, once first and once after that
                            ' marker.
                            HasOverride = Await PaymentGateway2.ProcessPaymentAsync(_selectedId, CInt(RegionLookUp.EditValue), MethodCode, True, 0, RowIndex, 0, 0, True, 1, _selectedId, String.Empty, Me, Nothing, Nothing, Nothing, Nothing, Nothing, Label, 0, CBool(IIf(Counter = 8, True, False)))
                            ' A True result shows the error-style alert for 5000 ms. False shows
                            ' the timed alert for 10000 ms.
                            If HasOverride Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143046899), 5000) Else GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046416), 10000)
                        End If
                    Catch LoadError As Exception
                        ' Errors from the first payment request are only shown as an alert and are
                        ' not rethrown, so the insert still returns True and the second request is
                        ' still tried.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046465) & LoadError.Message.ToString(), 10000)
                    End Try
                    Dim LoopIndex As Integer = 0
                    Try
                        ' The second request follows the same rules but reads StatusLookUp and
                        ' TextEditor01. It overwrites IsFlagged and HasOverride, so after both
                        ' run, HasOverride holds the result of the last request sent.
                        LoopIndex = AppHelper.ParseIntOrZero(StatusLookUp.GetColumnValue(CallerVerifier.GetString2(-1144027907)))
                        If (LoopIndex = 2 Or LoopIndex = 4 Or LoopIndex = 6 Or LoopIndex = 8 Or LoopIndex = 10 Or LoopIndex = 12) And TextEditor01.EditValue > 0 And PaymentMode = 1 Then
                            IsFlagged = True
                            ' The limit uses the same hundredths conversion as the first request.
                            ' For example, 3.07 becomes 307.
                            Dim Limit As Integer = Convert.ToInt32(Convert.ToDecimal(TextEditor01.EditValue) * 100)
                            Dim StatusText As String = String.Empty
                            If LoopIndex = 4 Then
                                StatusText = CStr(CallerVerifier.GetString2(-1143046854) & StatusLookUp.Text & CallerVerifier.GetString2(-1144118488) & CategoryLookUp2.GetColumnValue(CallerVerifier.GetString2(-1144246835)) & CallerVerifier.GetString2(-1144104199) & CodeTextEdit.Text & CallerVerifier.GetString2(-1144118488) & Format(Convert.ToInt32(NameTextEdit2.Text), CallerVerifier.GetString2(-1144824080)))
                            ElseIf LoopIndex = 6 Then
                                StatusText = CodeTextEdit.Text & Format(Convert.ToInt32(NameTextEdit2.Text), CallerVerifier.GetString2(-1144824080))
                            End If
                            Dim [Step] As Integer = AppHelper.ParseIntOrZero(StatusLookUp.GetColumnValue(CallerVerifier.GetString2(-1143046872)))
                            ' Apart from the source lookups, the amount, the label and the marker
                            ' value 2, the arguments match the first request.
                            HasOverride = Await PaymentGateway2.ProcessPaymentAsync(_selectedId, CInt(StatusLookUp.EditValue), LoopIndex, True, 0, Limit, 0, 0, True, 2, _selectedId, String.Empty, Me, Nothing, Nothing, Nothing, Nothing, Nothing, StatusText, 0, CBool(IIf([Step] = 8, True, False)))
                            If HasOverride Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143046519), 5000) Else GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046532), 10000)
                        End If
                    Catch CaughtError As Exception
                        ' As with the first request, an exception here only produces an alert, and
                        ' the method goes on to the follow-up forms.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046597) & CaughtError.Message.ToString(), 10000)
                    End Try
                    ' Odd codes 1, 7, 9 and 11 open a follow-up entry form instead of a payment.
                    ' MethodCode is checked first, so when both lookups qualify only the invoice
                    ' entry opens. Both branches reset Number08 to 0, which turns off the
                    ' auto-save actions below.
                    If MethodCode = 1 Or MethodCode = 7 Or MethodCode = 9 Or MethodCode = 11 Then
                        Number08 = 0
                        OpenInvoiceEntry(Nothing, Nothing, True)
                    ElseIf LoopIndex = 1 Or LoopIndex = 7 Or LoopIndex = 9 Or LoopIndex = 11 Then
                        Number08 = 0
                        OpenLineEntry(Nothing, Nothing, True)
                    End If
                    ' Number08 1 opens the document form. Number08 2 or 3 runs the importer only
                    ' if no payment was requested, or if the last request returned True, because
                    ' And binds tighter than Or. For example, IsFlagged True with HasOverride
                    ' False skips the import.
                    If AutoSaveSwitch.Checked Then
                        If Number08 = 1 Then
                            OpenDocumentForm(Nothing, Nothing)
                        ElseIf (Number08 = 2 Or Number08 = 3) AndAlso (Not IsFlagged Or IsFlagged And HasOverride) Then
                            UploadSucceeded = Await DataImporter.RunFormWithOptionsAsync(Me, False, _selectedId, False, True, Nothing, Nothing, True, FirstTextEdit, 2, Nothing, False, False, 0)
                            ' When the import fails, the text that the importer left in
                            ' FirstTextEdit is shown as the error message.
                            If Not UploadSucceeded Then XtraMessageBox.Show(FirstTextEdit.Text, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        End If
                    End If
                    ' The insert reports success even when a payment request or the import failed,
                    ' because those failures are only shown to the user.
                    Return True
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                End If
            Else
                ' The update path checks the same permission 6 as the insert path but passes a
                ' different second argument.
                If Not MainMenuHelper.IsFeatureAllowed(6, CallerVerifier.GetString2(-1144251491)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 6 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                End If
                ' A True result from the duplicate check means a conflict, so the update stops
                ' before any statement is built.
                If ValidateDuplicateCode(CStr(_selectedId)) Then Return False
                ' These statements, keyed by _selectedId, are added to Items09 before the
                ' statement from BuildUpdateSql, ahead of the main update text.
                If DataAccess.IsDirty Then
                    Items09.Add(CallerVerifier.GetString2(-1142793618) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1142793469) & _selectedId.ToString() & CallerVerifier.GetString2(-1142792705) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1142792936) & _selectedId.ToString() & CallerVerifier.GetString2(-1142792226) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then Items09.Add(CallerVerifier.GetString2(-1142677297) & _selectedId.ToString() & CallerVerifier.GetString2(-1144350345) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                Else
                    Items09.Add(CallerVerifier.GetString2(-1142808375) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1142676123) & _selectedId.ToString() & CallerVerifier.GetString2(-1144253922))
                    Items09.Add(CallerVerifier.GetString2(-1142808172) & _selectedId.ToString() & CallerVerifier.GetString2(-1144051193))
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then Items09.Add(CallerVerifier.GetString2(-1142675671) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                End If
                ' Unlike the insert builder, BuildUpdateSql also receives the record id and the
                ' Items03 and Items04 lists.
                Text07 = CStr(DataAccess2.BuildUpdateSql(Me, Text06, Text08, Record01, Controls1, _selectedId, Items03, Items04, String.Empty, False, String.Empty))
                Items09.Add(Text07)
                ' The grid rows are synced with False here, while the insert path uses True.
                SyncGridRows(False)
                BuildExportRows()
                ' If HasPendingChanges reports nothing to save, an information message is shown
                ' and False is returned. None of the statements already collected in Items09 are
                ' run.
                If Not HasPendingChanges() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144839799)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return False
                End If
                If DataAccess.IsDirty Then
                    Items09.Add(CallerVerifier.GetString2(-1142807999) & CStr(_selectedId) & CallerVerifier.GetString2(-1144100262))
                    ' As on the insert path, ColorSchemeIndex appears four times. Here the
                    ' statement is also limited to _selectedId.
                    Items09.Add(CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144510646) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _selectedId.ToString())
                    Items09.Add(CallerVerifier.GetString2(-1144353112) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    ' IsDirty is True in this branch, so IIf again yields its first choice. This
                    ' statement adds the record id to the same fixed fragments used on the insert
                    ' path.
                    Items09.Add(CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262)))
                    Items09.Add(CallerVerifier.GetString2(-1144509953) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1144351891) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    ' The pending-amount statements use the same second CodeChars test and
                    ' normalized amount as on insert, but they are tied to _selectedId.
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                        Items09.Add(CallerVerifier.GetString2(-1144351625) & _selectedId.ToString() & CallerVerifier.GetString2(-1144051193))
                        Items09.Add(CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144350867) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                        Items09.Add(CallerVerifier.GetString2(-1144350654) & _selectedId.ToString() & CallerVerifier.GetString2(-1144350345) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    End If
                    ' The last statement of each variant combines Number06 with the record id.
                    Items09.Add(CallerVerifier.GetString2(-1142808063) & Number06.ToString() & CallerVerifier.GetString2(-1142807695) & _selectedId.ToString() & CallerVerifier.GetString2(-1143813210))
                Else
                    Items09.Add(CallerVerifier.GetString2(-1142807999) & CStr(_selectedId) & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _selectedId.ToString())
                    Items09.Add(CallerVerifier.GetString2(-1142807723) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1142807056) & _selectedId.ToString() & CallerVerifier.GetString2(-1144253922))
                    Items09.Add(CallerVerifier.GetString2(-1142806840) & _selectedId.ToString() & CallerVerifier.GetString2(-1144153456))
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                        Items09.Add(CallerVerifier.GetString2(-1144298473) & _selectedId.ToString() & CallerVerifier.GetString2(-1144051193))
                        Items09.Add(CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144297268) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                        Items09.Add(CallerVerifier.GetString2(-1144296986) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    End If
                    Items09.Add(CallerVerifier.GetString2(-1144298284) & _selectedId.ToString() & CallerVerifier.GetString2(-1144100262))
                    Items09.Add(CallerVerifier.GetString2(-1142806598) & Number06.ToString() & CallerVerifier.GetString2(-1142807695) & _selectedId.ToString() & CallerVerifier.GetString2(-1143813210))
                End If
                ' The whole list, including the main update statement, runs through one call. The
                ' number 30 and the other arguments are passed as given. A False result shows a
                ' message and returns False.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, Items09, 30, Nothing, 1, False, EditItem01, TranslationModule.Translate(CallerVerifier.GetString2(-1144025067)), ProgressBar01, True, String.Empty) Then
                    If DetailGridView.GridControl.DataSource IsNot Nothing Then
                        DataTable1 = CType(DetailGridView.GridControl.DataSource, DataTable)
                        DataTable1.AcceptChanges()
                    End If
                    MainMenuHelper.WriteLog(5, ProductSearchLookUp.Text)
                    ' SalesReports.ProcessIdRecord runs only when Number11 differs from the
                    ' current category. It receives Number11, not the newly chosen category.
                    If Number11 <> CategoryLookUp2.EditValue Then SalesReports.ProcessIdRecord(Number11)
                    ' On update, the import runs when auto-save is on and either Number08 is 3 or
                    ' SecondTextEdit has text. AndAlso skips the second test when auto-save is
                    ' off.
                    If AutoSaveSwitch.Checked AndAlso (Number08 = 3 Or SecondTextEdit.Text.Length > 0) Then
                        UploadSucceeded = Await DataImporter.RunFormWithOptionsAsync(Me, False, _selectedId, False, True, Nothing, Nothing, True, FirstTextEdit, 2, Nothing, False, False, 0)
                        If Not UploadSucceeded Then XtraMessageBox.Show(FirstTextEdit.Text, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    End If
                    ' The grid is rebound last, after the import, with Flag29 cleared while it
                    ' runs, as on the insert path.
                    Flag29 = False
                    BindGrid(False)
                    Flag29 = True
                Else
                    ' A failed batch shows an information message rather than an error, and the
                    ' grid is not rebound.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return False
                End If
                ' True is returned only when the batch at RunScriptsWithProgressAndSql
                ' succeeded. On failure the user sees the message above and False is returned.
                Return True
            End If
        Catch FailedError As Exception
            ' Any exception, including one from BindGrid or a cast after a successful insert, ends
            ' here. Its message is shown and the caller gets False.
            XtraMessageBox.Show(FailedError.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' This is the only return in the handler.
            Return False
        End Try
    End Function
End Class
