' Moves between records in a grid, generates sequential codes against the STKKART table and opens
' related child forms for the focused card row. Each navigation handler first calls
' PromptSaveChanges, then runs the dependency and child checks when CardId is nonzero, and only
' then reads the row ID from GridView06 into Number05 and calls ShowPage. ApplyNumbering uses
' DataAccess.ControlTypeName as a shared query buffer and executes it through DataAccess2, so each
' assignment must come before the execute call that reads it. The detail-opening methods share a
' license check on FormLauncher.CodeChars(0), read values from the focused CardGridView row, and
' show each new form as an owned form of this one.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Picks the mode passed to OpenLookUpSearch in OpenLookupEditor: 1 when set, 2 otherwise.
    ''' </summary>
    Private _useAltSearch As Boolean
    ''' <summary>
    ''' When zero, SetToolbarEnabled leaves every control as it is.
    ''' </summary>
    Public EditMode As Short
    ''' <summary>
    ''' A nonzero value turns on the dependency and child checks during navigation; zero makes
    ''' OpenRowEditor refuse to run; the value is also handed to RecordGridForm7.
    ''' </summary>
    Public CardId As Short

    ''' <summary>
    ''' Does nothing on an empty grid; only an explicit Yes calls SetColumnForAllRows(Bradezo). No
    ''' is the default button, and No, Cancel or an exception leave the rows untouched.
    ''' </summary>
    Private Sub ConfirmAndDelete()
        Try
            If CardGridView.DataRowCount = 0 Then Exit Sub
            If XtraMessageBox.Show(TranslationModule.Translate("Kaydı göndermek istediğinize emin misiniz?"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                SetColumnForAllRows(Bradezo)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills CodeTextEdit and NameTextEdit2, either from the stored values of the current record or
    ''' by probing upward for the next free number. addOne skips one extra number before the search
    ''' starts.
    ''' </summary>
    Private Sub ApplyNumbering(addOne As Boolean)
        Try
            ' Exit Sub inside Try still runs the Finally block, so even this early exit disables
            ' both code fields.
            If _isLoading Then Exit Sub
            ' When the chosen category equals Number11, the stored KODNO and SONKODNO of
            ' _selectedId are reloaded and no new number is generated.
            If Number11 = CategoryLookUp2.EditValue Then
                CodeTextEdit.EditValue = DataAccess2.ExecuteScalarString("SELECT KODNO FROM STKKART WHERE ID=" & _selectedId.ToString & CallerVerifier.GetString2(-1144100262))
                NameTextEdit2.EditValue = DataAccess2.ExecuteScalarInt("SELECT SONKODNO FROM STKKART WHERE ID=" & _selectedId.ToString & CallerVerifier.GetString2(-1144100262))
            Else
                DataAccess.ControlTypeName = "SELECT EKLTAR FROM STKKART WHERE EKLTAR IS NULL AND KODNO='" & CategoryLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                Number06 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                Dim pageNo As Integer
                Dim newPageKmNo As Long
                Dim eskiid As String = String.Empty
                ' A zero result falls back to using the category value itself as Number06.
                If Number06 = 0 Then
                    Number06 = CategoryLookUp2.EditValue
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143015005) & CategoryLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    CodeTextEdit.EditValue = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143015005) & Number06.ToString & CallerVerifier.GetString2(-1144100262)
                    eskiid = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143015005) & CategoryLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    CodeTextEdit.EditValue = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                    ' The code read through Number06 must match the code read through the
                    ' category. On a mismatch the user is told to try again, and nothing is
                    ' written.
                    If CodeTextEdit.EditValue <> eskiid Then
                        XtraMessageBox.Show(TranslationModule.Translate("Kodno başkası tarafından değiştirilmiş. Lütfen tekrar kodno üretmeyi deneyiniz"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
                DataAccess.ControlTypeName = "INSERT INTO STKKART(EKLTAR,KODNO) VALUES('" & Number06.ToString & CallerVerifier.GetString2(-1144100262)
                ' IIf yields an Object that is added to the Long. Example: the scalar returns 41
                ' and addOne is True, so newPageKmNo is 42, and because the loop increments first,
                ' 43 is the first number tried.
                newPageKmNo = DataAccess2.ExecuteScalarLong(DataAccess.ControlTypeName) + IIf(addOne, 1, 0)
                Do
                    newPageKmNo = newPageKmNo + 1
                    ' With an empty code only SONKODNO is written; otherwise SKODNO is set to the
                    ' same code as well.
                    If CodeTextEdit.EditValue = String.Empty Then
                        DataAccess.ControlTypeName = "UPDATE STKKART SET SONKODNO=" & Number06.ToString & " WHERE EKLTAR IS NULL AND KODNO='" & newPageKmNo.ToString & "'"
                    Else
                        DataAccess.ControlTypeName = "UPDATE STKKART SET SONKODNO=" & Number06.ToString & ",SKODNO='" & CodeTextEdit.EditValue & "' WHERE EKLTAR IS NULL AND KODNO='" & newPageKmNo.ToString & "'"
                    End If
                    pageNo = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    ' For a new record, any positive result is forced to 1 and shown as a
                    ' ten-second alert. Because a new record only stops on 0, the loop then tries
                    ' the next number.
                    If _isNewRecord2 And pageNo > 0 Then
                        pageNo = 1
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Yine de Eşsiz kodu almalıyım.") & newPageKmNo.ToString, 10000)
                    End If
                Loop Until pageNo = IIf(_isNewRecord2, 0, IIf(Number11 > 0, 0, 1))
                NameTextEdit2.EditValue = newPageKmNo
            End If
        Catch ex As Exception
            ' Errors are shown as a ten-second timed alert instead of a dialog, and no values are
            ' rolled back.
            GridHelper.ShowTimedAlert("Hata : " & ex.Message.ToString, 10000)
        Finally
            ' Both fields are locked on every exit path, including the success path, so the
            ' generated code cannot be edited by hand afterwards.
            CodeTextEdit.Enabled = False
            NameTextEdit2.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Toggles only the status, text, description and clear controls, and only when EditMode is
    ''' nonzero.
    ''' </summary>
    Private Sub SetToolbarEnabled(isEnabled As Boolean)
        Try
            If EditMode = 0 Then Exit Sub
            StatusLookUp.Enabled = isEnabled
            TextEditor01.Enabled = isEnabled
            DescriptionEdit.Enabled = isEnabled
            ClearButton.Enabled = isEnabled
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the same controls as SetToolbarEnabled plus region, email and browse, without
    ''' checking EditMode.
    ''' </summary>
    Private Sub SetAllControlsEnabled(isEnabled As Boolean)
        Try
            RegionLookUp.Enabled = isEnabled
            EmailTextEdit.Enabled = isEnabled
            BrowseButton.Enabled = isEnabled
            BrowseButton.Enabled = isEnabled
            StatusLookUp.Enabled = isEnabled
            TextEditor01.Enabled = isEnabled
            DescriptionEdit.Enabled = isEnabled
            ClearButton.Enabled = isEnabled
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True means the caller may go on. With no pending changes the user is never asked. Yes
    ''' validates and then calls the save handler, No discards, and Cancel blocks.
    ''' </summary>
    Private Function PromptSaveChanges() As Boolean
        Try
            If Not HasPendingChanges() Then Return True
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case answer
                Case Windows.Forms.DialogResult.Yes
                    ' A failed validation returns False, so navigation stays on the current
                    ' record.
                    If Not ValidateTransaction() Then Return False
                    OnSaveItemClickAsync(Nothing, Nothing)
                    Return True
                Case Windows.Forms.DialogResult.No
                    Return True
                Case Windows.Forms.DialogResult.Cancel
                    Return False
            End Select
        Catch ex As Exception
        End Try
        ' Reached after an exception or any dialog result other than the three handled ones, so
        ' those cases block the caller.
        Return False
    End Function

    ''' <summary>
    ''' Each of the four navigation handlers follows the same order: save prompt, then checks, then
    ''' move, then ShowPage.
    ''' </summary>
    Private Sub OnMoveFirst(sender As Object, e As ItemClickEventArgs)
        If Not PromptSaveChanges() Then Exit Sub
        If CardId <> 0 Then
            ' Or evaluates both checks, so either one may show its message even after the other
            ' has failed.
            If Not CanProceedWithDependencies() Or Not CanProceedWithChildren(False) Then Exit Sub
        End If
        ' A value of -1 means no row was found, and the current page stays shown.
        Number05 = GridHelper.FocusFirstRowAndGetInt(GridView06, "ID")
        If Number05 > -1 Then ShowPage(Number05)
    End Sub

    Private Sub OnMovePrevious(sender As Object, e As ItemClickEventArgs)
        If Not PromptSaveChanges() Then Exit Sub
        If CardId <> 0 Then
            If Not CanProceedWithDependencies() Or Not CanProceedWithChildren(False) Then Exit Sub
        End If
        ' Moves the focus one row up in GridView06 and returns that row's ID, or -1.
        Number05 = GridHelper.MoveToPreviousRowValue(GridView06, "ID")
        If Number05 > -1 Then ShowPage(Number05)
    End Sub

    Private Sub OnMoveNext(sender As Object, e As ItemClickEventArgs)
        If Not PromptSaveChanges() Then Exit Sub
        If CardId <> 0 Then
            If Not CanProceedWithDependencies() Or Not CanProceedWithChildren(False) Then Exit Sub
        End If
        ' Moves the focus one row down in GridView06 and returns that row's ID, or -1.
        Number05 = GridHelper.MoveToNextRowValue(GridView06, "ID")
        If Number05 > -1 Then ShowPage(Number05)
    End Sub

    Private Sub OnMoveLast(sender As Object, e As ItemClickEventArgs)
        If Not PromptSaveChanges() Then Exit Sub
        If CardId <> 0 Then
            If Not CanProceedWithDependencies() Or Not CanProceedWithChildren(False) Then Exit Sub
        End If
        ' Focuses the last row of GridView06 and returns its ID, or -1.
        Number05 = GridHelper.FocusLastRowAndGetInt(GridView06, "ID")
        If Number05 > -1 Then ShowPage(Number05)
    End Sub

    ''' <summary>
    ''' Applies only when the first character of FormLauncher.CodeChars matches a specific value. If
    ''' any linked IDs exist for _selectedId, they are listed in an error and False is returned.
    ''' Exceptions return True, so navigation is not blocked by a failing query.
    ''' </summary>
    Private Function CanProceedWithDependencies() As Boolean
        Try
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                Dim linkedIds As String = GetLinkedIds(_selectedId)
                If linkedIds.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142771140)) + CallerVerifier.GetString2(-1144108132) + linkedIds + TranslationModule.Translate(CallerVerifier.GetString2(-1142770835)), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' force makes the check apply to a new record as well; otherwise new records always pass. An
    ''' exception returns True, as in CanProceedWithDependencies.
    ''' </summary>
    Private Function CanProceedWithChildren(force As Boolean) As Boolean
        Try
            If _isNewRecord2 And Not force Then Return True
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                Dim changedEntries As String = GetChangedEntries(_selectedId)
                If changedEntries.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143025677)) + CallerVerifier.GetString2(-1144108132) + changedEntries + TranslationModule.Translate(CallerVerifier.GetString2(-1143025830)), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' If ProductSearchLookUp holds a valid value, a grid opens on that ID; otherwise a free search
    ''' opens with the mode chosen by _useAltSearch.
    ''' </summary>
    Private Sub OpenLookupEditor(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(ProductSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ProductSearchLookUp, "ID", Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, ProductSearchLookUp, False, Nothing, CInt(IIf(_useAltSearch, 1, 2)))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when no RecordGridForm7 is registered yet. It needs the focused row to have both
    ''' an ID and a second key column, and a warning is shown for each missing precondition.
    ''' </summary>
    Private Sub OpenDetailForm()
        Try
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate("Lisansınız kapsamı bu işlemi yapmaya müsait değildir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If ServiceRegistry.GetRecordGridForm7() Is Nothing Then
                If Not AppHelper.IsNullOrEmptyValue(CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns("ID"))) Then
                    If Not AppHelper.IsNullOrEmptyValue(CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                        ' This query goes into the shared buffer but is executed only in the If
                        ' below, after the STKKIY count.
                        DataAccess.ControlTypeName = "SELECT COUNT(ID) FROM STKHAR WHERE STKID=" & CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262)
                        Dim ex1 As Boolean = DataAccess2.ExecuteScalarBool("SELECT COUNT(ID) FROM STKKIY WHERE OZELLIKID=" & CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262))
                        ' The COUNT results are read as Booleans, so any nonzero count in either
                        ' table lets the form open.
                        If DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName) Or ex1 Then
                            ' An already-open owned form is activated instead of a second one
                            ' being created.
                            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142463854)) Then
                                Dim sr As String = CallerVerifier.GetString2(-1142515226)
                                ' The title prefix depends on which table had rows; STKKIY takes
                                ' precedence.
                                If ex1 Then sr = CallerVerifier.GetString2(-1142516163)
                                Dim a As New RecordGridForm7("ID", sr + CallerVerifier.GetString2(-1144346843) & CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns("KODNO")), CallerVerifier.GetString2(-1144004860), CardId, CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns(CallerVerifier.GetString2(-1144315611))), CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns("KAYITSAHIBI")), True, True, True, Nothing, ex1)
                                AddOwnedForm(a)
                                a.Show()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("İstatistik tablolarında veri oluşmadığından rapor hazırlanamıyor"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142769979)), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142515040)), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Hata : " + ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces a grid row with an ItemPickerForm4 for its key. It exits at once if a picker is
    ''' already registered and is blocked by the license check.
    ''' </summary>
    Private Sub EditRow(id As Integer)
        Try
            If Not ServiceRegistry.GetItemPickerForm4() Is Nothing Then Exit Sub
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate("Lisansınız kapsamı bu işlemi yapmaya müsait değildir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim sr As DataRow = Nothing
            ' A negative id commits the pending edit and uses the focused row. A negative handle,
            ' such as the new-item row, leaves sr as Nothing.
            If Not id > -1 Then
                CardGridView.CloseEditor()
                CardGridView.UpdateCurrentRow()
                id = CardGridView.FocusedRowHandle
                If id >= 0 Then sr = CardGridView.GetDataRow(id)
            Else
                sr = CardGridView.GetDataRow(id)
            End If
            If Not AppHelper.IsNullOrEmptyValue(CardGridView.GetRowCellValue(id, CardGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                Dim kl As Integer = CardGridView.GetRowCellValue(id, CardGridView.Columns(CallerVerifier.GetString2(-1144315611)))
                ' Flag32 gates the whole swap; when it is False, nothing happens even for a valid
                ' key.
                If Flag32 Then
                    Dim f As New ItemPickerForm4(kl)
                    ' With no DataRow the pending new row is cancelled; otherwise the existing
                    ' DataRow is marked deleted before the picker opens.
                    If sr Is Nothing Then
                        CardGridView.CancelUpdateCurrentRow()
                    Else
                        sr.Delete()
                    End If
                    AddOwnedForm(f)
                    f.Show()
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Hata : " + ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a selected card (CardId nonzero) and a key on the row; an id of -1 commits the editor
    ''' and uses the focused row.
    ''' </summary>
    Private Sub OpenRowEditor(id As Integer)
        Try
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate("Lisansınız kapsamı bu işlemi yapmaya müsait değildir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If CardId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Hareket işlemlerinin görüntülenmesi için stok kart numarasının seçilmesi gereklidir"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If id = -1 Then
                CardGridView.CloseEditor()
                CardGridView.UpdateCurrentRow()
                id = CardGridView.FocusedRowHandle
            End If
            If Not AppHelper.IsNullOrEmptyValue(CardGridView.GetRowCellValue(id, CardGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                _query = "SELECT COUNT(ID) FROM " + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144226634), CallerVerifier.GetString2(-1144099316)) + " WHERE STKID=" & CardGridView.GetRowCellValue(id, CardGridView.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262)
                ' The selection form opens only when the qualified table has at least one row for
                ' this STKID, and an already-open instance is activated instead.
                If DataAccess2.ExecuteScalarInt(_query) > 0 Then
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144302546)) Then
                        Dim f As New ItemSelectionForm(CardGridView, TableLoader.ActiveTable)

                        AddOwnedForm(f)
                        f.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Hata : " + ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the data viewer for the focused row only after confirming that rows exist for its key.
    ''' A warning is shown for each missing precondition.
    ''' </summary>
    Private Sub RunReportWithSplash()
        Try
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate("Lisansınız kapsamı bu işlemi yapmaya müsait değildir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not AppHelper.IsNullOrEmptyValue(CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns("ID"))) Then
                If Not AppHelper.IsNullOrEmptyValue(CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                    _query = "SELECT COUNT(ID) FROM " + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144226634), CallerVerifier.GetString2(-1144099316)) + " WHERE OZELLIKID=" & CardGridView.GetRowCellValue(CardGridView.FocusedRowHandle, CardGridView.Columns(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262)
                    If DataAccess2.ExecuteScalarInt(_query) > 0 Then
                        Try
                            ' The wait form is closed in Finally, so it is removed even when
                            ' loading throws. The outer Catch then reports the error.
                            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                            ' When no viewer is registered, AppHost shows one before ReloadData is
                            ' called on the registered instance.
                            If ServiceRegistry.GetDataViewerForm() Is Nothing Then
                                AppHost.AppHost.GetInstance().Show(Me)
                            End If
                            ServiceRegistry.GetDataViewerForm().ReloadData()
                        Finally
                            SplashScreenManager.CloseForm(False)
                        End Try
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("İstatistik tablolarında veri oluşmadığından rapor hazırlanamıyor"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142769979)), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142769856)), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Hata : " + ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a selected record: a _selectedId of zero does nothing, and an already-open preview is
    ''' activated rather than duplicated.
    ''' </summary>
    Private Sub OpenRecordDetail()
        If _selectedId = 0 Then Exit Sub
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142494936)) Then
            Dim a As New ReportPreviewForm(_selectedId)
            AddOwnedForm(a)
            a.Show()
        End If
    End Sub

End Class
