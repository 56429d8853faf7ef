' Checks the form's inputs before a save, tracks unsaved edits through the _isDirty flag that many
' event handlers set, recalculates linked price fields from one another, moves between grid rows
' and opens child lookup forms and report views for the current record. Navigation and new-record
' actions look at _isDirty first, so unsaved edits can be saved through SaveCurrentRecord or
' dropped; a row is loaded only when the grid helper returns an index above -1. Price
' recalculation runs through ComputeRetailPrice or RecalculateBaseFromRetail, which both raise
' _isCalculating around their work and then call RecalculateAmounts. Report actions need
' _currentId above zero.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' When True, ComputeRetailPrice and RecalculateBaseFromRetail skip their recalculation;
    ''' nothing in this file sets it.
    ''' </summary>
    Dim _isLoading As Boolean
    ''' <summary>
    ''' Compared with JenisVendor in the duplicate check of ValidateInputs; a non-empty value that
    ''' differs from the current text adds one to the match count.
    ''' </summary>
    Dim SavedVendorText As String
    ''' <summary>
    ''' Raised while a price recalculation writes into the boxes, so RecalculateBaseFromRetail
    ''' returns early instead of recalculating back in the other direction.
    ''' </summary>
    Dim _isCalculating As Boolean

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, which shows its own message and
    ''' returns False; an exception anywhere also returns False, but with no message.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Try
            If IsDate(Me.TransactionDateEdit.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' These two only pass the helper's result through CBool; no message box is shown here,
            ' so any feedback for an empty field comes from the helper.
            If CBool(AppHelper.CheckTextRequired(Me.MainTextEdit, CallerVerifier.GetString2(-1144246835))) = False Then Return False
            If CBool(AppHelper.CheckTextRequired(Me.SecondTextEdit, CallerVerifier.GetString2(-1144250686))) = False Then Return False
            ' The edit value is checked against the mask already set on the control, so changing
            ' the mask in the designer changes what passes here.
            If ValidateMask(Me.MainTextEdit.Properties.Mask.EditMask, CStr(Me.MainTextEdit.EditValue)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250693)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If GridHelper.ValidateLookUpEdit(Me.MainLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250790)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If GridHelper.ValidateLookUpEdit(Me.SecondLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250399)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The two options exclude each other; having both checked blocks the save.
            If Me.OptionCheck4.Checked And Me.OptionCheck5.Checked Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250464)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The whole block of extra checks runs only when the code character matches and
            ' _canSelect is True; pressing F2 clears _canSelect (see HandleFunctionKeys), which
            ' skips every check below.
            If CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506) And Me._canSelect Then
                ' EntryMode 1 requires JenisVendor and VendorNoRek; any other mode requires
                ' BankNama1 and BankNoRek1 instead.
                If DatabaseHelper.EntryMode = 1 Then
                    If Me.JenisVendor.Text.Length = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250571)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    ElseIf Me.VendorNoRek.Text.Length = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144201042)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                    ' The four lookups below are required except when MainMenuHelper.SentinelValue
                    ' equals 657893.
                    If Not MainMenuHelper.SentinelValue = 657893 Then
                        If GridHelper.ValidateLookUpEdit(Me.DurasiPembayaran, String.Empty, False, False) = False Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144201125)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                        If GridHelper.ValidateLookUpEdit(Me.SixthLookUp, String.Empty, False, False) = False Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144200712)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                        If GridHelper.ValidateLookUpEdit(Me.SeventhLookUp, String.Empty, False, False) = False Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144200803)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                        If GridHelper.ValidateLookUpEdit(Me.EighthLookUp, String.Empty, False, False) = False Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144200950)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                    End If
                Else
                    If Me.BankNama1.Text.Length = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144200513)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    ElseIf Me.BankNoRek1.Text.Length = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144200664)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
                ' Duplicate check: a positive value for count minus one for an existing record,
                ' minus one more when _dataLoaded is True, means the name is taken. Example: when
                ' an existing record is edited and its name matches once, 1 - 1 - 0 = 0 and the
                ' check passes; a second match gives 2 - 1 = 1 and the save is blocked. Renaming
                ' to a name that is already used once gives 1 + 1 - 1 = 1 because of the
                ' SavedVendorText bump, so that is blocked too.
                If Me.JenisVendor.Text.Length > 0 Then
                    ' Single quotes in the text are doubled before it is joined into the query
                    ' text, so a name containing an apostrophe stays inside the quoted literal.
                    Dim vendorCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144200227) + Me.JenisVendor.Text.Replace("'", "''") + CallerVerifier.GetString2(-1144101318))
                    If Me.SavedVendorText <> Me.JenisVendor.Text And Me.SavedVendorText <> String.Empty Then vendorCount += 1
                    If vendorCount - IIf(Me._isNewRecord, 0, 1) - IIf(Me._dataLoaded, 1, 0) > 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144200315)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
                ' Same counting rule as the vendor check, with SavedCodeText as the saved value.
                If Me.BankNama1.Text.Length > 0 Then
                    Dim bankCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144199958) + Me.BankNama1.Text.Replace("'", "''") + CallerVerifier.GetString2(-1144101318))
                    If Me.SavedCodeText <> Me.BankNama1.Text And Me.SavedCodeText <> String.Empty Then bankCount += 1
                    If bankCount - IIf(Me._isNewRecord, 0, 1) - IIf(Me._dataLoaded, 1, 0) > 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144199983)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
                ' Unlike the two checks above, a match here only warns. Only Yes lets the
                ' validation continue; No, Cancel or closing the box returns False, and No is the
                ' default button.
                If Me._textEdit13.Text.Length > 0 Then
                    Dim noteCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144200136) + Me._textEdit13.Text.Replace("'", "''") + CallerVerifier.GetString2(-1144101318))
                    If Me.SavedNoteText <> Me._textEdit13.Text And Me.SavedNoteText <> String.Empty Then noteCount += 1
                    If noteCount - IIf(Me._isNewRecord, 0, 1) - IIf(Me._dataLoaded, 1, 0) > 0 Then
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144199710)), TranslationModule.Translate(CallerVerifier.GetString2(-1144199927)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return False
                    End If
                End If
            End If
            Return True
        Catch
            ' Any exception here is treated as a failed validation.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' If there are unsaved edits, Yes saves first, Cancel aborts and No discards them. In every
    ''' path that continues, the form is then reset to a new, empty record.
    ''' </summary>
    Private Sub PrepareNewRecord(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If Me._isDirty Then
                ' The dialog result is held as an Integer and compared with the DialogResult
                ' values below.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.Yes Then '--Yes
                    SaveCurrentRecord(Nothing, Nothing)
                    ' A failed save leaves the edits in place rather than blanking them.
                    If Me._isDirty Then Exit Sub
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                Else
                    'DoNothing
                End If
            End If
            ' A zero _currentId also turns off the preview, export, print and pending-reload
            ' actions, which all require it to be above zero. OnFormLoad then rebuilds the form
            ' for the new record.
            Me._isNewRecord = True
            Me._currentId = 0
            OnFormLoad(Nothing, Nothing)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Every MarkDirtyOn handler in this file only sets _isDirty; PrepareNewRecord and
    ''' ConfirmDiscardChanges read it to decide whether to prompt.
    ''' </summary>
    Private Sub MarkDirtyOnLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    ''' <summary>
    ''' Sets _isDirty and runs the three price recalculations in this order; it writes nothing to
    ''' the database itself.
    ''' </summary>
    Private Sub SaveRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
        ComputeRetailPrice(Nothing, Nothing)
        RecalculateSellPrice(Nothing, Nothing)
        RecalculateSecondarySellPrice(Nothing, Nothing)
    End Sub
    Private Sub MarkDirtyOnChange(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    Private Sub MarkDirtyOnSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    ''' <summary>
    ''' Does nothing when OptionCheck1 is checked. Each derived box is base + base × percent / 100.
    ''' Example: SeventhTextEdit 100 with RemarkBox 10 gives SixthTextEdit 110; a lookup percentage
    ''' of 11 then gives NameBox 110 + 12.1 = 122.1. The boxes' text is converted implicitly for the
    ''' arithmetic, so an empty or non-numeric box throws, and the empty Catch quietly skips every
    ''' update after that point.
    ''' </summary>
    Private Sub RecalculateAmounts()
        Try
            If Me.OptionCheck1.Checked = True Then Exit Sub
            ' SixthTextEdit and DateBox are refreshed only when SeventhTextEdit is positive.
            ' NameBox and AmountBox are always recalculated, from whatever values the first two
            ' boxes then hold.
            If Convert.ToDecimal(Me.SeventhTextEdit.Text) > 0 Then
                ' The format string gets four '0' characters appended before it is applied.
                Me.SixthTextEdit.Text = Convert.ToDecimal((Me.SeventhTextEdit.Text) + ((Me.SeventhTextEdit.Text) * ((Me.RemarkBox.Text) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
            End If
            ' The percentage is read from the SecondLookUp column whose name
            ' ExportHelper.GetDatabaseProviderName() returns.
            Me.NameBox.Text = Convert.ToDecimal((Me.SixthTextEdit.Text) + ((Me.SixthTextEdit.Text) * ((Me.SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName())) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
            If Convert.ToDecimal(Me.SeventhTextEdit.Text) > 0 Then
                Me.DateBox.Text = Convert.ToDecimal((Me.SeventhTextEdit.Text) + ((Me.SeventhTextEdit.Text) * ((Me.NoteBox.Text) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
            End If
            Me.AmountBox.Text = Convert.ToDecimal((Me.DateBox.Text) + ((Me.DateBox.Text) * ((Me.SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName())) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
            ' When RemoteSync is not disabled, each checked option derives its box from CodeBox
            ' with its own percentage: _textEdit7 uses TextInput3 and EighthTextEdit uses
            ' TextInput4. CodeBox must be positive for either one.
            If RemoteSync.IsDisabled = False Then
                If Me.OptionCheck2.Checked = True Then
                    If Convert.ToDecimal(Me.CodeBox.Text) > 0 Then
                        Me._textEdit7.Text = Convert.ToDecimal((Me.CodeBox.Text) + ((Me.CodeBox.Text) * ((Me.TextInput3.Text) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
                    End If
                End If
                If Me.OptionCheck3.Checked = True Then
                    If Convert.ToDecimal(Me.CodeBox.Text) > 0 Then
                        Me.EighthTextEdit.Text = Convert.ToDecimal((Me.CodeBox.Text) + ((Me.CodeBox.Text) * ((Me.TextInput4.Text) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets CodeBox to SeventhTextEdit × (1 + percent / 100). For example, 100 with 11 percent
    ''' gives 111. It then refreshes the dependent boxes through RecalculateAmounts.
    ''' </summary>
    Private Sub ComputeRetailPrice(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
        Try
            If Me._isLoading = False Then
                Me._isCalculating = True
                Me.CodeBox.Text = Convert.ToDecimal((Me.SeventhTextEdit.Text) + ((Me.SeventhTextEdit.Text) * ((Me.SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName())) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
                Me.RecalculateAmounts()
            End If
        Catch
        Finally
            ' The Finally clears the flag and refreshes both status icons even when loading
            ' skipped the calculation or the calculation threw.
            Me._isCalculating = False
            Me.UpdateFirstStatusIcon()
            Me.UpdateSecondStatusIcon()
        End Try
    End Sub
    Private Sub MarkDirtyOnEdit(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    Private Sub MarkDirtyOnEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    Private Sub MarkDirtyOnLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    ''' <summary>
    ''' True means the caller may go on. Yes validates first and returns False if the inputs fail;
    ''' otherwise it saves and returns True whatever the save's outcome. No returns True and Cancel
    ''' returns False. Any other result, or an exception, reaches the end of the function and
    ''' returns False, the default for a Boolean.
    ''' </summary>
    Private Function ConfirmDiscardChanges() As Boolean
        Try
            If Me._isDirty = False Then Return True
            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = Windows.Forms.DialogResult.Yes Then '--Yes
                If Not (ValidateInputs()) Then Return False
                SaveCurrentRecord(Nothing, Nothing)
                Return True
            ElseIf answer = Windows.Forms.DialogResult.No Then    '--No
                Return True
            ElseIf answer = Windows.Forms.DialogResult.Cancel Then '--Cancel
                Return False
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' The helper focuses the first grid row and reads an integer from the named column; -1 means
    ''' there is no row, and then the form is left as it is. The value is stored in _pageNumber and
    ''' passed to LoadRecord.
    ''' </summary>
    Private Sub MoveFirst(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not (ConfirmDiscardChanges()) Then Exit Sub
        Me._pageNumber = GridHelper.FocusFirstRowAndGetInt(Me._gridView, CallerVerifier.GetString2(-1144101327))
        If Me._pageNumber > -1 Then
            LoadRecord(Me._pageNumber)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as MoveFirst, applied to the previous row.
    ''' </summary>
    Private Sub MovePrevious(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not (ConfirmDiscardChanges()) Then Exit Sub
        Me._pageNumber = GridHelper.MoveToPreviousRowValue(Me._gridView, CallerVerifier.GetString2(-1144101327))
        If Me._pageNumber > -1 Then
            LoadRecord(Me._pageNumber)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as MoveFirst, applied to the next row.
    ''' </summary>
    Private Sub MoveNext(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not (ConfirmDiscardChanges()) Then Exit Sub
        Me._pageNumber = GridHelper.MoveToNextRowValue(Me._gridView, CallerVerifier.GetString2(-1144101327))
        If Me._pageNumber > -1 Then
            LoadRecord(Me._pageNumber)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as MoveFirst, applied to the last row.
    ''' </summary>
    Private Sub MoveLast(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not (ConfirmDiscardChanges()) Then Exit Sub
        Me._pageNumber = GridHelper.FocusLastRowAndGetInt(Me._gridView, CallerVerifier.GetString2(-1144101327))
        If Me._pageNumber > -1 Then
            LoadRecord(Me._pageNumber)
        End If
    End Sub
    Private Sub MarkDirtyOnClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub

    Private Sub MarkDirtyOnCheck(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    ''' <summary>
    ''' A wait form covers the work. If ActivateOwnedForm returns False, a DataGridForm16 is created
    ''' for MainLookUp's current value, added as an owned form and shown; the lookup itself is
    ''' passed to the new form as well. The Finally closes the wait form on every path.
    ''' </summary>
    Private Sub OpenDetailForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199454)) = False Then
                ' A value that cannot be converted becomes -1, which is passed on as text.
                Dim id As Integer = DataAccess2.ToIntOrDefault(Me.MainLookUp.EditValue, -1)
                Dim frm As New DataGridForm16(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(id), True, True, True, Me.MainLookUp)
                MyBase.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as OpenDetailForm for SecondLookUp, without the wait form.
    ''' </summary>
    Private Sub OpenLookupForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199480)) = False Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(Me.SecondLookUp.EditValue, -1)
                Dim frm As New DataGridForm43(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144199457), CStr(id), True, True, True, Me.SecondLookUp)
                MyBase.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as OpenDetailForm for FourthLookUp, without the wait form.
    ''' </summary>
    Private Sub OpenSearchForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199492)) = False Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(Me.FourthLookUp.EditValue, -1)
                Dim frm As New RecordGridForm31(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(id), True, True, True, Me.FourthLookUp)
                MyBase.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ThirdLookUp's current value is passed as text, with 0 sent in place of a database null.
    ''' </summary>
    Private Sub ShowLookupDialog(ByVal sender As Object, ByVal e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144199551)), CallerVerifier.GetString2(-1144244901), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144232501)), Me.ThirdLookUp, 350, 600, CStr(IIf(IsDBNull(Me.ThirdLookUp.EditValue), 0, Me.ThirdLookUp.EditValue)), Nothing, 53)
    End Sub
    Private Sub ShowHelpTopic(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub
    ''' <summary>
    ''' Function-key shortcuts for the form; whether keys typed in child controls reach this handler
    ''' depends on the form's KeyPreview setting.
    ''' </summary>
    Private Sub HandleFunctionKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            ' F3 copies the main text and second text into both field pairs, so the fields that
            ' ValidateInputs requires under either EntryMode are filled.
            Me.JenisVendor.Text = Me.MainTextEdit.Text
            Me.BankNama1.Text = Me.MainTextEdit.Text
            Me.VendorNoRek.Text = Me.SecondTextEdit.Text
            Me.BankNoRek1.Text = Me.SecondTextEdit.Text
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144199595), 5000)
        End If
        ' Nothing in this file sets _canSelect back, so after F2 the extra checks in
        ' ValidateInputs stay off.
        If e.KeyCode = Keys.F2 Then Me._canSelect = False
        If e.KeyCode = Keys.F5 Then PrepareNewRecord(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveCurrentRecord(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then RunBatchOperation(Nothing, Nothing)
        ' F9 shows a translated message with the digit 3 appended.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(3), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        If e.KeyCode = Keys.F10 Then
            ReportHelper.ShowControlPreview(Me, String.Empty)
        End If
    End Sub
    Private Sub MarkDirtyOnKeyUp(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub
    Private Sub MarkDirtyOnTextChange(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
    End Sub

    ''' <summary>
    ''' Same as ShowLookupDialog, but for FifthLookUp.
    ''' </summary>
    Private Sub ShowSecondLookupDialog(ByVal sender As Object, ByVal e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144199188)), CallerVerifier.GetString2(-1144244513), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144232531)), Me.FifthLookUp, 350, 600, CStr(IIf(IsDBNull(Me.FifthLookUp.EditValue), 0, Me.FifthLookUp.EditValue)), Nothing, 54)
    End Sub
    ''' <summary>
    ''' The title is a translated prefix plus SecondTextEdit's text. The record id is joined between
    ''' two fixed strings to form the last argument.
    ''' </summary>
    Private Sub ShowReportPreview(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Me._currentId > 0 Then
            FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144199253)) + Me.SecondTextEdit.Text, CallerVerifier.GetString2(-1144199280) + Me._currentId.ToString + CallerVerifier.GetString2(-1144245696))
        End If
    End Sub
    ''' <summary>
    ''' Export and print build the same id string and differ only in the viewer they open and in
    ''' their title.
    ''' </summary>
    Private Sub ExportReport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Me._currentId > 0 Then
            FormLauncher.ShowDocumentView(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144199387)) + Me.SecondTextEdit.Text, CallerVerifier.GetString2(-1144198936) + Me._currentId.ToString + CallerVerifier.GetString2(-1144100262))
        End If
    End Sub

    Private Sub PrintReport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Me._currentId > 0 Then
            FormLauncher.ShowPrintView(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144198926)) + Me.SecondTextEdit.Text, CallerVerifier.GetString2(-1144198936) + Me._currentId.ToString + CallerVerifier.GetString2(-1144100262))
        End If
    End Sub
    ''' <summary>
    ''' The query text is stored in the shared DataAccess.ControlTypeName before it is run. When the
    ''' count is positive, IsInitializing is set before the prompt, so later calls skip it whether
    ''' or not the user answers Yes. Only Yes calls ExportReport2.
    ''' </summary>
    Private Sub PromptPendingReplace()
        Try
            If Me._currentId > 0 And Not (Me.IsInitializing) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144198981) + Me._currentId.ToString + CallerVerifier.GetString2(-1144199091)
                Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If count > 0 Then
                    Me.IsInitializing = True
                    If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144199135)), Me.SecondTextEdit.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144198836)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then ExportReport2(Nothing, Nothing)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' All four CheckPending handlers run the same check and act only while IsPendingReload is
    ''' True.
    ''' </summary>
    Private Sub CheckPendingOnShown(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.IsPendingReload Then PromptPendingReplace()
    End Sub
    Private Sub CheckPendingOnLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.IsPendingReload Then PromptPendingReplace()
    End Sub
    Private Sub CheckPendingOnRecalc(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.IsPendingReload Then PromptPendingReplace()
    End Sub

    Private Sub CheckPendingOnSave(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.IsPendingReload Then PromptPendingReplace()
    End Sub
    ''' <summary>
    ''' The inverse of ComputeRetailPrice: SeventhTextEdit = CodeBox / (1 + percent / 100). For
    ''' example, 111 with 11 percent gives 100. _isDirty is set even when the method returns early.
    ''' </summary>
    Private Sub RecalculateBaseFromRetail(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._isDirty = True
        Try
            ' Exit Sub inside the Try still runs the Finally, so an early exit also clears
            ' _isCalculating and refreshes both status icons.
            If Me._isLoading Or Me._isCalculating Then Exit Sub
            Me._isCalculating = True
            Me.SeventhTextEdit.Text = Convert.ToDecimal((Me.CodeBox.Text) / (1 + ((Me.SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName())) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
            Me.RecalculateAmounts()
        Catch
        Finally
            Me._isCalculating = False
            Me.UpdateFirstStatusIcon()
            Me.UpdateSecondStatusIcon()
        End Try
    End Sub
End Class
