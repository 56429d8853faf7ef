' Saves the form's record, checks the input, moves between grid records with a prompt for unsaved
' changes, and opens the lookup and detail child forms. SaveRecord takes the insert path while
' ForceSync is True and the update path otherwise. Both paths validate first, collect extra
' statements in SaveParameters and run them with the main SQL through DataAccess2.ExecuteSqlBatch.
' The many MarkDirty handlers set _isDirty, which OnNewClick and ConfirmDiscardChanges read to
' decide whether to ask before leaving the current record. Every navigation handler calls
' ConfirmDiscardChanges before it moves the grid focus.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIABILI"

    ''' <summary>
    ''' Emptied together with DeletedKeys once an insert succeeds, so entries gathered before that
    ''' save start over for the new record.
    ''' </summary>
    Private _insertedKeys As New List(Of String)

#End Region

    ''' <summary>
    ''' Returns True only when ExecuteSqlBatch returns a positive value. Each early Return, and any
    ''' exception, yields False. The Finally block re-enables ButtonItem5 on every exit, including
    ''' the lock check that runs before the button is disabled.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            If Not DataAccess2.CheckNotLocked() Then
                Return False
            End If

            ' Disabled so a second click cannot start another save while this one runs.
            ButtonItem5.Enabled = False

            ' Runs before either branch, so inserts and updates pass the same field checks.
            If Not ValidateInput() Then Return False

            ' True means a new record: OnNewClick sets it, and a successful insert clears it
            ' further down, so the next save of the same record takes the update branch.
            If ForceSync Then
                ' CheckRecordLimit runs only when MainMenuHelper.SentinelValue holds 657893;
                ' AndAlso skips the call otherwise.
                If MainMenuHelper.SentinelValue = 657893 AndAlso CheckRecordLimit() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144252358)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' The denial message joins the translated text, the level 2 and AppHelper.AppInfo.
                If Not MainMenuHelper.IsFeatureAllowed(2, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 2 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' Blocks the insert only when the fourth character of FormLauncher.CodeChars
                ' (index 3) matches and the stored setting equals 1.
                If CStr(FormLauncher.CodeChars(3)) = CallerVerifier.GetString2(-1144101506) AndAlso DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142053676), False) = 1 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142118993)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' Set before BuildSaveSql, which receives the form's controls, so the control
                ' already holds DBNull when the insert statement is built.
                If ClearOnSave Then ResetValueEdit.EditValue = System.DBNull.Value

                ' ResultMessage carries the main insert SQL; an empty result means nothing could
                ' be built, and the save stops below.
                ResultMessage = DataAccess2.BuildSaveSql(Me, _formKey, _keyFieldName, ParameterList, _controls, Nothing, Nothing, String.Empty, String.Empty)

                If ResultMessage = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' Cleared so statements from an earlier attempt are not sent again in this batch.
                SaveParameters.Clear()
                ' With ClearOnSave the main and child statements are skipped, and only the
                ' statement added next goes with the insert.
                If Not ClearOnSave Then
                    BuildMainStatements()
                    BuildChildStatements()
                End If
                ' The middle fragment is added only when DataAccess.IsDirty is True. The
                ' description passes through SpellOutDigits and then EscapeQuotes before it is
                ' joined into the text. Unlike the update version, this statement carries no
                ' record id.
                SaveParameters.Add(CallerVerifier.GetString2(-1141944860) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(_descriptionTextEdit.Text)) & CallerVerifier.GetString2(-1144251402))

                ' An id of 0 marks an insert; the return value is taken as the new record's id,
                ' and any value of 0 or less counts as failure.
                Dim savedId As Integer = DataAccess2.ExecuteSqlBatch(Me, ResultMessage, ForceSync, SaveParameters, 0, Nothing, String.Empty, Nothing, True)

                If savedId > 0 Then
                    ' Stored so later saves use the update path with this id, and so
                    ' ShowRecordCount and ShowRecordSummary, which need an id above 0, become
                    ' usable.
                    _recordId = savedId
                    _insertedKeys.Clear()
                    DeletedKeys.Clear()
                    AssignNextCode()

                    ' AcceptChanges marks the grid rows as unchanged, so the saved rows are no
                    ' longer tracked as added or modified. ResultTable is reused for both grids
                    ' and ends up holding the history table.
                    If _mainGridView.GridControl.DataSource IsNot Nothing Then
                        ResultTable = CType(_mainGridView.GridControl.DataSource, DataTable)
                        ResultTable.AcceptChanges()
                    End If

                    If _historyGridView.GridControl.DataSource IsNot Nothing Then
                        ResultTable = CType(_historyGridView.GridControl.DataSource, DataTable)
                        ResultTable.AcceptChanges()
                    End If

                    ' From here on the form is in edit mode: the next SaveRecord takes the update
                    ' branch.
                    ForceSync = False
                    ButtonItem5.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    ' The title is built from a translated prefix, a separator, TextEdit4's text,
                    ' a second separator and the description.
                    Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471)) & CallerVerifier.GetString2(-1143482520) & TextEdit4.Text & CallerVerifier.GetString2(-1144120496) & _descriptionTextEdit.Text

                    BuildCountItems()
                    RefreshData(False)
                    UpdateVisibility()

                    Return True
                End If

                ' Reached when the batch returns 0 or less.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False

            Else 'MODIFICA

                ' Same permission check as the insert branch, with level 2 but a different feature
                ' key.
                If Not MainMenuHelper.IsFeatureAllowed(2, CallerVerifier.GetString2(-1144251491)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 2 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' With nothing pending, the update ends with an information message and False.
                ' ConfirmDiscardChanges uses the same test after a save to decide whether it
                ' worked.
                If Not HasPendingChanges() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                ' The update always builds the main and child statements; ClearOnSave has no
                ' effect on this branch.
                SaveParameters.Clear()
                BuildMainStatements()
                BuildChildStatements()
                ' Same statement as the insert branch, but _recordId is placed in it so the
                ' statement targets the existing record.
                SaveParameters.Add(CallerVerifier.GetString2(-1141944860) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(_descriptionTextEdit.Text)) & CallerVerifier.GetString2(-1144099705) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262))

                ' Built after SaveParameters is filled; _recordId, KeyFieldNames and
                ' KeyFieldValues identify the row to update.
                ResultMessage = DataAccess2.BuildUpdateSql(Me, _formKey, _keyFieldName, ParameterList, _controls, _recordId, KeyFieldNames, KeyFieldValues, String.Empty, False, String.Empty)

                ' _recordId is passed in place of 0, and a positive return means success.
                If DataAccess2.ExecuteSqlBatch(Me, ResultMessage, ForceSync, SaveParameters, _recordId, Nothing, String.Empty, Nothing, True) > 0 Then
                    ReservedHandler()
                    RefreshData(False)
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' Reached only after a successful update, because the failure branch returns
                ' first.
                _mainGrid.Refresh()
                _historyGrid.Refresh()

                Return True

            End If
        Catch ex As Exception
            ' The exception is dropped without a message; the caller sees only False.
            Return False
        Finally
            ButtonItem5.Enabled = True
        End Try
    End Function


    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure. Message boxes are shown
    ''' here for the date, mask and lookup failures. Returns True only when every check passes; any
    ''' exception gives False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' IsDate fails for Nothing, DBNull or text that is not a date, so an empty opening
            ' date stops the save.
            If Not IsDate(OpeningDateEdit.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If Not CBool(AppHelper.CheckTextRequired(_descriptionTextEdit, CallerVerifier.GetString2(-1144148153))) Then Return False

            If Not CBool(AppHelper.CheckTextRequired(TextEdit4, CallerVerifier.GetString2(-1144246835))) Then Return False

            ' Checks TextEdit4 against its own edit mask. IsValidMask may clear TextEdit4 when the
            ' value is only the mask's placeholder pattern, and it still returns True in that
            ' case.
            If Not IsValidMask(TextEdit4.Properties.Mask.EditMask, CStr(TextEdit4.EditValue)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144250693)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' The LookUpEdit02 check applies only when AccountTextEdit contains text; an empty
            ' account skips it.
            If AccountTextEdit.Text.Length > 0 And Not GridHelper.ValidateLookUpEdit(LookUpEdit02, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142995187)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Unlike LookUpEdit02, this lookup and the next are checked whatever the other fields
            ' hold.
            If Not GridHelper.ValidateLookUpEdit(LookUpBox, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994778)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(_secondLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994831)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns False for an empty value or any character that does not fit its mask position. A
    ''' value that equals the placeholder pattern is treated as blank: the field is cleared and the
    ''' result is True. Mask characters that match none of the three compared kinds are not checked.
    ''' </summary>
    Private Function IsValidMask(ByVal mask As String, ByVal value As String) As Boolean

        Try
            ' A Nothing value throws here and ends in the Catch below, which shows an alert and
            ' returns False.
            If value.Length = 0 Then
                Return False
            End If

            mask = mask.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)

            Dim index As Integer
            Dim maskChar, valueChar As Char
            ' Every L and 0 becomes an underscore. For example, a mask 00-LL gives __-__, and a
            ' value of __-__ is cleared and accepted.
            Dim emptyMask As String = mask.Replace("L"c, "_"c).Replace("0"c, "_"c)

            If emptyMask = value Then
                TextEdit4.EditValue = String.Empty
                Return True
            End If


            ' Loops over the mask's length, not the value's, so characters in the value beyond the
            ' mask's end are never checked.
            For index = 0 To mask.Length - 1
                maskChar = mask.Substring(index, 1)

                Try
                    ' Substring throws when the value is shorter than the mask; Chr(0) then stands
                    ' in and fails both the digit and the letter test, so a short value fails at
                    ' the first digit or letter position it does not reach.
                    valueChar = value.Substring(index, 1)
                Catch
                    valueChar = Chr(0)
                End Try

                If maskChar = CallerVerifier.GetString2(-1144099316) Then ' char NUMERO
                    If Not IsNumeric(valueChar) Then
                        Return False
                    End If
                ElseIf maskChar = CallerVerifier.GetString2(-1144245441) Then 'char separatore
                    Continue For
                ElseIf maskChar = CallerVerifier.GetString2(-1144251095) Then  'char Alfabetico
                    If Not Char.IsLetter(valueChar) Then
                        Return False
                    End If
                End If

            Next

            Return True

        Catch ex As Exception
            ' The exception text is shown through ShowTimedAlert with 10000 as its duration
            ' argument, and the value is reported as invalid.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return False
        End Try

    End Function


    Private Sub OnNewClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            ' A clean form is reset for a new record. When the form is dirty, Yes saves
            ' through CommitAndSave without a reset in this call, No discards and resets, and
            ' Cancel leaves.
            If _isDirty Then
                ' Button2 makes No the default, so pressing Enter discards changes rather than
                ' saving them.
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If result = DialogResult.Yes Then
                    CommitAndSave(Nothing, Nothing)
                    Exit Sub
                ElseIf result = DialogResult.Cancel Then
                    Exit Sub
                End If
            End If
            ' ForceSync True and _recordId 0 put the form in insert mode before FormLoad reloads
            ' it, so the next SaveRecord inserts a new record.
            ForceSync = True
            _recordId = 0
            FormLoad(Nothing, Nothing)

        Catch ex As Exception
        End Try
    End Sub


#Region "SEZIONE CAMBIAMODIFICA"

    ''' <summary>
    ''' Each MarkDirty handler only sets _isDirty to True. OnNewClick and ConfirmDiscardChanges read
    ''' the flag to decide whether to ask the user before the record is left.
    ''' </summary>
    Private Sub MarkDirtyOnShown(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnDelete(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnCheck(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnEditing(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnCellChange(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnTextChange(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnChanging(ByVal sender As Object, ByVal e As ChangingEventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnDateChange(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnGroupChange(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnSort(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnFilter(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnCategory(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

#End Region


    ''' <summary>
    ''' True lets the caller move to another record. A form that is not dirty returns True without
    ''' asking. No returns True and drops the edits. Cancel, any other result and any exception
    ''' return False.
    ''' </summary>
    Private Function ConfirmDiscardChanges() As Boolean
        Try
            If Not _isDirty Then Return True

            ' Same prompt and default button as OnNewClick, so Enter chooses No.
            Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                ' Invalid input or a failed save blocks the move, so the user stays on the
                ' record.
                If Not ValidateInput() Then Return False
                ' CommitAndSave returns nothing here, so the lines after it decide whether the
                ' save worked.
                CommitAndSave(Nothing, Nothing)
                ' Success is judged by whether changes remain, not by a result from CommitAndSave.
                Return Not HasPendingChanges()
            ElseIf result = DialogResult.No Then
                Return True
            ElseIf result = DialogResult.Cancel Then
                Return False
            End If

        Catch ex As Exception
        End Try
        ' Reached after an exception or a result other than Yes, No or Cancel, and blocks the
        ' move.
        Return False
    End Function


#Region "SEZIONE NAVIGAZIONE"

    ''' <summary>
    ''' Each navigation handler first asks about unsaved changes. GridHelper then moves the focus in
    ''' _gridView using SearchText and returns a row index. -1 means no row was found, and
    ''' ShowRecord is skipped; the index is still stored in SelectedRowIndex.
    ''' </summary>
    Private Sub OnFindFirstClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        SelectedRowIndex = GridHelper.FocusFirstRowAndGetInt(_gridView, SearchText)
        If SelectedRowIndex > -1 Then
            ShowRecord(SelectedRowIndex)
        End If
    End Sub


    ''' <summary>
    ''' Same flow as OnFindFirstClick, moving to the previous matching row.
    ''' </summary>
    Private Sub OnFindPrevClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        SelectedRowIndex = GridHelper.MoveToPreviousRowValue(_gridView, SearchText)
        If SelectedRowIndex > -1 Then
            ShowRecord(SelectedRowIndex)
        End If
    End Sub


    ''' <summary>
    ''' Same flow as OnFindFirstClick, moving to the next matching row.
    ''' </summary>
    Private Sub OnFindNextClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        SelectedRowIndex = GridHelper.MoveToNextRowValue(_gridView, SearchText)
        If SelectedRowIndex > -1 Then
            ShowRecord(SelectedRowIndex)
        End If
    End Sub


    ''' <summary>
    ''' Same flow as OnFindFirstClick, moving to the last matching row.
    ''' </summary>
    Private Sub OnFindLastClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then Exit Sub
        SelectedRowIndex = GridHelper.FocusLastRowAndGetInt(_gridView, SearchText)
        If SelectedRowIndex > -1 Then
            ShowRecord(SelectedRowIndex)
        End If
    End Sub

#End Region


#Region "SEZIONE CAMBIAMODIFICA"

    ''' <summary>
    ''' Same role as the MarkDirty handlers above: each one sets the dirty flag.
    ''' </summary>
    Private Sub MarkDirtyOnReset(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnPrepare(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnExit(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

#End Region


    ''' <summary>
    ''' Opens a lookup child form bound to LookUpBox at size 350 by 600. The current value is passed
    ''' as the start value, or 0 when LookUpBox holds DBNull.
    ''' </summary>
    Private Sub OpenDateLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142995219)), CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144118279)), LookUpBox, 350, 600, IIf(IsDBNull(LookUpBox.EditValue), 0, LookUpBox.EditValue), Nothing, 33)
    End Sub


    ''' <summary>
    ''' ActivateOwnedForm returning False means no matching owned form is open, so a new
    ''' RecordListForm9 is created. LookUpEdit02's value becomes its id text, or -1 when it does not
    ''' convert. AddOwnedForm ties the new form to this one, so it is closed and minimized along
    ''' with it. Exceptions are dropped.
    ''' </summary>
    Private Sub OpenOwnedDetailForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144672996)) Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(LookUpEdit02.EditValue, -1)
                Dim frm As New RecordListForm9(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144328330)), CStr(id), True, True, True, LookUpEdit02)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern as OpenDateLookup, bound to LookUpEdit01 rather than _secondLookUp.
    ''' </summary>
    Private Sub OpenSecondLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142118829)), CallerVerifier.GetString2(-1143647265), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1142118906)), LookUpEdit01, 350, 600, IIf(IsDBNull(LookUpEdit01.EditValue), 0, LookUpEdit01.EditValue), Nothing, 36)
    End Sub


    ''' <summary>
    ''' Opens a report preview with empty strings for the first and last text arguments.
    ''' </summary>
    Private Sub ShowInfoDialog(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        FormLauncher.OpenReportPreview(Me, String.Empty, CallerVerifier.GetString2(-1143509427), String.Empty)
    End Sub


    ''' <summary>
    ''' Handles Me.KeyDown: F5 starts a new record, F6 runs CommitAndSave and F7 runs SaveChanges.
    ''' Keys pressed inside child controls reach this handler only when the form's KeyPreview is
    ''' enabled.
    ''' </summary>
    Private Sub OnFormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then OnNewClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then CommitAndSave(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then SaveChanges(Nothing, Nothing)
        ' F9 shows the permission message text followed by 2, as information only.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 2, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        If e.KeyCode = Keys.F10 Then ReportHelper.ShowControlPreview(Me, String.Empty)
    End Sub


    ''' <summary>
    ''' Same role as the other MarkDirty handlers: each sets the dirty flag.
    ''' </summary>
    Private Sub MarkDirtyOnSearch(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnLoadData(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnApply(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnHide(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnUnlock(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnRowSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    ''' <summary>
    ''' Same flow as OpenOwnedDetailForm, using LookUpEdit03's id, or -1, and a RecordGridForm17.
    ''' </summary>
    Private Sub OpenOwnedEntryForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144213632)) Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(LookUpEdit03.EditValue, -1)
                Dim frm As New RecordGridForm17(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143687366)), CStr(id), True, True, True, LookUpEdit03, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern as OpenDateLookup, bound to LookUpEdit4.
    ''' </summary>
    Private Sub OpenCodeLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142118407)), CallerVerifier.GetString2(-1143664605), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143664629)), LookUpEdit4, 350, 600, IIf(IsDBNull(LookUpEdit4.EditValue), 0, LookUpEdit4.EditValue), Nothing, 38)
    End Sub


    ''' <summary>
    ''' Same pattern as OpenDateLookup, bound to LookUpEdit5.
    ''' </summary>
    Private Sub OpenTypeLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143633778)), CallerVerifier.GetString2(-1143664209), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144265982)), LookUpEdit5, 350, 600, IIf(IsDBNull(LookUpEdit5.EditValue), 0, LookUpEdit5.EditValue), Nothing, 37)
    End Sub


    ''' <summary>
    ''' Does nothing until the record has been saved. The id is placed between two fixed strings to
    ''' form the first argument of the preview.
    ''' </summary>
    Private Sub ShowRecordCount(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If _recordId > 0 Then FormLauncher.ShowDocumentPreview(Me, CallerVerifier.GetString2(-1142077100) & _recordId.ToString() & CallerVerifier.GetString2(-1142118468), CallerVerifier.GetString2(-1143534029), String.Empty)
    End Sub


    ''' <summary>
    ''' Also requires a saved record. The title joins a translated prefix with the description, and
    ''' the last argument joins a fixed string with the id.
    ''' </summary>
    Private Sub ShowRecordSummary(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If _recordId > 0 Then FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142053712)) & _descriptionTextEdit.Text, CallerVerifier.GetString2(-1142053771) & _recordId.ToString())
    End Sub


    ''' <summary>
    ''' The wait form appears before the lookup and creation of the detail form. CloseForm in
    ''' Finally closes it whether the form was reused, created or failed with an exception.
    ''' </summary>
    Private Sub OpenWaitingDetailForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144869619)) Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(LookUpEdit6.EditValue, -1)
                ' LookUpEdit6's value becomes the id text, or -1 when it does not convert; the
                ' form is owned by this one, as in OpenOwnedDetailForm.
                Dim frm As New GridEditForm4(CallerVerifier.GetString2(-1144439452), CallerVerifier.GetString2(-1144101327), String.Empty, CStr(id), True, True, True, LookUpEdit6, False)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern as OpenDateLookup, bound to StatusLookUpEdit.
    ''' </summary>
    Private Sub OpenStatusLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), StatusLookUpEdit, 350, 600, IIf(IsDBNull(StatusLookUpEdit.EditValue), 0, StatusLookUpEdit.EditValue), Nothing, 70)
    End Sub


#Region "SEZIONE CAMBIAMODIFICA"

    ''' <summary>
    ''' Same role as the MarkDirty handlers above.
    ''' </summary>
    Private Sub MarkDirtyOnFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnBlur(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnReload(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnClear(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnCommit(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub


    Private Sub MarkDirtyOnRollback(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

#End Region


    ''' <summary>
    ''' Passes TextEdit3's text unchanged as the file to open through OpenFileWithSplash.
    ''' </summary>
    Private Sub ReportControlText(ByVal sender As Object, ByVal e As System.EventArgs)
        AppHelper.OpenFileWithSplash(TextEdit3.Text)
    End Sub

End Class
