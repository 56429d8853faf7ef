' Validates and saves the record edited on this form, and wires up its toolbar and editor events.
' A save runs ValidateInput, then SaveSettingsToJson packs four option controls into commentMemo
' as JSON (LoadSettingsFromJson does the reverse), then inserts when __isNewRecord is set or
' updates the row keyed by __recordId, and finally rebinds and refocuses the master grid. Most
' handlers read __recordId, where 0 means nothing has been saved yet, so the linked-item, print
' and change-guard handlers refuse or skip work until an insert fills it in. Navigation handlers
' move the master grid and reload the form through LoadView with the key they find. The remaining
' handlers fill path boxes from file or folder dialogs and enable or disable dependent control
' groups.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Public NotInheritable Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Chooses the save path in ExecuteMainAction: True builds an insert, False an update of
    ''' __recordId. A successful insert sets it back to False, so the next save updates the new row.
    ''' </summary>
    Dim __isNewRecord As Boolean
    ''' <summary>
    ''' Master grid that is rebound from __masterCode after each save so it shows the stored values.
    ''' </summary>
    Dim __masterGrid As GridControl
    Dim __masterGridView As GridView
    ''' <summary>
    ''' Source passed to BindGridFromCode; when it is empty, both save paths skip the grid refresh
    ''' and refocus.
    ''' </summary>
    Dim __masterCode As String
    Dim __tableName As String
    Dim __columnLists As ProcessingState.ColumnLists
    Dim __controls As List(Of Control)
    ''' <summary>
    ''' Last statement built by BuildSaveSql or BuildUpdateSql. An empty result from the insert
    ''' builder stops the save.
    ''' </summary>
    Dim __sqlText As String
    ''' <summary>
    ''' Key of the record on the form. 0 means it is unsaved, and the linked-items, print,
    ''' open-linked and change-guard handlers check for that value; RemoveCurrentItem acts only when
    ''' it is positive.
    ''' </summary>
    Dim __recordId As Integer
    ''' <summary>
    ''' Key returned by the grid navigation helpers; -1 means no row was found, and LoadView is then
    ''' not called.
    ''' </summary>
    Dim __foundRowId As Integer
    ''' <summary>
    ''' Grid column holding the record key, used both to read keys while navigating and to refocus a
    ''' row after saving.
    ''' </summary>
    Dim __keyFieldName As String
    ''' <summary>
    ''' While True, ValidateItemChanging lets every change through, so values set while a record is
    ''' being filled in are not blocked by the database check.
    ''' </summary>
    Dim __isLoading As Boolean
    ''' <summary>
    ''' Compared with RegionLookUp.EditValue after an update; a difference shows a warning after the
    ''' update has already run.
    ''' </summary>
    Dim __savedRegionValue As Integer
    Dim __savedCustomerValue As Integer
    ''' <summary>
    ''' Count from the last RefreshActionVisibility query; above zero, the three linked-item
    ''' controls are shown.
    ''' </summary>
    Dim __linkedItemCount As Integer


    ''' <summary>
    ''' Reads the JSON in commentMemo back into the four option controls. It is the mirror of
    ''' SaveSettingsToJson and uses the same MarkingOptions properties.
    ''' </summary>
    Private Sub LoadSettingsFromJson()
        Try

            Dim entegrasyon As InvoiceModels.MarkingOptions
            entegrasyon = JsonConvert.DeserializeObject(Of InvoiceModels.MarkingOptions)(commentMemo.Text)
            ' A Nothing result leaves the controls as they are instead of resetting them.
            If Not entegrasyon Is Nothing Then
                ActiveCheck.Checked = entegrasyon.AD_IfNotQrCodeNotPrint
                UnitCombo.Text = entegrasyon.Par_InvoiceTypeCode
                PriorityCombo.Text = entegrasyon.singingauthor
                ReverseDeliveryCheck.Checked = entegrasyon.reverseDeliveryNote
            End If
        Catch ex As Exception
            ' Malformed JSON lands here: the user gets a timed alert, and the controls keep
            ' whatever values they had before.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578425) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Serializes the option controls into commentMemo. ExecuteMainAction calls it after validation
    ''' and before building the statement, so the memo holds the current option values when the save
    ''' reads the form.
    ''' </summary>
    Private Sub SaveSettingsToJson()
        Try
            Dim entegrasyon As New InvoiceModels.MarkingOptions
            entegrasyon.AD_IfNotQrCodeNotPrint = ActiveCheck.Checked
            entegrasyon.Par_InvoiceTypeCode = UnitCombo.Text
            entegrasyon.singingauthor = PriorityCombo.Text
            entegrasyon.reverseDeliveryNote = ReverseDeliveryCheck.Checked
            commentMemo.Text = JsonConvert.SerializeObject(entegrasyon)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578413) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Counts the items linked to __recordId with a scalar query and shows or hides the three
    ''' linked-item controls as a group.
    ''' </summary>
    Private Sub RefreshActionVisibility()
        Try
            ' The query text is built into the shared DataAccess.ControlTypeName property, so it
            ' replaces whatever an earlier caller left there.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143578449) & __recordId.ToString & CallerVerifier.GetString2(-1143577874)
            __linkedItemCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If __linkedItemCount > 0 Then
                LinkedItemsControl1.Visible = True
                LinkedItemsControl2.Visible = True
                LinkedItemsControl3.Visible = True
            Else
                LinkedItemsControl1.Visible = False
                LinkedItemsControl2.Visible = False
                LinkedItemsControl3.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns how many of the seven text boxes, checked in order textEdit25, 23, 21, 19, 17, 15,
    ''' 13, are filled before the first empty one. For example, if 25, 23 and 21 hold text and 19 is
    ''' empty, it returns 3; if all seven are filled, it returns 7.
    ''' </summary>
    Private Function FirstEmptyFieldIndex() As Byte

        Try
            If textEdit25.Text.Length = 0 Then Return 0
            If textEdit23.Text.Length = 0 Then Return 1
            If textEdit21.Text.Length = 0 Then Return 2
            If textEdit19.Text.Length = 0 Then Return 3
            If textEdit17.Text.Length = 0 Then Return 4
            If textEdit15.Text.Length = 0 Then Return 5
            If textEdit13.Text.Length = 0 Then Return 6
            Return 7
        Catch
            Return 0
        End Try


    End Function
    ''' <summary>
    ''' Runs the save checks in a fixed order and stops at the first failure. Each failure shows its
    ''' own message, or ValidateRequiredTextBox handles the message, and the method returns False,
    ''' which keeps ExecuteMainAction from writing anything.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, True) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143351808)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit65, String.Empty, False, True) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143351367)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If


            If Not AppHelper.ValidateRequiredTextBox(SearchTextBox, TranslationModule.Translate(CallerVerifier.GetString2(-1143402613))) Then Return False
            ' An existing record may not choose itself in StateLookUp. This check only applies
            ' once __recordId refers to a saved row.
            If Not __isNewRecord Then
                If GridHelper.ValidateLookUpEdit(StateLookUp, String.Empty, False, False) Then
                    If StateLookUp.EditValue = __recordId Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143577985)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            End If
            ' With a valid CountryLookUp on an existing record, a scalar query on __recordId must
            ' return 0; any positive count rejects the save. VB's And evaluates both sides, so the
            ' lookup is validated even for new records.
            If GridHelper.ValidateLookUpEdit(CountryLookUp, String.Empty, False, True) And Not __isNewRecord Then
                Dim sonuc As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143577612) & __recordId.ToString & CallerVerifier.GetString2(-1144100262))
                If sonuc > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143577705)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Return False
                End If
            End If
            ' LookUpEdit33 decides which group of settings is required. At 0 the CheckEdit03 rules
            ' below apply; any other value requires textEdit37, plus textEdit31 when CheckEdit34
            ' is ticked. UpdateGroupEnabledState enables and disables controls using the same
            ' test.
            If LookUpEdit33.EditValue = 0 Then
                If CheckEdit03.Checked Then
                    ' With CheckEdit03 ticked, at least one of checkEdit10 or checkEdit11 must be
                    ' ticked too.
                    If Not checkEdit10.Checked And Not checkEdit11.Checked Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143577378)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        Return False
                    End If
                    ' SpinEdit26 may not exceed the number of consecutive filled boxes counted by
                    ' FirstEmptyFieldIndex. For example, a value of 4 with only three filled boxes
                    ' is rejected, and the message includes the spin value.
                    If checkEdit10.Checked And SpinEdit26.EditValue > FirstEmptyFieldIndex() Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143351472)), SpinEdit26.EditValue), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        Return False
                    End If
                    If checkEdit11.Checked And TextEdit07.Text.Length = 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143351157)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            Else
                If Not AppHelper.ValidateRequiredTextBox(textEdit37, TranslationModule.Translate(CallerVerifier.GetString2(-1143577113))) Then Return False
                If textEdit31.Text.Length = 0 And CheckEdit34.Checked Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143577176)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Save button handler. The button is disabled for the whole run and re-enabled in Finally,
    ''' which also runs after each early Return, so a failed validation or an empty statement still
    ''' gives the button back.
    ''' </summary>
    Private Sub ExecuteMainAction(sender As Object, e As ItemClickEventArgs) Handles SaveButton2.ItemClick
        Try
            SaveButton2.Enabled = False
            If Not ValidateInput() Then Return
            ' This runs before either statement is built so that commentMemo carries the current
            ' option values.
            SaveSettingsToJson()

            If __isNewRecord Then
                __sqlText = DataAccess2.BuildSaveSql(Me, __tableName, _selectorCode, __columnLists, __controls, Nothing, Nothing, String.Empty, String.Empty)
                ' An empty statement from the builder means there was nothing to insert, so the
                ' user is warned and the record stays new.
                If __sqlText = String.Empty Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                    Return
                End If
                ' The insert returns the new key. A value of 0 or less leaves the form in
                ' new-record mode, so the next click tries the insert again.
                Dim kimlik As Integer = DataAccess2.ExecuteScalarInTransaction(__sqlText, True)
                If kimlik > 0 Then
                    __recordId = kimlik
                    __isNewRecord = False
                    ' Follow-up statement for the new row, put together from many fragments with
                    ' DataAccess.FalseText between them and the new key near the end. It also uses
                    ' the shared DataAccess.ControlTypeName property.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143576897) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350853) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350884) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350943) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350965) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350996) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350548) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350541) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350590) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350613) & DataAccess.FalseText & CallerVerifier.GetString2(-1143350599) & DataAccess.FalseText & CallerVerifier.GetString2(-1144132016) & kimlik.ToString & CallerVerifier.GetString2(-1144100262)
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                    If __masterCode.Length > 0 Then
                        DataAccess2.BindGridFromCode(__masterGrid, __masterCode)
                        ' Refocuses the master grid on the new key after rebinding, because
                        ' rebinding would otherwise lose the selection.
                        GridHelper.FocusRowByValue(__masterGridView, CStr(kimlik), __keyFieldName)
                    End If
                    ' The caption changes because later clicks now take the update path.
                    SaveButton2.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))
                End If
            Else
                ' Update path: the statement targets __recordId and runs in its own transaction
                ' before the grid is refreshed.
                __sqlText = DataAccess2.BuildUpdateSql(Me, __tableName, _selectorCode, __columnLists, __controls, __recordId, Nothing, Nothing, String.Empty, False, String.Empty)
                DataAccess2.ExecuteNonQueryTransacted(__sqlText)
                If __masterCode.Length > 0 Then
                    DataAccess2.BindGridFromCode(__masterGrid, __masterCode)
                    GridHelper.FocusRowByValue(__masterGridView, CStr(__recordId), __keyFieldName)
                End If
                ' After the update has been written, differences from the saved region and
                ' customer values only raise warnings; the save is not undone.
                If __savedRegionValue <> RegionLookUp.EditValue Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143576733)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143576410)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143576129)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End If
                If __savedCustomerValue <> CustomerLookUp.EditValue Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143575814)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143349975)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143349598)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveButton2.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Focuses the grid's first row and loads that record if one exists.
    ''' </summary>
    Private Sub OnFindFirstClick(sender As Object, e As ItemClickEventArgs)

        __foundRowId = GridHelper.FocusFirstRowAndGetInt(__masterGridView, __keyFieldName)
        If __foundRowId > -1 Then
            LoadView(__foundRowId)
        End If
    End Sub
    ''' <summary>
    ''' Moves to the next grid row; at -1 (no further row) the form keeps its current record.
    ''' </summary>
    Private Sub OnFindNextClick(sender As Object, e As ItemClickEventArgs)

        __foundRowId = GridHelper.MoveToNextRowValue(__masterGridView, __keyFieldName)
        If __foundRowId > -1 Then
            LoadView(__foundRowId)
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this moves the grid to the previous row and loads that record.
    ''' </summary>
    Private Sub OnFindAllClick(sender As Object, e As ItemClickEventArgs)

        __foundRowId = GridHelper.MoveToPreviousRowValue(__masterGridView, __keyFieldName)
        If __foundRowId > -1 Then
            LoadView(__foundRowId)
        End If
    End Sub
    ''' <summary>
    ''' Focuses the last grid row and loads it when a key comes back.
    ''' </summary>
    Private Sub OnFindLastClick(sender As Object, e As ItemClickEventArgs)

        __foundRowId = GridHelper.FocusLastRowAndGetInt(__masterGridView, __keyFieldName)
        If __foundRowId > -1 Then
            LoadView(__foundRowId)
        End If
    End Sub
    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExitButton.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' F9 shows an information box with a translated text followed by the literal 67.
    ''' </summary>
    Private Sub OnF9KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(67), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End If
    End Sub


    ''' <summary>
    ''' Checks membership in a list of three fixed strings that is rebuilt on every call.
    ''' List.Contains compares ordinally, so case has to match exactly.
    ''' </summary>
    Private Function IsKnownOption(ByVal optionName As String) As Boolean
        Dim ListDirectory As New List(Of String)
        ListDirectory.Add(CallerVerifier.GetString2(-1144099316))
        ListDirectory.Add(CallerVerifier.GetString2(-1144004860))
        ListDirectory.Add(CallerVerifier.GetString2(-1144101506))
        If ListDirectory.Contains(optionName) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Replaces TextEdit01 with the file chosen in a browse dialog that starts from its current
    ''' text.
    ''' </summary>
    Private Sub TrimFilterText(sender As Object, e As EventArgs)
        TextEdit01.Text = AppHelper.BrowseForExistingFile(TextEdit01.Text, False, String.Empty)
    End Sub
    ''' <summary>
    ''' Opens the linked-items grid for the saved record. It is blocked until the record has a key
    ''' and ActiveCheck2 is ticked. If an owned form with the given name already exists, it is
    ''' activated instead of opening a second one.
    ''' </summary>
    Private Sub OnOpenLinkedItemsClick(sender As Object, e As ItemClickEventArgs)
        Try
            If __recordId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143349380)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            If ActiveCheck2.Checked = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143365445)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144905108)) Then
                ' The record key is passed as a string so the new form filters to this record.
                Dim frm As New DataGridForm42(CallerVerifier.GetString2(-1143576015), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CStr(__recordId))
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Hides the first column of the ProductSearch popup grid. If the view has no columns yet, the
    ''' exception is ignored.
    ''' </summary>
    Private Sub HideGridIdColumn(sender As Object, e As EventArgs)
        Try
            ProductSearch.Properties.View.Columns(0).Visible = False
        Catch
        End Try
    End Sub
    Private Sub TrimSecondFilterText(sender As Object, e As EventArgs)
        TextEdit07.Text = AppHelper.BrowseForExistingFile(TextEdit07.Text, False, String.Empty)
    End Sub
    Private Sub OnCheckedChangedRefresh(sender As Object, e As EventArgs)
        UpdateDependentControlsEnabled()
    End Sub
    Private Sub OnCheckedChangedRefresh2(sender As Object, e As EventArgs)
        UpdateDependentControlsEnabled()
    End Sub
    ''' <summary>
    ''' Each dependent group follows its own checkbox: GroupControl68 follows checkEdit10, and
    ''' GroupControl04 follows checkEdit11. These are the same pairs ValidateInput checks together
    ''' with SpinEdit26 and TextEdit07.
    ''' </summary>
    Private Sub UpdateDependentControlsEnabled()
        Try
            GroupControl68.Enabled = checkEdit10.Checked
            GroupControl04.Enabled = checkEdit11.Checked
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' When LookUpEdit33 is 0, GridGroup and both dependent groups are enabled without looking at
    ''' checkEdit10 or checkEdit11; any other value disables all three.
    ''' </summary>
    Private Sub UpdateGroupEnabledState(sender As Object, e As EventArgs) Handles LookUpEdit33.EditValueChanged
        Try
            If LookUpEdit33.EditValue = 0 Then
                GridGroup.Enabled = True
                GroupControl68.Enabled = True
                GroupControl04.Enabled = True
            Else
                GridGroup.Enabled = False
                GroupControl68.Enabled = False
                GroupControl04.Enabled = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Sets textEdit37 from a save-file dialog. ValidateInput requires this box when LookUpEdit33
    ''' is not 0.
    ''' </summary>
    Private Sub ClearFirstCode(sender As Object, e As EventArgs)
        textEdit37.Text = AppHelper.BrowseForSaveFileSimple(String.Empty)
    End Sub
    ''' <summary>
    ''' Sets textEdit31, which ValidateInput requires when CheckEdit34 is ticked.
    ''' </summary>
    Private Sub ClearSecondCode(sender As Object, e As EventArgs)
        textEdit31.Text = AppHelper.BrowseForSaveFileSimple(String.Empty)
    End Sub
    ''' <summary>
    ''' Shows a wait form while it activates an existing owned form or creates a new one. Finally
    ''' closes the wait form even when opening fails, and the error itself is ignored.
    ''' </summary>
    Private Sub OpenFirstEditForm(sender As Object, e As EventArgs)

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199480)) Then
                Dim __menu As New DataGridForm43(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144199457)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(__menu)
                __menu.Show()
            End If
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as OpenFirstEditForm, but for an InvoiceEditForm.
    ''' </summary>
    Private Sub OpenImportForm(sender As Object, e As EventArgs)

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144859187)) Then
                Dim __menu As New InvoiceEditForm(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, False)
                Me.AddOwnedForm(__menu)
                __menu.Show()
            End If
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Opens GridEditorForm10 for a saved record. It requires a non-zero LookUpEdit33, the opposite
    ''' of the branch where ValidateInput checks the CheckEdit03 rules.
    ''' </summary>
    Private Sub OpenPrintPreview(sender As Object, e As EventArgs)

        Try
            If __recordId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143576041)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            If LookUpEdit33.EditValue = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143575630)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144862180)) Then
                Dim frm As GridEditorForm10
                ' fiyatSayisi comes from a scalar query on the LookUpEdit33 value, converted to
                ' Long, and is passed to the form along with __recordId.
                Dim fiyatSayisi As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143575721) & CLng(LookUpEdit33.EditValue).ToString & CallerVerifier.GetString2(-1144100262))
                frm = New GridEditorForm10(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, __recordId, fiyatSayisi, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Ticking ChangedCheck enables ChangedOptionEdit and ReadOnlyCheck; unticking disables both.
    ''' </summary>
    Private Sub OnUseOptionChanged(sender As Object, e As EventArgs) Handles ChangedCheck.CheckedChanged
        SetOptionControlsEnabled(ChangedCheck.Checked)
    End Sub
    Private Sub SetOptionControlsEnabled(ByVal bul As Boolean)
        ChangedOptionEdit.Enabled = bul
        ReadOnlyCheck.Enabled = bul
    End Sub
    ''' <summary>
    ''' Change guard for an editor: a pending change to a saved record is cancelled when a scalar
    ''' query on __recordId returns a positive count. It does nothing while loading or for unsaved
    ''' records, and an error lets the change through.
    ''' </summary>
    Private Sub ValidateItemChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

        Try
            If __isLoading Then Exit Sub
            If __recordId = 0 Then
                Exit Sub
            End If
            Dim kontrol_sorgu As String = CallerVerifier.GetString2(-1143575802) & CType(__recordId, String) & CallerVerifier.GetString2(-1144100262)
            Dim sonuc As Integer = DataAccess2.ExecuteScalarInt(kontrol_sorgu)
            If sonuc > 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143364914)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                ' Cancelling keeps the editor's old value after the warning has been shown.
                e.Cancel = True
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Each of the seven folder handlers replaces its box with the folder returned by
    ''' BrowseForFolderUntilValid, which starts from the box's current text.
    ''' </summary>
    Private Sub FormatFirstField(sender As Object, e As EventArgs)
        TextEdit75.Text = AppHelper.BrowseForFolderUntilValid(TextEdit75.Text)
    End Sub
    Private Sub FormatSecondField(sender As Object, e As EventArgs)
        TextEdit74.Text = AppHelper.BrowseForFolderUntilValid(TextEdit74.Text)
    End Sub
    Private Sub FormatThirdField(sender As Object, e As EventArgs)
        TextEdit73.Text = AppHelper.BrowseForFolderUntilValid(TextEdit73.Text)
    End Sub
    Private Sub FormatFourthField(sender As Object, e As EventArgs)
        TextEdit72.Text = AppHelper.BrowseForFolderUntilValid(TextEdit72.Text)
    End Sub
    Private Sub FormatFifthField(sender As Object, e As EventArgs)
        TextEdit71.Text = AppHelper.BrowseForFolderUntilValid(TextEdit71.Text)
    End Sub
    Private Sub FormatSixthField(sender As Object, e As EventArgs)
        TextEdit70.Text = AppHelper.BrowseForFolderUntilValid(TextEdit70.Text)
    End Sub
    Private Sub FormatSeventhField(sender As Object, e As EventArgs)
        TextEdit69.Text = AppHelper.BrowseForFolderUntilValid(TextEdit69.Text)
    End Sub
    ''' <summary>
    ''' Joins six translated help lines with the same separator fragment and shows them. The caption
    ''' is not translated.
    ''' </summary>
    Private Sub ShowHelpMessage(sender As Object, e As EventArgs)
        Dim ml As String = TranslationModule.Translate(CallerVerifier.GetString2(-1143365101)) & CallerVerifier.GetString2(-1144108132)
        ml = ml & TranslationModule.Translate(CallerVerifier.GetString2(-1143364846)) & CallerVerifier.GetString2(-1144108132)
        ml = ml & TranslationModule.Translate(CallerVerifier.GetString2(-1143364477)) & CallerVerifier.GetString2(-1144108132)
        ml = ml & TranslationModule.Translate(CallerVerifier.GetString2(-1143364110)) & CallerVerifier.GetString2(-1144108132)
        ml = ml & TranslationModule.Translate(CallerVerifier.GetString2(-1143363919)) & CallerVerifier.GetString2(-1144108132)
        ml = ml & TranslationModule.Translate(CallerVerifier.GetString2(-1143364088))
        DevExpress.XtraEditors.XtraMessageBox.Show(ml, CallerVerifier.GetString2(-1144202144), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Opens a LookupForm for the saved record; without a key it only warns. No check is made for
    ''' an existing owned form, so every click opens another window.
    ''' </summary>
    Private Sub OpenLinkedItems(sender As Object, e As ItemClickEventArgs)
        Try
            If Not __recordId = 0 Then
                Dim frm As New LookupForm(False, CallerVerifier.GetString2(-1144101327), __recordId, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End If


        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs SalesReports.ProcessIdRecord for the current key, then reloads it through LoadView so
    ''' the form shows what changed, and shows a notice. Unsaved records are ignored.
    ''' </summary>
    Private Sub RemoveCurrentItem(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If __recordId > 0 Then
                SalesReports.ProcessIdRecord(__recordId)
                LoadView(__recordId)
                GridHelper.ShowWarningNotice(String.Empty)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the seven FilePathEdit handlers replaces its box with the file picked in a browse
    ''' dialog that starts at the box's current path.
    ''' </summary>
    Private Sub TrimFieldOne(ByVal sender As Object, ByVal e As System.EventArgs)
        FilePathEdit1.Text = AppHelper.BrowseForExistingFile(FilePathEdit1.Text, False, String.Empty)
    End Sub

    Private Sub TrimFieldTwo(ByVal sender As Object, ByVal e As System.EventArgs)
        FilePathEdit2.Text = AppHelper.BrowseForExistingFile(FilePathEdit2.Text, False, String.Empty)
    End Sub

    Private Sub TrimFieldThree(ByVal sender As Object, ByVal e As System.EventArgs)
        FilePathEdit3.Text = AppHelper.BrowseForExistingFile(FilePathEdit3.Text, False, String.Empty)
    End Sub

    Private Sub TrimFieldFour(ByVal sender As Object, ByVal e As System.EventArgs)
        FilePathEdit4.Text = AppHelper.BrowseForExistingFile(FilePathEdit4.Text, False, String.Empty)
    End Sub

    Private Sub TrimFieldFive(ByVal sender As Object, ByVal e As System.EventArgs)
        FilePathEdit5.Text = AppHelper.BrowseForExistingFile(FilePathEdit5.Text, False, String.Empty)
    End Sub

    Private Sub TrimFieldSix(ByVal sender As Object, ByVal e As System.EventArgs)
        FilePathEdit6.Text = AppHelper.BrowseForExistingFile(FilePathEdit6.Text, False, String.Empty)
    End Sub

    Private Sub TrimFieldSeven(ByVal sender As Object, ByVal e As System.EventArgs)
        FilePathEdit7.Text = AppHelper.BrowseForExistingFile(FilePathEdit7.Text, False, String.Empty)
    End Sub

End Class
