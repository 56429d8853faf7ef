' Checks the form's entries before they are accepted and opens related forms from its links.
' ValidateInput runs its checks in a fixed order and stops at the first failure, showing a
' translated message. For form types 2 and 3 it also counts grid rows where the decimal read for
' the row's id falls below the row's own rounded decimal, using CountNegativeRows. The link
' handlers pass stored ids or current editor values to FormLauncher.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class CodeGridForm2
    Inherits XtraForm

#Region "declarations"
    ''' <summary>
    ''' Chooses the extra row check in ValidateInput: type 2 blocks on any counted row, type 3 asks
    ''' first, and any other value skips the check.
    ''' </summary>
    Private iFormType As Byte
#End Region

#Region "accept"

    ''' <summary>
    ''' Returns True only if every check passes. Each failing check shows its own message and exits
    ''' with False, so later checks and queries never run. Any exception is shown as an error and
    ''' also gives False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ValidateInput = False

            If GridHelper.ValidateLookUpEdit(LookupOne, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362874)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            If GridHelper.ValidateLookUpEdit(LookupThree, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362429)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If

            If GridHelper.ValidateLookUpEdit(LookupTwo, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362522)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            ' The Tag holds the selected id, and zero means nothing has been picked. It is the
            ' same id that both queries below are built from.
            If TextOne.Tag = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362597)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            If GridHelper.ValidateLookUpEdit(LookupSix, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362158)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            If GridHelper.ValidateLookUpEdit(LookupFive, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362243)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If

            ' Each query is text joined around the Tag id, and its integer result goes into the
            ' shared _resultCode. The second query overwrites it, so after a successful run
            ' _resultCode holds the second result. A zero from either query blocks the accept.
            _resultCode = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225717) & CInt(TextOne.Tag).ToString() & CallerVerifier.GetString2(-1144100262))
            If _resultCode = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362342)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            _resultCode = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142362109) & CInt(TextOne.Tag).ToString() & CallerVerifier.GetString2(-1144100262))
            If _resultCode = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142361601)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If

            ' A grid with no data rows blocks the accept before the row check further down would
            ' loop over nothing.
            If DataGridView.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142361364)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            If LookupFour.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142361491)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If

            ' Only types 2 and 3 pay for the per-row reads in CountNegativeRows.
            If iFormType = 3 Or iFormType = 2 Then
                Dim ipld As Integer = CountNegativeRows()
                If ipld > 0 Then
                    If iFormType = 3 Then
                        ' The count fills the message's placeholder. Only Yes continues. No,
                        ' Cancel or closing the box returns False, and the default button is No,
                        ' so pressing Enter does not accept.
                        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142361590)), ipld), TranslationModule.Translate(CallerVerifier.GetString2(-1142360913)), MessageBoxButtons.YesNoCancel,
                                          MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                            Exit Function
                        End If
                    Else
                        ' For type 2 the count is reported as an error and the accept is always
                        ' refused.
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142360980)), ipld), TranslationModule.Translate(CallerVerifier.GetString2(-1142360770)), MessageBoxButtons.OK,
                          MessageBoxIcon.Error)
                        Exit Function
                    End If
                End If

            End If


            ' Reached only when no check has exited early.
            ValidateInput = True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ValidateInput = False
        End Try
    End Function

    ''' <summary>
    ''' For each data row, takes the value read for the row's id cell and subtracts the row's second
    ''' cell parsed and rounded to 8 decimals. Rows below zero are counted. Example: read 5, row
    ''' value 7.5, difference -2.5, counted; equal values give 0 and are not counted.
    ''' </summary>
    Private Function CountNegativeRows() As Integer
        ' If an exception occurs anywhere in the loop, it is passed on to the caller, which shows
        ' it and blocks the save.
        Try
            Dim leksa As Integer = 0
            Dim cv_exist_s As Decimal
            Dim cv_exist_a As Decimal
            For i = 0 To DataGridView.DataRowCount - 1
                cv_exist_s = ExportHelper.ReadDecimalForId(CInt(DataGridView.GetRowCellValue(i, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611)))))
                cv_exist_a = AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(i, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))), 8)

                If cv_exist_s - cv_exist_a < 0 Then
                    leksa = leksa + 1
                End If
            Next
            Return leksa
        Catch
            Throw
        End Try
    End Function
#End Region

#Region "Agentas"

    Private Sub HandleFirstLinkClick(sender As Object, e As EventArgs)
        ' Opens the detail view for the stored _firstId.
        FormLauncher.OpenGridDetail(Me, _firstId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub

    Private Sub HandleSecondLinkClick(sender As Object, e As EventArgs)
        ' Opens the same detail view, but with _maxCount as its id argument.
        FormLauncher.OpenGridDetail(Me, _maxCount, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub

    Private Sub HandleLookupOpen(sender As Object, e As EventArgs)
        ' Opens the editor only when LookupOne passes the same check ValidateInput applies, so
        ' CInt does not run on a missing value.
        If GridHelper.ValidateLookUpEdit(LookupOne, String.Empty, False, False) = True Then FormLauncher.OpenGridEditor(Me, CInt(LookupOne.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub HandleTagOpen(sender As Object, e As EventArgs)
        ' Opens the lookup grid only for a positive Tag id; zero, meaning nothing is selected,
        ' does nothing.
        If TextOne.Tag > 0 Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(TextOne.Tag), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub
#End Region
End Class
