' Backs a record-editing form: it validates the editor controls before a save, tracks unsaved
' edits through one dirty flag, and reloads category-dependent settings from the database. Many
' small event handlers only set transactBooleanNewData, and ConfirmDiscardChanges reads that flag
' before each navigation handler moves the grid and calls LoadPage. LoadRecord fills the sign
' factor and the loyalty and e-wallet flags, and RecalculateTotal and SaveRecord then depend on
' them, so it must run after the category changes and before a save. Query text is assembled in
' the shared DataAccess.ControlTypeName field and passed to the DataAccess2 scalar helpers.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditorForm25
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Set to True only by the Alt+Shift+F10 shortcut in HandleShortcutKeys.
    ''' </summary>
    Dim transactBoolean As Boolean
    ''' <summary>
    ''' Record ID passed to SaveRecord. NewRecordClick resets it to 0, and from then on SaveRecord
    ''' shows a warning and stops until an ID above zero is set.
    ''' </summary>
    Dim intIDXtra As Integer
    ''' <summary>
    ''' Key returned by the last navigation call. A value of -1 means no row was returned, and
    ''' LoadPage is then skipped.
    ''' </summary>
    Dim itemIndex As Integer
    ''' <summary>
    ''' Dirty flag. Every MarkDirty handler sets it to True; ConfirmDiscardChanges and
    ''' NewRecordClick read it to decide whether to prompt the user.
    ''' </summary>
    Dim transactBooleanNewData As Boolean
    ''' <summary>
    ''' Grid view that the four navigation handlers pass to GridHelper to pick the next record key.
    ''' </summary>
    Dim galleryControl As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Filled by LoadRecord. When True, the code editor is filled with a database count plus one,
    ''' and both the code and quantity editors are locked.
    ''' </summary>
    Dim boolVoucherSalesNote As Boolean
    ''' <summary>
    ''' Filled by LoadRecord. When it is True together with boolLoyaltyCard, SaveRecord asks for
    ''' confirmation before printing.
    ''' </summary>
    Dim boolEWallet As Boolean
    ''' <summary>
    ''' Filled by LoadRecord. It also drives ExitButton.Enabled, and SaveRecord does nothing unless
    ''' it is True.
    ''' </summary>
    Dim boolLoyaltyCard As Boolean
    ''' <summary>
    ''' Per-category factor loaded by LoadRecord and multiplied with GetMaskEdit in
    ''' RecalculateTotal.
    ''' </summary>
    Dim buttonIncreaseDecrease As Short
    ''' <summary>
    ''' Amount that RecalculateTotal subtracts, but only when _applyFilter is False.
    ''' </summary>
    Dim credNumericIncDec As Decimal

    ''' <summary>
    ''' Runs the checks in a fixed order. The first failing check shows its message and returns
    ''' False, so at most one message appears per call. Any exception also gives False, which blocks
    ''' both save paths.
    ''' </summary>
    Private Function ValidateInput() As Boolean

        Try
            Dim validateDate As Boolean = IsDate(DateEditor.EditValue)
            If validateDate = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' The product search lookup must hold a valid selection; the same check gates
            ' OpenLookup.
            Dim vCek As Boolean = GridHelper.ValidateSearchLookUpEdit(ProductLookup, String.Empty, False, False)
            If vCek = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142067727)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Dim vCekTipe As Boolean = GridHelper.ValidateLookUpEdit(CategoryLookup, String.Empty, False, False)
            If vCekTipe = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833296)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Because Or does not short-circuit, both the length test and the comparison are
            ' always evaluated.
            If CodeEditor.Text.Length = 0 Or CodeEditor.Text = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833391)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' A record with no item rows is rejected even when every header field is valid.
            If ItemsView.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833482)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' And does not short-circuit, so CodeChars(7) is read even when the sentinel differs.
            ' An exception there falls into the Catch and fails validation. When both conditions
            ' hold, a True result from CheckActivation blocks the save with an error icon.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                Dim ceksaldoMem As Boolean = MainMenuHelper.CheckActivation()
                If ceksaldoMem = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833093)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' If the dirty flag is set, the user is only asked about saving: Yes saves, while No and
    ''' Cancel leave the form as it is. The reset below runs only when the flag is clear.
    ''' </summary>
    Private Sub NewRecordClick(sender As Object, e As ItemClickEventArgs)
        Try
            If transactBooleanNewData = True Then
                Dim msgbox As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                            MessageBoxButtons.YesNoCancel,
                                                            MessageBoxIcon.Question, defaultButton:=MessageBoxDefaultButton.Button2)
                If msgbox = DialogResult.Yes Then
                    Call SaveItem_ItemClick(Nothing, Nothing)
                ElseIf msgbox = DialogResult.Cancel Then
                    Return
                End If
            Else
                ' Reset path: re-applies the filter, drops the current ID so SaveRecord will
                ' refuse, clears the name, and reruns the form-load routine.
                _applyFilter = True
                Call UpdateActiveFilter()
                intIDXtra = 0
                NameEditor.Text = String.Empty
                Call OnFormLoad(Nothing, Nothing)

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each MarkDirty handler only raises transactBooleanNewData, so the next navigation or
    ''' new-record action will prompt before any edits are discarded.
    ''' </summary>
    Private Sub MarkDirtyOnEdit(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnClose(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    ''' <summary>
    ''' Marks the form dirty and then refreshes the category-dependent fields. LoadRecord already
    ''' catches its own errors, so this outer handler only guards against failures outside it.
    ''' </summary>
    Private Sub MarkDirtyAndLoad(sender As Object, e As EventArgs)
        transactBooleanNewData = True
        Try
            LoadRecord()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Computes GetCodeEdit = GetSearchEdit + buttonIncreaseDecrease × GetMaskEdit using late-bound
    ''' Object arithmetic. For example, search 100, factor -1 and mask 30 give 70. Any conversion
    ''' error is swallowed and leaves the editor as it was.
    ''' </summary>
    Private Sub RecalculateTotal()
        Try
            If _applyFilter = True Then
                GetCodeEdit.EditValue = GetSearchEdit.EditValue + (buttonIncreaseDecrease * GetMaskEdit.EditValue)
            Else
                GetCodeEdit.EditValue = GetSearchEdit.EditValue + (buttonIncreaseDecrease * GetMaskEdit.EditValue)
                ' This branch has the extra subtraction. Continuing the example with
                ' credNumericIncDec 20, the result becomes 50.
                GetCodeEdit.EditValue = GetCodeEdit.EditValue - credNumericIncDec
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every value that depends on the selected category. Both editors are cleared first,
    ''' so a failed query leaves them blank instead of showing data from the previous category.
    ''' </summary>
    Private Sub LoadRecord()
        Try
            QuantityEditor.EditValue = String.Empty
            CodeEditor.EditValue = String.Empty
            If GridHelper.ValidateLookUpEdit(CategoryLookup, String.Empty, False, False) Then
                _currentNumber = CInt(CategoryLookup.EditValue)
                ' Each query is built by wrapping the category value between fixed fragments in
                ' the shared ControlTypeName field. The next query overwrites it, so the field
                ' must be read right after it is set.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142067840) + CategoryLookup.EditValue.ToString + CallerVerifier.GetString2(-1144100262)
                buttonIncreaseDecrease = DataAccess2.ExecuteScalarShort(DataAccess.ControlTypeName)
                ' The factor has to be fetched before the recalculation, because RecalculateTotal
                ' reads buttonIncreaseDecrease.
                RecalculateTotal()
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142067904) + CategoryLookup.EditValue.ToString + CallerVerifier.GetString2(-1144100262)
                QuantityEditor.EditValue = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142067956) + _currentNumber.ToString + CallerVerifier.GetString2(-1144100262)
                boolVoucherSalesNote = (DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName))
                If boolVoucherSalesNote Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142067517) + _currentNumber.ToString + CallerVerifier.GetString2(-1144100262)
                    ' The next code is the scalar plus one; if the query returns 41, the editor
                    ' shows 42. Locking the editor keeps the user from changing it.
                    CodeEditor.EditValue = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) + 1
                    QuantityEditor.Enabled = False
                    CodeEditor.Enabled = False
                Else
                    QuantityEditor.Enabled = True
                    CodeEditor.Enabled = True
                End If
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142067582) + CategoryLookup.EditValue.ToString + CallerVerifier.GetString2(-1144100262)
                boolLoyaltyCard = (DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName))

                ' The loyalty flag both enables ExitButton and later decides whether SaveRecord
                ' prints anything.
                ExitButton.Enabled = boolLoyaltyCard

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142067636) + CategoryLookup.EditValue.ToString + CallerVerifier.GetString2(-1144100262)
                boolEWallet = (DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName))
                CategoryLookup.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142067706) + CategoryLookup.EditValue.ToString + CallerVerifier.GetString2(-1144100262)), String.Empty, False)
            Else
                ' If no valid category is selected, the loyalty and e-wallet flags are cleared, so
                ' SaveRecord will stop, and the category tooltip is removed.
                QuantityEditor.EditValue = String.Empty
                CodeEditor.EditValue = String.Empty
                boolLoyaltyCard = False
                boolEWallet = False
                CategoryLookup.SuperTip = Nothing
            End If
        Catch ex As Exception
            ' Query failures are reported in a timed alert rather than a modal box, so the user
            ' can keep editing.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143751863) + ex.Message.ToString, 10000)
        Finally
            ' UpdateLookupTag runs on success, on the no-category path and after an exception
            ' alike.
            UpdateLookupTag()
        End Try
    End Sub

    Private Sub MarkDirtyOnTextChange(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnValueChange(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnSelect(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnCheck(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnLeave(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    ''' <summary>
    ''' Returns True when the caller may leave the current record. A clean form passes without a
    ''' prompt, Yes passes only after validation and save, and No discards the edits. Cancel or an
    ''' exception returns the default False.
    ''' </summary>
    Private Function ConfirmDiscardChanges() As Boolean
        Try
            '  Bertanya ke User jika rekaman aktif dimodifikasi

            If Not transactBooleanNewData Then
                ConfirmDiscardChanges = True
                Exit Function
            End If
            Dim msgb As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                          MessageBoxButtons.YesNoCancel,
                                                          MessageBoxIcon.Question, defaultButton:=MessageBoxDefaultButton.Button2)
            ' The Integer result is compared with MsgBoxResult members. Their numeric values match
            ' DialogResult for Yes, No and Cancel.
            Select Case (msgb)
                Case MsgBoxResult.Cancel
                    ConfirmDiscardChanges = False
                Case MsgBoxResult.Yes
                    ' If validation fails, the save is skipped and False keeps the user on the
                    ' current record, so nothing is lost.
                    If Not ValidateInput() Then
                        ConfirmDiscardChanges = False
                    Else
                        SaveItem_ItemClick(Nothing, Nothing)
                        ConfirmDiscardChanges = True
                    End If
                Case MsgBoxResult.No
                    ConfirmDiscardChanges = True
            End Select
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Each navigation handler follows the same pattern: confirm or save pending edits, ask
    ''' GridHelper for a key from galleryControl, and load that page only when the key is not -1.
    ''' This handler uses the first-row helper.
    ''' </summary>
    Private Sub DeleteRecordClick(sender As Object, e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        itemIndex = GridHelper.FocusFirstRowAndGetInt(galleryControl, CallerVerifier.GetString2(-1144101327))

        If itemIndex > -1 Then
            LoadPage(itemIndex)
        End If
    End Sub

    ''' <summary>
    ''' Uses the previous-row helper of GridHelper.
    ''' </summary>
    Private Sub MoveFirstClick(sender As Object, e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        itemIndex = GridHelper.MoveToPreviousRowValue(galleryControl, CallerVerifier.GetString2(-1144101327))

        If itemIndex > -1 Then
            LoadPage(itemIndex)
        End If
    End Sub

    ''' <summary>
    ''' Uses the next-row helper of GridHelper.
    ''' </summary>
    Private Sub MovePreviousClick(sender As Object, e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        itemIndex = GridHelper.MoveToNextRowValue(galleryControl, CallerVerifier.GetString2(-1144101327))

        If itemIndex > -1 Then
            LoadPage(itemIndex)
        End If
    End Sub

    ''' <summary>
    ''' Uses the last-row helper of GridHelper.
    ''' </summary>
    Private Sub MoveNextClick(sender As Object, e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        itemIndex = GridHelper.FocusLastRowAndGetInt(galleryControl, CallerVerifier.GetString2(-1144101327))

        If itemIndex > -1 Then
            LoadPage(itemIndex)
        End If
    End Sub

    Private Sub MarkDirtyOnRowChange(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnFocus(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    ''' <summary>
    ''' If a product is selected, the grid-based lookup opens positioned on that product ID.
    ''' Otherwise the plain lookup opens. Errors are swallowed, so the lookup simply does not open.
    ''' </summary>
    Private Sub OpenLookup(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductLookup, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(ProductLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ProductLookup, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, ProductLookup)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each key test is independent. Alt+Shift+F10 therefore sets transactBoolean and renames
    ''' ExitButton, and it then also opens the preview through the plain F10 test below.
    ''' </summary>
    Private Sub HandleShortcutKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            NewRecordClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            ExitButton.Caption = CallerVerifier.GetString2(-1144743089)
            transactBoolean = True
        End If

        If e.KeyCode = Keys.F9 Then
            ' The & operator turns the number 5 into the text "5" and appends it to the translated
            ' message.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 5, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        If e.KeyCode = Keys.F10 Then
            ReportHelper.ShowControlPreview(Me, String.Empty)
        End If
    End Sub

    Private Sub MarkDirtyOnEnter(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnExit(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnSubmit(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    Private Sub MarkDirtyOnRefresh(sender As Object, e As EventArgs)
        transactBooleanNewData = True
    End Sub

    ''' <summary>
    ''' If HasUnsavedChanges reports pending edits, the user must answer Yes, the input must
    ''' validate and SaveItem_ItemClick must run before SaveRecord runs. No and Cancel both leave
    ''' without saving. A clean form goes straight to SaveRecord.
    ''' </summary>
    Private Sub SaveRecordClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If HasUnsavedChanges() Then
                Dim msgb As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144832530)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                          MessageBoxButtons.YesNoCancel,
                                                          MessageBoxIcon.Question, defaultButton:=MessageBoxDefaultButton.Button2)

                If msgb = DialogResult.Yes Then
                    If Not ValidateInput() Then Exit Sub
                    SaveItem_ItemClick(Nothing, Nothing)
                    ' SaveRecord uses intIDXtra, so after a reset to 0 it stops at its warning.
                    SaveRecord(intIDXtra)
                ElseIf msgb = DialogResult.No Then
                    Exit Sub
                ElseIf msgb = DialogResult.Cancel Then
                    Exit Sub
                End If
            Else
                SaveRecord(intIDXtra)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Works only for an ID above zero and a category with the loyalty flag set. The e-wallet case
    ''' first needs an explicit Yes. PrintReports decides which alert is shown.
    ''' </summary>
    Private Sub SaveRecord(ID As Integer)
        Try
            If Not (ID > 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144109333)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If boolLoyaltyCard Then
                If boolEWallet Then
                    ' Only Yes continues. No and Cancel both return before the wait form appears.
                    If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143872015)), TranslationModule.Translate(CallerVerifier.GetString2(-1143759226)),
                                                MessageBoxButtons.YesNoCancel,
                                                MessageBoxIcon.Question, defaultButton:=MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                        Exit Sub
                    End If
                End If
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' On success the alert uses type 3 with one bitmap; on failure it uses type 2 with
                ' another. In both cases the ID is appended to the alert text.
                If PrintReports(ID, True) Then
                    GridHelper.ShowAlert(Me, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144743340)) & CallerVerifier.GetString2(-1144108132), TranslationModule.Translate(CallerVerifier.GetString2(-1142067258)) & ID.ToString, ImageResources.LoadBitmap047())
                Else
                    GridHelper.ShowAlert(Me, CInt(FormLauncher.MaxTextLength), 2, TranslationModule.Translate(CallerVerifier.GetString2(-1143929293)) & CallerVerifier.GetString2(-1144108132), TranslationModule.Translate(CallerVerifier.GetString2(-1142067258)) & ID.ToString, ImageResources.LoadBitmap040())
                End If
                SplashScreenManager.CloseForm(False)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block closes the wait form again, so an exception during printing still
            ' removes it and resets the cursor.
            SplashScreenManager.CloseForm(False)
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the ID between two fixed fragments and, unlike BuildQueryKey, leaves the shared
    ''' ControlTypeName field untouched.
    ''' </summary>
    Private Function BuildPageKey(ID As Integer) As String
        BuildPageKey = CallerVerifier.GetString2(-1142067267) & ID.ToString & CallerVerifier.GetString2(-1144153456)
    End Function


    ''' <summary>
    ''' Builds its result in three steps and leaves the final string in ControlTypeName as well as
    ''' returning it.
    ''' </summary>
    Private Function BuildPageLink(ID As Integer) As String
        ' Passes the decimal total for the ID through NormalizeDecimalPoint before embedding it in
        ' text.
        Dim Amount As String = AppHelper.NormalizeDecimalPoint(CStr(DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142066932) & ID.ToString)))
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142066441) & ID.ToString & CallerVerifier.GetString2(-1144051193)
        ' Joins one column of the query result into a single string, using the given separator
        ' fragment.
        Dim Dic As String = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142066296) & Amount & CallerVerifier.GetString2(-1142066325) & Dic & CallerVerifier.GetString2(-1142065110) & ID.ToString & CallerVerifier.GetString2(-1144051193)
        BuildPageLink = DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Same shape as BuildPageKey, but it also overwrites the shared ControlTypeName field.
    ''' </summary>
    Private Function BuildQueryKey(ID As Integer) As String
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142064354) & ID.ToString & CallerVerifier.GetString2(-1144153456)
        BuildQueryKey = DataAccess.ControlTypeName
    End Function

    Private Function BuildCacheKey(ID As Integer) As String
        BuildCacheKey = CallerVerifier.GetString2(-1142063122) & ID.ToString & CallerVerifier.GetString2(-1142079178)
    End Function

    ''' <summary>
    ''' When the settings flag equals 1, concatenates fixed fragments with thirteen stored setting
    ''' values, each defaulting to an empty string if missing. Otherwise a fixed fallback string is
    ''' returned.
    ''' </summary>
    Private Function GetConfigSummary() As String
        ' A missing flag returns the default False, which does not equal 1, so the fallback branch
        ' is taken.
        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328789), False) = 1 Then
            Return CStr(CallerVerifier.GetString2(-1143923907) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328366), String.Empty) &
                CallerVerifier.GetString2(-1143923954) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328628), String.Empty) &
                CallerVerifier.GetString2(-1143923487) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117404), String.Empty) &
                CallerVerifier.GetString2(-1143923496) & CallerVerifier.GetString2(-1144101247) &
                DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328379), String.Empty) &
                CallerVerifier.GetString2(-1143923533) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117424), String.Empty) &
                CallerVerifier.GetString2(-1143923556) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328555), String.Empty) &
                CallerVerifier.GetString2(-1143923593) & CallerVerifier.GetString2(-1144101247) &
                DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328592), String.Empty) &
                CallerVerifier.GetString2(-1143923672) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328602), String.Empty) &
                CallerVerifier.GetString2(-1143923697) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328619), String.Empty) &
                CallerVerifier.GetString2(-1143923226) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328328), String.Empty) &
                CallerVerifier.GetString2(-1143923263) & CallerVerifier.GetString2(-1144101247) &
                DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144105847), String.Empty) &
                CallerVerifier.GetString2(-1143923288) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328642), String.Empty) &
                CallerVerifier.GetString2(-1143923317) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328297), String.Empty) &
                CallerVerifier.GetString2(-1143923346) & CallerVerifier.GetString2(-1142079215))
        Else
            Return CallerVerifier.GetString2(-1142078781)
        End If
    End Function
End Class
