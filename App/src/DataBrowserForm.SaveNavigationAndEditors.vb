' Saves, validates and navigates order records on a DevExpress form, and reacts to editor changes.
' Most editor change handlers only set _isDirty, and that flag drives two decisions:
' ConfirmDiscardChanges asks before any navigation moves away, and SaveRecord's update branch
' refuses to run when nothing changed. SaveRecord branches on _isNewRecord: an insert returns a
' new id and switches the form into edit mode, while an update runs a transacted statement and
' reloads. Choosing an item in ItemSearchLookUp queries its order row through either the SqlClient
' or the OleDb data layer, chosen by DataAccess.IsDirty, and copies its columns into text edits.
' Keyboard shortcuts call the same handlers as the commands.
Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Collections.Generic
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask

Partial Public NotInheritable Class DataBrowserForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents is what allows the Handles clauses further down, such as
    ''' GetSecondMemo.DoubleClick, to attach to these controls; removing it breaks those handlers at
    ''' compile time.
    ''' </summary>
    Friend WithEvents SaveBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetFirstTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetThirdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFifthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSixthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSeventhTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetEighthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetNinthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetEleventhTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTwelfthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TertiaryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GetFirstDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GetSecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetThirteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFirstComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ShipFromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetFourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFirstMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GetSecondMemo As DevExpress.XtraEditors.MemoEdit

    ''' <summary>
    ''' Returns True only when an insert yields a positive id or an update affects at least one row;
    ''' validation, permission and database failures show a message and return False, while
    ''' exceptions return False silently.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            ' Disabling the Save button stops a second click from starting another save; the
            ' Finally block re-enables it on every exit path, including the early Returns.
            SaveBarButton.Enabled = False

            If Not ValidateRequiredFields() Then
                Return False
            End If

            ' TaxGroup is copied and SaveToJson runs before the new/existing branch and its
            ' permission checks, so both happen even when the save is later refused.
            FormLauncher.TaxGroup = SecondaryMemoEdit.Text
            SaveToJson()

            ' Insert path: _isNewRecord True means no row exists yet for this form.
            If _isNewRecord = True Then
                ' HasEnoughRecords is consulted only when MainMenuHelper.SentinelValue equals this
                ' exact number; with any other value the record-count check is skipped.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If HasEnoughRecords() Then
                        XtraMessageBox.Show(TranslationModule.Translate("Δεν είναι επιτρεπτή η δημιουργία νέου πελάτη στη Δελτα σας"), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

                ' Feature 8 must be allowed for both inserts and updates; the same check is
                ' repeated in the update branch.
                If Not MainMenuHelper.IsFeatureAllowed(8, "Εντολή ημερήσια") Then
                    XtraMessageBox.Show(TranslationModule.Translate("Απαγορεύεται η πρόσβαση στην εντολή: ") & CStr(8) & " (Ημερήσια) " & " " & AppHelper.AppInfo, TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' BuildSaveSql builds the insert statement from the form's control list; an empty
                ' string means it could not be built, and nothing is sent to the database.
                _resultText = CStr(DataAccess2.BuildSaveSql(Me, _tableName, _keyColumn, _reportOptions, _controlList, Nothing, Nothing, String.Empty, "Ανάκτηση Κωδικού Νέας Παραγγελίας"))
                If _resultText = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate("Απέτυχε η ανάκτηση κωδικών για τη νέα περίοδο"), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' The scalar result is taken as the new key; 0 or below counts as failure, so a
                ' successful insert must return a positive id.
                Dim newId As Integer = DataAccess2.ExecuteScalarInTransaction(_resultText, True)
                If newId > 0 Then
                    ' Setting _currentId and clearing _isNewRecord means a second save on the same
                    ' form takes the update branch instead of inserting again.
                    _currentId = newId
                    _isNewRecord = False
                    SaveBarButton.Caption = "Αποθήκευση<F6>"

                    Text = "Νέα Παραγγελία - " & PrimaryTextEdit.Text
                    RefreshTitle()
                    UpdateVisibility()

                    Return True
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Απέτυχε η ανάκτηση κωδικών για τη νέα παραγγελία"), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                ' Update path: permission is checked before the dirty flag, so a user without
                ' access gets the access message even when nothing changed.
                If Not MainMenuHelper.IsFeatureAllowed(8, "Εντολή ημερήσια") Then
                    XtraMessageBox.Show(TranslationModule.Translate("Απαγορεύεται η πρόσβαση στην εντολή: ") & CStr(8) & " (Ημερήσια) " & " " & AppHelper.AppInfo, TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If _isDirty = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("Δεν έχουν καταχωριστεί αλλαγές που να αποθηκευτούν"), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                ' BuildUpdateSql receives _currentId together with _fieldNames and _fieldValues,
                ' so it targets the row already loaded; success is judged by the affected-row
                ' count of the transacted execution.
                _resultText = CStr(DataAccess2.BuildUpdateSql(Me, _tableName, _keyColumn, _reportOptions, _controlList, _currentId, _fieldNames, _fieldValues, String.Empty, False, "Ανάκτηση Κωδικού Νέας Παραγγελίας"))
                If DataAccess2.ExecuteNonQueryTransacted(_resultText) > 0 Then
                    ' After a successful update the form reloads so the editors show what the
                    ' database now holds.
                    OnLoadPlaceholder()
                    RefreshTitle()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Απέτυχε η ενημέρωση της παραγγελίας!"), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                ' Reached only once the update statement has affected at least one row.
                Return True
            End If

        Catch ex As Exception
            ' Any exception, including one from the data layer, ends the save with False and no
            ' message; the Finally still re-enables the button.
            Return False
        Finally
            SaveBarButton.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Checks five required inputs in a fixed order and stops at the first failure, so the user
    ''' sees one warning at a time. The lookups go through GridHelper validation, the end date must
    ''' pass IsDate, and TypeComboBox must hold non-empty text. An exception also counts as invalid.
    ''' </summary>
    Private Function ValidateRequiredFields() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(SecondaryLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show("Παρακαλώ συμπληρώστε υποχρεωτικά τον κωδικό παραγγελίας", "Προσοχή!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(TertiaryLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show("Παρακαλώ συμπληρώστε υποχρεωτικά το email", "Προσοχή!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If Not GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show("Παρακαλώ συμπληρώστε υποχρεωτικά την ημερομηνία παραγγελίας", "Προσοχή!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If Not IsDate(EndDateEdit.EditValue) Then
                XtraMessageBox.Show("Παρακαλώ καταχωρήστε μια ημερομηνία", "Προσοχή!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If TypeComboBox.Text.Length = 0 Then
                XtraMessageBox.Show("Παρακαλώ συμπληρώστε την ένδειξη τρόπου πληρωμής", "Προσοχή!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With unsaved changes, Yes calls ReloadForm, No leaves the form as it is, and Cancel exits.
    ''' Only a clean form is reset to a new blank record, by setting _isNewRecord, clearing
    ''' _currentId and rerunning OnFormLoad.
    ''' </summary>
    Private Sub OnNewRecordClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _isDirty Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate("Υπάρχουν μη αποθηκευμένα δεδομένα."), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = System.Windows.Forms.DialogResult.Yes Then
                    ReloadForm(Nothing, Nothing)
                ElseIf result = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            Else
                _isNewRecord = True
                _currentId = 0
                OnFormLoad(Nothing, Nothing)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Gate used by every navigation handler: True lets the move proceed. A clean form passes at
    ''' once; No discards, Cancel blocks, and Yes proceeds only if the required fields validate and
    ''' ReloadForm has run. An exception makes the function fall out of the Try without a Return, so
    ''' it yields the Boolean default False and navigation is blocked.
    ''' </summary>
    Private Function ConfirmDiscardChanges() As Boolean
        Try
            If _isDirty = False Then
                Return True
            End If

            Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate("Υπάρχουν μη αποθηκευμένα δεδομένα."), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = System.Windows.Forms.DialogResult.Yes Then
                If Not ValidateRequiredFields() Then
                    Return False
                End If

                ReloadForm(Nothing, Nothing)
                Return True
            ElseIf result = System.Windows.Forms.DialogResult.No Then
                Return True
            ElseIf result = System.Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The four navigation handlers share one pattern: ask ConfirmDiscardChanges, move the grid
    ''' focus through GridHelper, and read the "id" column of the newly focused row.
    ''' </summary>
    Private Sub OnFirstRecordClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then
            Exit Sub
        End If

        _intValue2 = GridHelper.FocusFirstRowAndGetInt(_gridView, "id")
        ' Only an id of 0 or more is loaded; -1 or lower leaves the current record on screen.
        If _intValue2 > -1 Then
            ShowRecord(_intValue2)
        End If
    End Sub

    Private Sub OnPreviousRecordClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then
            Exit Sub
        End If

        ' _intValue2 is shared by all four handlers and holds the id returned by the latest move,
        ' whether or not ShowRecord ran.
        _intValue2 = GridHelper.MoveToPreviousRowValue(_gridView, "id")
        If _intValue2 > -1 Then
            ShowRecord(_intValue2)
        End If
    End Sub

    Private Sub OnNextRecordClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then
            Exit Sub
        End If

        _intValue2 = GridHelper.MoveToNextRowValue(_gridView, "id")
        If _intValue2 > -1 Then
            ShowRecord(_intValue2)
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the last grid row; as in the other handlers, the record is shown only when the
    ''' returned id is at least 0.
    ''' </summary>
    Private Sub OnLastRecordClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not ConfirmDiscardChanges() Then
            Exit Sub
        End If

        _intValue2 = GridHelper.FocusLastRowAndGetInt(_gridView, "id")
        If _intValue2 > -1 Then
            ShowRecord(_intValue2)
        End If
    End Sub

    Private Sub OnPrintClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Passes this form as the first argument, with empty text for the remaining three.
        FormLauncher.OpenStatementPreview(Me, String.Empty, "", String.Empty)
    End Sub

    ''' <summary>
    ''' Each key is tested in its own If: F5 starts a new record through the same dirty check as
    ''' OnNewRecordClick, F6 calls ReloadForm, and F7 calls ConfirmAndSubmit.
    ''' </summary>
    Private Sub OnFormKeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            OnNewRecordClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            ReloadForm(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            ConfirmAndSubmit(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F9 Then
            ' F9 only shows the access-denied message for command 8 and performs no other action.
            XtraMessageBox.Show(TranslationModule.Translate("Απαγορεύεται η πρόσβαση στην εντολή: ") & CStr(8), TranslationModule.Translate("Προσοχή!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' VB's And evaluates all three operands; the block runs only when F10 is pressed with Alt
        ' and Shift held, making the key and name fields editable and showing two tab pages.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            PrimaryLookUp.ReadOnly = False
            PrimaryTextEdit.ReadOnly = False
            GetThirdTextEdit.ReadOnly = False
            GetSecondTextEdit.ReadOnly = False
            GetFirstTextEdit.ReadOnly = False

            TertiaryTabPage.Visible = True

            QuaternaryTabPage.Visible = True
        End If

        ' Alt+Shift+D fills a few editors with fixed sample values and stamps the current time
        ' into TertiaryDateEdit and StartTimeEdit.
        If e.KeyCode = Keys.D And e.Alt And e.Shift Then
            CommentEdit.Text = "Kωδ"

            GetEleventhTextEdit.Text = "demo.user@mail.example"
            GetTwelfthTextEdit.Text = "Τοπικές Έτοιμες"

            TertiaryDateEdit.DateTime = Now
            StartTimeEdit.EditValue = Now
        End If
    End Sub


    ''' <summary>
    ''' Marks the form dirty so ConfirmDiscardChanges prompts before navigation and SaveRecord's
    ''' update branch is allowed to run; the numbered OnValueChanged handlers below do the same.
    ''' </summary>
    Private Sub OnValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Reloads the order details whenever the item lookup changes: a valid selection queries
    ''' el_ecom_p_orders by code, and anything else clears the five detail fields.
    ''' </summary>
    Private Sub OnItemLookupChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True

        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                ' CInt turns the lookup value into an integer before it is formatted into the
                ' query; a value that cannot convert throws and lands in the outer Catch. The
                ' statement is also kept in AppHelper.LastReportPath, a shared value.
                AppHelper.LastReportPath = String.Format("Select * from el_ecom_p_orders where el_ecom_p_orders.code = {0}", CInt(ItemSearchLookUp.EditValue))

                ' DataAccess.IsDirty selects the SqlClient reader; otherwise the same query goes
                ' through DataAccess2's OleDb reader, and both branches copy the same columns.
                If DataAccess.IsDirty Then
                    Dim sqlReader As SqlDataReader
                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, AppHelper.LastReportPath, True)
                    With sqlReader
                        If .HasRows Then
                            ' Only the first row is read; if several rows share the code, the rest
                            ' are ignored.
                            .Read()

                            Try
                                GetSeventhTextEdit.Text = AppHelper.ToStringOrEmpty(sqlReader.Item("id"))
                                GetEighthTextEdit.Text = AppHelper.ToStringOrEmpty(sqlReader.Item("webOrderCode"))
                                GetSixthTextEdit.Text = AppHelper.ToStringOrEmpty(sqlReader.Item("orderCorrectTimestamp"))
                                GetFifthTextEdit.Text = AppHelper.ToStringOrEmpty(sqlReader.Item("constomerGuestRefID"))
                                GetNinthTextEdit.Text = AppHelper.ToStringOrEmpty(sqlReader.Item("constomerUserRefID"))

                                ' The email fills TypeComboBox only while it is still empty and
                                ' the column has text, so a value the user typed is not
                                ' overwritten.
                                If TypeComboBox.Text.Length = 0 Then
                                    If AppHelper.ToStringOrEmpty(sqlReader.Item("customerEmail")).Length > 0 Then
                                        TypeComboBox.Text = AppHelper.ToStringOrEmpty(sqlReader.Item("customerEmail"))
                                    End If
                                End If

                            Catch ex As Exception
                                ' A missing column or bad value stops the copy partway; fields
                                ' already set keep their new text, and the reader is still closed
                                ' below.
                                GridHelper.ShowTimedAlert("Ανακριβές στοιχείο εγγραφής σύνδεσης βάσης στο αρχείο ini", 10000)
                            End Try
                        Else
                            ' No matching row: clear the detail fields, warn, close the reader and
                            ' leave before the shared Close further down.
                            GetSeventhTextEdit.Text = String.Empty
                            GetEighthTextEdit.Text = String.Empty
                            GetSixthTextEdit.Text = String.Empty
                            GetFifthTextEdit.Text = String.Empty
                            GetNinthTextEdit.Text = String.Empty

                            XtraMessageBox.Show("Δεν υπάρχει εγγραφή στο σύστημα", "Προσοχή!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            .Close()
                            Exit Sub
                        End If

                        .Close()
                        sqlReader = Nothing
                    End With
                Else
                    ' The OleDb branch mirrors the SqlClient branch field for field; both need the
                    ' same change when columns change.
                    Dim oleReader As OleDbDataReader
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, AppHelper.LastReportPath, True)
                    With oleReader
                        If .HasRows Then
                            .Read()

                            Try
                                GetSeventhTextEdit.Text = AppHelper.ToStringOrEmpty(oleReader.Item("id"))
                                GetEighthTextEdit.Text = AppHelper.ToStringOrEmpty(oleReader.Item("webOrderCode"))
                                GetSixthTextEdit.Text = AppHelper.ToStringOrEmpty(oleReader.Item("orderCorrectTimestamp"))
                                GetFifthTextEdit.Text = AppHelper.ToStringOrEmpty(oleReader.Item("constomerGuestRefID"))
                                GetNinthTextEdit.Text = AppHelper.ToStringOrEmpty(oleReader.Item("constomerUserRefID"))

                                If TypeComboBox.Text.Length = 0 Then
                                    If AppHelper.ToStringOrEmpty(oleReader.Item("customerEmail")).Length > 0 Then
                                        TypeComboBox.Text = AppHelper.ToStringOrEmpty(oleReader.Item("customerEmail"))
                                    End If
                                End If

                            Catch ex As Exception
                                GridHelper.ShowTimedAlert("Ανακριβές στοιχείο εγγραφής σύνδεσης βάσης στο αρχείο ini", 10000)
                            End Try
                        Else
                            GetSeventhTextEdit.Text = String.Empty
                            GetEighthTextEdit.Text = String.Empty
                            GetSixthTextEdit.Text = String.Empty
                            GetFifthTextEdit.Text = String.Empty
                            GetNinthTextEdit.Text = String.Empty

                            XtraMessageBox.Show("Δεν υπάρχει εγγραφή στο σύστημα", "Προσοχή!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            .Close()
                            Exit Sub
                        End If

                        .Close()
                        oleReader = Nothing
                    End With
                End If
            Else
                ' Invalid or empty lookup: clear the details without querying.
                GetSeventhTextEdit.Text = String.Empty
                GetEighthTextEdit.Text = String.Empty
                GetSixthTextEdit.Text = String.Empty
                GetFifthTextEdit.Text = String.Empty
                GetNinthTextEdit.Text = String.Empty

            End If

        Catch ex As Exception
            ' Outer failures, such as a failed CInt or query, are shown as a timed alert instead
            ' of a modal box.
            GridHelper.ShowTimedAlert("Error : " + ex.Message.ToString(), 10000)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Keeps GetFirstDateEdit equal to EndDateEdit whenever the end date changes, even while
    ''' OnSameDeliveryChanged has it disabled.
    ''' </summary>
    Private Sub OnEndDateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndDateEdit.EditValueChanged
        _isDirty = True
        GetFirstDateEdit.DateTime = EndDateEdit.DateTime
    End Sub

    Private Sub OnValueChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnValueChanged3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnValueChanged4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnValueChanged5(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' With a valid selection the grid opens on that item id, receiving ItemSearchLookUp and the
    ''' "id" key; otherwise the plain search opens on the same lookup.
    ''' </summary>
    Private Sub OpenItemEntry(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(ItemSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ItemSearchLookUp, "id", Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, ItemSearchLookUp, True, Nothing, 3)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens SelectionForm3 modally as an owned form of this window, handing it ItemSearchLookUp as
    ''' the last argument; errors are swallowed.
    ''' </summary>
    Private Sub OpenItemSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim selectionForm As SelectionForm3 = New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ItemSearchLookUp)
            AddOwnedForm(selectionForm)
            selectionForm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Shows CountLabel and CategoryLookUp only when SecondaryLookUp holds 1, and then also sets
    ''' CategoryLookUp to 1; any other value hides both without changing CategoryLookUp.
    ''' </summary>
    Private Sub UpdatePaymentVisibility()
        Try
            Dim _status As Boolean = False
            If SecondaryLookUp.EditValue = 1 Then
                _status = True
                CategoryLookUp.EditValue = 1
            End If

            CountLabel.Visible = _status
            CategoryLookUp.Visible = _status
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change of SecondaryLookUp, so the visibility above always follows its current
    ''' value.
    ''' </summary>
    Private Sub OnPaymentWayChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondaryLookUp.EditValueChanged
        _isDirty = True
        UpdatePaymentVisibility()
    End Sub

    Private Sub OnValueChanged6(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Values 1, 2 and 3 each restyle QuaternaryLabel, with True passed to ApplyLabelStyle only for
    ''' 1, and GetSecondGroup is shown only for 3; any other value leaves both as they were.
    ''' </summary>
    Private Sub OnInvoiceTypeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuaternaryLookUp.EditValueChanged
        _isDirty = True

        Try
            If QuaternaryLookUp.EditValue = 1 Then
                GridHelper.ApplyLabelStyle(QuaternaryLabel, True, "biz_company_manual_afm", "CodeFormat=customer")

                GetSecondGroup.Visible = False
            ElseIf QuaternaryLookUp.EditValue = 2 Then
                GridHelper.ApplyLabelStyle(QuaternaryLabel, False, "biz_company_manual_afm", "CodeFormat=customer")

                GetSecondGroup.Visible = False
            ElseIf QuaternaryLookUp.EditValue = 3 Then
                GridHelper.ApplyLabelStyle(QuaternaryLabel, False, "biz_company_manual_afm", "CodeFormat=customer")

                GetSecondGroup.Visible = True
            End If

            ' Re-applies the seat visibility afterwards; this call also sets _isDirty again.
            OnUseSeatChanged(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The date edit and its label are usable only while SecondaryCheckEdit is checked.
    ''' </summary>
    Private Sub OnSameDeliveryChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondaryCheckEdit.CheckedChanged
        _isDirty = True
        GetThirteenthLabel.Enabled = SecondaryCheckEdit.Checked

        GetFirstDateEdit.Enabled = SecondaryCheckEdit.Checked
    End Sub

    ''' <summary>
    ''' The ship-from combo, its label and the button appear together only while TertiaryCheckEdit
    ''' is checked.
    ''' </summary>
    Private Sub OnShipAddressChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TertiaryCheckEdit.CheckedChanged
        _isDirty = True
        GetFirstComboBox.Visible = TertiaryCheckEdit.Checked
        ShipFromLabel.Visible = TertiaryCheckEdit.Checked

        GetFifthButton.Visible = TertiaryCheckEdit.Checked
    End Sub

    Private Sub OnValueChanged7(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Handles PrimaryCheckEdit and is also called from OnInvoiceTypeChanged with Nothing
    ''' arguments, so it must not rely on sender or e.
    ''' </summary>
    Private Sub OnUseSeatChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrimaryCheckEdit.CheckedChanged
        _isDirty = True
        SetSeatFieldsVisibility(PrimaryCheckEdit.Checked)
    End Sub


    ''' <summary>
    ''' Two mutually exclusive groups: True shows GetFourthLabel and QuinaryLookUp and hides the two
    ''' date edits with their labels; False does the opposite.
    ''' </summary>
    Private Sub SetSeatFieldsVisibility(ByVal _status As Boolean)
        GetFourthLabel.Visible = _status
        QuinaryLookUp.Visible = _status

        SenaryLabel.Visible = Not _status
        SecondaryDateEdit.Visible = Not _status
        QuinaryLabel.Visible = Not _status
        PrimaryDateEdit.Visible = Not _status
    End Sub

    Private Sub OnValueChanged8(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnValueChanged9(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnValueChanged10(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnValueChanged11(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnValueChanged12(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Double-clicking either memo opens it in FormLauncher's memo editor.
    ''' </summary>
    Private Sub OnSecondMemoDoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetSecondMemo.DoubleClick
        FormLauncher.ShowMemoEditor(GetSecondMemo)
    End Sub

    Private Sub OnFirstMemoDoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFirstMemo.DoubleClick
        FormLauncher.ShowMemoEditor(GetFirstMemo)
    End Sub

    ''' <summary>
    ''' Passes both memo texts to MailSender.PromptAndSend, GetSecondMemo first.
    ''' </summary>
    Private Sub OnSendClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MailSender.PromptAndSend(GetSecondMemo.Text, GetFirstMemo.Text)
    End Sub

    ''' <summary>
    ''' Receives CancelEventArgs but never cancels; it hides the "id" column and best-fits the popup
    ''' view. If the view has no "id" column the exception is swallowed and no best fit happens.
    ''' </summary>
    Private Sub ConfigureItemLookupColumns(ByVal sender As System.Object, ByVal e As CancelEventArgs)
        Try
            ItemSearchLookUp.Properties.View.Columns("id").Visible = False
            ItemSearchLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ItemSearchLookUp.Properties.View.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

End Class
