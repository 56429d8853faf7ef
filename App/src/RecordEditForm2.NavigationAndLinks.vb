' Handles record navigation, opening linked forms, keyboard shortcuts, exporting and creating a
' revision. Each of the four navigation handlers asks about unsaved changes through
' FormIsValidToSave first, then runs the linked-record and linked-document checks, and only then
' moves _navigationView and loads the id it returns. Several methods write their query text into
' the shared DataAccess.ControlTypeName before running it, so each call replaces whatever was
' stored there before. Many paths are gated by comparing FormLauncher.CodeChars(0) with a fixed
' string, and by _isLocked or Multiplier.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' Holds the id returned by the last navigation helper. SelectRecord runs only when this value
    ''' is zero or more, so a negative result leaves the current record loaded.
    ''' </summary>
    Private _navigatedId As Integer

    ''' <summary>
    ''' The view whose focused row the four navigation handlers move and read the id column from.
    ''' </summary>
    Private _navigationView As GridView

    Private Sub ConfirmApplyToAllRows()

        Try

            ' With no data rows there is nothing to apply, so no question is shown.
            If _gridView2.DataRowCount = 0 Then Exit Sub
            ' The default button is Button2, so pressing Enter answers No. Only Yes calls
            ' ApplyToAllRows, and No and Cancel both do nothing.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142686273)), TranslationModule.Translate(CallerVerifier.GetString2(-1142771077)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ApplyToAllRows(Ekremes)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function FormIsValidToSave() As Boolean

        Try

            'Kaydetmeden Formu Terk Etmeye Izin Verme
            If HasUnsavedChanges() = False Then Return True

            Dim answer As Integer
            ' The answer decides the result. Yes validates and saves, No discards the changes and
            ' allows the move, and Cancel blocks it.
            answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If answer = DialogResult.Yes Then
                ' A failed validation returns False, which stops the caller before it navigates.
                If ValidateInput() = False Then Return False
                ' OnSaveClicked runs SaveRecord2, which swallows its own errors and returns
                ' nothing. This method therefore returns True even when one of SaveRecord2's
                ' checks stopped the save, and SaveRecord2 otherwise ends by closing this form.
                OnSaveClicked(Nothing, Nothing)
                Return True
            ElseIf answer = DialogResult.No Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception blocks the navigation instead of risking the loss of unsaved edits.
            Return False
        End Try

    End Function

    Private Sub FirstRecordClick(sender As Object, e As ItemClickEventArgs)

        If FormIsValidToSave() = False Then Exit Sub

        ' Or does not short-circuit, so both checks run and each can show its own message before
        ' the exit.
        If CheckLinkedRecords() = False Or CheckLinkedDocuments(False) = False Then Exit Sub

        ' The same column name is used by all four handlers, so the id comes from one column
        ' whichever direction is taken.
        _navigatedId = GridHelper.FocusFirstRowAndGetInt(_navigationView, CallerVerifier.GetString2(-1144101327))

        If _navigatedId > -1 Then SelectRecord(_navigatedId)

    End Sub

    Private Sub PreviousRecordClick(sender As Object, e As ItemClickEventArgs)

        If FormIsValidToSave() = False Then Exit Sub

        If CheckLinkedRecords() = False Or CheckLinkedDocuments(False) = False Then Exit Sub

        _navigatedId = GridHelper.MoveToPreviousRowValue(_navigationView, CallerVerifier.GetString2(-1144101327))

        If _navigatedId > -1 Then SelectRecord(_navigatedId)

    End Sub

    Private Sub NextRecordClick(sender As Object, e As ItemClickEventArgs)

        If FormIsValidToSave() = False Then Exit Sub

        If CheckLinkedRecords() = False Or CheckLinkedDocuments(False) = False Then Exit Sub

        _navigatedId = GridHelper.MoveToNextRowValue(_navigationView, CallerVerifier.GetString2(-1144101327))

        If _navigatedId > -1 Then SelectRecord(_navigatedId)

    End Sub

    Private Sub LastRecordClick(sender As Object, e As ItemClickEventArgs)

        If FormIsValidToSave() = False Then Exit Sub

        If CheckLinkedRecords() = False Or CheckLinkedDocuments(False) = False Then Exit Sub

        _navigatedId = GridHelper.FocusLastRowAndGetInt(_navigationView, CallerVerifier.GetString2(-1144101327))

        If _navigatedId > -1 Then SelectRecord(_navigatedId)

    End Sub

    Private Function CheckLinkedRecords() As Boolean

        Try

            ' The check runs only when the first code character matches this fixed string. For any
            ' other value it passes without querying.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                Dim linked As String = GetMismatchedItems(_recordId)
                ' A non-empty list of mismatched items is shown between the two translated texts
                ' and blocks the caller.
                If linked.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142686205)) & CallerVerifier.GetString2(-1144108132) & linked & TranslationModule.Translate(CallerVerifier.GetString2(-1142770835)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            ' A failure inside the check returns True, so an error here never blocks navigation.
            Return True
        End Try

    End Function

    Private Function CheckLinkedDocuments(ignoreLock As Boolean) As Boolean

        Try

            ' Navigation passes False, so a locked record skips this document check and passes.
            If _isLocked And Not ignoreLock Then Return True

            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                Dim linked As String = GetMismatchedAllocations(_recordId)
                If linked.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143025677)) & CallerVerifier.GetString2(-1144108132) & linked & TranslationModule.Translate(CallerVerifier.GetString2(-1142685842)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            ' An exception lets the caller go on, just as in CheckLinkedRecords.
            Return True
        End Try

    End Function

    Private Sub OpenSearchLookUpItem(sender As Object, e As EventArgs)

        Try

            ' A valid selection opens the grid at that item's id. Without one, the lookup editor
            ' itself is opened.
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(SearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SearchLookUp, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, SearchLookUp)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OpenAllocationForm()

        Try

            ' When the first code character equals this other fixed string, the form is refused
            ' with a message.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142770512)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' The whole lookup runs only while the registry returns no RecordGridForm60. Otherwise
            ' the key press does nothing and shows no message.
            If ServiceRegistry.GetRecordGridForm60() Is Nothing Then
                If Not AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                    If Not AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))) Then

                        ' The same cell value feeds two queries built with different prefixes. The
                        ' first query is kept in the shared DataAccess.ControlTypeName and the
                        ' second is passed directly.
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142701901) & _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262)

                        Dim isAlternate As Boolean = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1142701954) & _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262))

                        ' Or evaluates both queries. The form opens when either one is true, and
                        ' isAlternate alone decides the title prefix and is passed to the new
                        ' form.
                        If DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName) Or isAlternate Then
                            ' An already open owned form is activated instead of opening a second
                            ' one. Adding the new form as owned ties its lifetime to this form.
                            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142515696)) Then
                                Dim titlePrefix As String = CallerVerifier.GetString2(-1142515226)
                                If isAlternate Then titlePrefix = CallerVerifier.GetString2(-1142516163)

                                Dim gridForm As New RecordGridForm60(CallerVerifier.GetString2(-1144101327), titlePrefix & CallerVerifier.GetString2(-1144346843) & _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753))), CallerVerifier.GetString2(-1144004860), Multiplier, CInt(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))), CInt(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548)))), True, True, True, Nothing, isAlternate)

                                AddOwnedForm(gridForm)
                                gridForm.Show()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142770254)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142769979)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142515040)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            ' Unlike the navigation checks, failures here are reported to the user along with the
            ' exception text.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142702024) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

    End Sub

    Private Sub OpenItemSelection(rowHandle As Integer)

        Try

            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023361)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' A Multiplier of zero blocks the selection before any row is read.
            If Multiplier = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143077067)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' A handle of -1 means the focused row. CloseEditor and UpdateCurrentRow first commit
            ' the cell being edited, so the value read below is the one just typed.
            If rowHandle = -1 Then
                _gridView2.CloseEditor()
                _gridView2.UpdateCurrentRow()
                rowHandle = _gridView2.FocusedRowHandle
            End If

            If Not AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(rowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))) Then

                ' The query is stored in the shared LoadQuery. The selection window opens only
                ' when the count is above zero, and a zero count shows nothing.
                LoadQuery = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142129313), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142702028) & _gridView2.GetRowCellValue(rowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262)

                If DataAccess2.ExecuteScalarInt(LoadQuery) > 0 Then
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144302546)) Then
                        ' The window receives this grid view and TableLoader.LoadedRows, so it
                        ' works on the same grid.
                        Dim selectionForm As New ItemSelectionForm(_gridView2, TableLoader.LoadedRows)
                        AddOwnedForm(selectionForm)
                        selectionForm.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142701599) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

    End Sub

    Private Sub OpenRelatedRecord()

        Try

            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023361)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            If Multiplier = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143077067)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            If Not AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                If Not AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))) Then

                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142129313), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143076837) & _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262)

                    If DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) > 0 Then
                        ' If the registry has no form yet, one is shown owned by this form.
                        ' HandleView is then called on whatever the registry returns after that
                        ' Show, so the shown form must be the one the registry then returns.
                        If ServiceRegistry.GetGridDataForm3() Is Nothing Then AppHost.AppHost.GetRecordForm().Show(Me)
                        ServiceRegistry.GetGridDataForm3().HandleView()
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142770139)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142769979)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142769856)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142701571) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

    End Sub

    ''' <summary>
    ''' The key tests are independent Ifs, so one key press can trigger more than one of them.
    ''' </summary>
    Private Sub FormKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F3 Then OpenAllocationForm()

        If e.KeyCode = Keys.F4 Then
            ' LoadRowDetails(-1) always runs first. After that, a locked record opens the item
            ' selection and an unlocked one opens the related record.
            LoadRowDetails(-1)
            If _isLocked Then
                OpenItemSelection(-1)
            Else
                OpenRelatedRecord()
            End If
        End If

        If e.KeyCode = Keys.F5 Then RequestRefresh(Nothing, Nothing)

        If e.KeyCode = Keys.F6 Then OnSaveClicked(Nothing, Nothing)

        If e.KeyCode = Keys.F7 Then SaveButtonClick(Nothing, Nothing)

        ' Alt+Shift+F10 changes the caption and sets ReplaceExisting. The plain F10 test below
        ' ignores modifiers, so this combination also opens the control preview.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            NinthButton.Caption = CallerVerifier.GetString2(-1144743089)
            ReplaceExisting = True
        End If

        If e.KeyCode = Keys.I And e.Alt And e.Shift Then FillRandomAmounts()

        ' The number 7 is appended to the translated text as a string.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 7, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        If e.KeyCode = Keys.F10 Then ReportHelper.ShowControlPreview(Me, String.Empty)

    End Sub

    Private Sub FillRandomAmounts()

        Try

            Dim index As Integer
            Dim ids As List(Of Integer)
            Dim randomValue As Integer

            ' A cancelled or non-numeric input makes CInt throw. The Catch then shows the timed
            ' alert, and Finally still hides the progress item.
            Dim recordId As Integer = CInt(InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142768858)), TranslationModule.Translate(CallerVerifier.GetString2(-1142768891)), CallerVerifier.GetString2(-1144101506), 300, 300))

            ids = DataAccess2.ReadIntList(CallerVerifier.GetString2(-1142768438) & recordId.ToString() & CallerVerifier.GetString2(-1142768424))

            _editItem1.Visibility = BarItemVisibility.Always
            ' The bar's maximum is the id count while each value shown is the loop index. With 3
            ' ids it shows 0, 1 and 2 against a maximum of 3, and it is hidden once the loop ends.
            _progressRepository1.Maximum = ids.Count
            _progressRepository1.Minimum = 0
            _progressRepository1.PercentView = True
            _editItem1.EditValue = 0
            _editItem1.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143568547))

            For index = 0 To ids.Count - 1
                _editItem1.EditValue = index
                _editItem1.Refresh()
                randomValue = AppHelper.GetRandomInRange(1, 5)
                ' Each id gets one value from GetRandomInRange(1, 5) together with the fixed -1D
                ' argument.
                AddRowValues(ids(index), randomValue, -1D)
            Next

            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142701623) & ex.Message.ToString(), 10000)
        Finally
            _editItem1.Visibility = BarItemVisibility.Never
        End Try

    End Sub

    Private Sub ExportItemClick(sender As Object, e As ItemClickEventArgs)

        Try

            ' Without unsaved changes, the export runs at once.
            If HasUnsavedChanges() Then

                Dim answer As Integer
                answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144832530)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                ' Only Yes leads to an export, after validating and saving. No and Cancel both
                ' leave without exporting, and a non-numeric FirstTextBox makes CInt throw, which
                ' is swallowed.
                If answer = DialogResult.Yes Then
                    If ValidateInput() = False Then Exit Sub
                    OnSaveClicked(Nothing, Nothing)
                    ExportItem(CInt(FirstTextBox.Text))
                ElseIf answer = DialogResult.No Then
                    Exit Sub
                ElseIf answer = DialogResult.Cancel Then
                    Exit Sub
                End If
            Else
                ExportItem(CInt(FirstTextBox.Text))
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function CreateRevision(itemId As Integer) As Boolean

        Try

            ' The three queries must run in this order, because the third one uses MatchCount. A
            ' zero result falls back to the lookup's own value, and a FirstLookUp holding Nothing
            ' makes ToString throw, which returns False.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142686514) & FirstLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
            MatchCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If MatchCount = 0 Then MatchCount = CInt(FirstLookUp.EditValue)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144275274) & FirstLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
            Dim sourceName As String = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144279838) & MatchCount.ToString() & CallerVerifier.GetString2(-1144100262)
            ' The next number is the scalar result plus one. For example, 4 gives 5, and the same
            ' number goes into both scripts.
            Dim nextNumber As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) + 1

            ' The list is cleared so that only these two scripts are run. Any entries left from
            ' earlier calls are dropped.
            _hiddenColumns.Clear()
            _hiddenColumns.Add(CallerVerifier.GetString2(-1142701627) & sourceName & CallerVerifier.GetString2(-1142701684) & nextNumber.ToString() & CallerVerifier.GetString2(-1142701721) & itemId.ToString() & CallerVerifier.GetString2(-1144253922))
            _hiddenColumns.Add(CallerVerifier.GetString2(-1144279107) & nextNumber.ToString() & CallerVerifier.GetString2(-1144354543) & MatchCount.ToString() & CallerVerifier.GetString2(-1144100262))

            ' The method returns the result of running both scripts, with 30 passed as the second
            ' argument.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, _hiddenColumns, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then Return True

            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
