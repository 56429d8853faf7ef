' Validates the record edit form before saving, and manages the item grid's column layout and the
' reset to a new record. ValidateInput runs a fixed sequence of checks over the editors, the item
' grid and database lookups, and stops at the first failure with a message and False. Two of its
' checks call CountZeroValueRows and CountNegativeStockRows, which walk every data row of
' _gridView2. DataAccess.IsDirty selects the SqlClient or OleDb reader in LoadColumnSettings, and
' the Long or Integer limit in ValidateInput. Both methods store generated command text in the
' shared DataAccess.ControlTypeName before running it.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports RestSharp
Imports DevExpress.Internal

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set to True by RequestRefresh before RefreshForm is called, so it is True even if
    ''' RefreshForm throws.
    ''' </summary>
    Private _refreshRequested As Boolean
    ''' <summary>
    ''' Scratch value for CountNegativeStockRows. It is reset to 0 for every row, so after a loop it
    ''' holds only the last examined row's value.
    ''' </summary>
    Private _previousQuantity As Decimal

#Region "AKTIVNOST - KOD U VEZI SA SVIM ELEMENTIMA ZA EDITOVANJE"
    ''' <summary>
    ''' Returns True only when every check below passes. A failed hard check shows an information
    ''' box and returns False. The Yes/No/Cancel prompts continue only on Yes, and No is their
    ''' default button. Any exception outside the inner amount Try shows an error box and returns
    ''' False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If IsDate(DateEditor.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142067727)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142688525)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            'provera partnera
            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833296)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            'provera magacina
            If GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144340721)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            'provera obracuna
            If IsLocked = False Then
                ' "Or" evaluates both sides. The text must be non-empty and must also differ from
                ' the comparison string that the percentage checks further down use.
                If SecondTextBox2.Text.Length = 0 Or SecondTextBox2.Text = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833391)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If

            'da li je iznos IN prazan
            If GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) = False And Convert.ToDecimal(EighthTextEdit.Text) <> 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142688624)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                SecondLookUp2.ShowPopup()
                Return False
            End If

            If GridHelper.ValidateLookUpEdit(LookUpEditor, String.Empty, False, False) = False And Convert.ToDecimal(NinthTextEdit.Text) <> 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142688624)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                LookUpEditor.ShowPopup()
                Return False
            End If

            ' LookUpEditor may be filled only when SecondLookUp2 is also filled. With the second
            ' one set and the first one empty, saving is refused.
            If GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) = False And GridHelper.ValidateLookUpEdit(LookUpEditor, String.Empty, False, False) = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142688261)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' A record with no item rows in the grid is never accepted.
            If _gridView2.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142759957)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' The linked-document check runs only when _isLocked is True and Multiplier is
            ' non-zero. A False result returns without a message here.
            If _isLocked = True And Multiplier <> 0 Then
                If CheckLinkedDocuments(True) = False Then
                    Return False
                End If
            End If

            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = CallerVerifier.GetString2(-1144101506) Then
                If MainMenuHelper.CheckActivation() = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833093)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            ' The upper limit on the number in SecondTextBox2 depends on DataAccess.IsDirty. For
            ' example, 3000000000 passes under the Long limit but is refused under the Integer
            ' limit, because it exceeds 2147483647.
            If SecondTextBox2.Text.Length > 0 Then
                If DataAccess.IsDirty = True Then
                    If Convert.ToDecimal(SecondTextBox2.Text) > Long.MaxValue Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142759727)) + CallerVerifier.GetString2(-1142688437), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                Else
                    If Convert.ToDecimal(SecondTextBox2.Text) > Integer.MaxValue Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142759727)) + CallerVerifier.GetString2(-1142688425), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            End If

            ' This inner Try catches only conversion or comparison errors in the amount check.
            ' After showing the error, validation carries on instead of returning False.
            Try
                Dim ukupno_ulaz As Decimal = 0
                ' Only amounts whose lookup is valid count toward the total. For example, 60 and
                ' 30 with both lookups set give 90, and with only SecondLookUp2 set they give 60.
                If GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) = True Then ukupno_ulaz = ukupno_ulaz + Convert.ToDecimal(EighthTextEdit.Text)
                If GridHelper.ValidateLookUpEdit(LookUpEditor, String.Empty, False, False) = True Then ukupno_ulaz = ukupno_ulaz + Convert.ToDecimal(NinthTextEdit.Text)

                ' Both sides are compared as absolute values rounded to 2 places, so -100 and 100
                ' match, and so do 100.004 and 100.00. A header of 100 against a total of 90
                ' prompts the user. A total of zero never prompts.
                If Math.Round(Math.Abs(FourthTextBox.EditValue), 2) <> Math.Round(Math.Abs(ukupno_ulaz), 2) And Math.Abs(ukupno_ulaz) > 0 Then
                    If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142688455)), FourthTextBox.Text, ukupno_ulaz) + CallerVerifier.GetString2(-1144108132) + TranslationModule.Translate(CallerVerifier.GetString2(-1142688112)), TranslationModule.Translate(CallerVerifier.GetString2(-1142759653)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Else
                        Return False
                    End If
                End If
            Catch ex As Exception
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142687775) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            'provera reg tarifa
            If MinLevel = 3 Then
                ' Runs only when MinLevel is 3. The count is computed twice, once for the test and
                ' once for the message text.
                If CountZeroValueRows() > 0 Then
                    If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142775586)), CountZeroValueRows()), TranslationModule.Translate(CallerVerifier.GetString2(-1142759653)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Else
                        Return False
                    End If
                End If
            End If

            ' Runs only when MaxLevel is 3 and Multiplier is non-zero, because a zero Multiplier
            ' cannot change any stock value in CountNegativeStockRows.
            If MaxLevel = 3 And Multiplier <> 0 Then
                Dim iR As Integer = CountNegativeStockRows()
                If iR > 0 Then
                    If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142361590)), iR), TranslationModule.Translate(CallerVerifier.GetString2(-1142360913)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Else
                        Return False
                    End If
                End If
            End If

            'provera procenta u vezi kreiranja fakture
            If _isLocked = False Then
                ' When _isLocked is False, both percentage texts must be empty or equal to the
                ' same comparison string used for SecondTextBox2.
                If FirstTextEdit.Text.Length > 0 And FirstTextEdit.Text <> CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142775341)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If SecondTextEdit.Text.Length > 0 And SecondTextEdit.Text <> CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142775070)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If

            ' Builds a count query keyed on FirstLookUp and SecondTextBox2. Single quotes in
            ' SeventhTextBox are doubled before being embedded. An empty SeventhTextBox uses the
            ' variant without that value.
            If IsReadOnly = True And IsLocked = False Then
                If SeventhTextBox.EditValue = String.Empty Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142687747) & FirstLookUp.EditValue & CallerVerifier.GetString2(-1142687862) & SecondTextBox2.EditValue & CallerVerifier.GetString2(-1144253922)

                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142687747) & FirstLookUp.EditValue & CallerVerifier.GetString2(-1142687897) & Replace(CStr(SeventhTextBox.EditValue), "'", "''") & CallerVerifier.GetString2(-1142687905) & SecondTextBox2.EditValue & CallerVerifier.GetString2(-1144253922)
                End If

                Dim racun As Integer
                racun = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

                ' A positive count refuses the save only when _isLocked is True.
                ' GenerateNextCode(False) is called before returning False.
                If _isLocked = True And racun > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142774828)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    GenerateNextCode(False)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142687989) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts grid rows whose value in the keyed column, read through AppHelper.ParseRoundedDecimal
    ''' with argument 8, equals zero. If an exception occurs, the empty Catch ends the function
    ''' without a Return, so it yields the Integer default 0 and the caller sees no rows.
    ''' </summary>
    Private Function CountZeroValueRows() As Integer
        Try
            Dim ix As Integer = 0
            For i As Integer = 0 To _gridView2.DataRowCount - 1
                If AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144113078))), 8) = 0 Then
                    ix = ix + 1
                End If
            Next
            Return ix
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Counts rows whose projected stock would fall below zero. The projected stock is iS + (iKum -
    ''' _previousQuantity) * Multiplier. For example, iS 5, iKum 8, _previousQuantity 2 and
    ''' Multiplier -1 give 5 - 6 = -1, and the row is counted. Rows with an empty key cell are
    ''' skipped. As in CountZeroValueRows, an exception yields 0.
    ''' </summary>
    Private Function CountNegativeStockRows() As Integer
        Try
            Dim ix As Integer = 0
            For i As Integer = 0 To _gridView2.DataRowCount - 1
                If AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))) = False Then
                    Dim iU As Integer = _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))
                    Dim [iS] As Decimal
                    ' The stock query is filtered by primaryLookUp only when that lookup holds a
                    ' valid value. Otherwise a query without that filter is used.
                    If GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False) = True Then
                        [iS] = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142773346) + iU.ToString + CallerVerifier.GetString2(-1142773413) & primaryLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                    Else
                        [iS] = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) + iU.ToString + CallerVerifier.GetString2(-1144100262))
                    End If
                    Dim iKum As Decimal = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144126548))), 8)
                    _previousQuantity = 0
                    ' _previousQuantity is looked up only when _isLocked is False and the row's
                    ' second key cell is non-empty. Otherwise it stays 0, and the full row
                    ' quantity is applied.
                    If _isLocked = False Then
                        If AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144101327)))) = False Then
                            _previousQuantity = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142687993) & _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144101327))).ToString & CallerVerifier.GetString2(-1144100262))
                        End If
                    End If
                    If [iS] + ((iKum - _previousQuantity) * Multiplier) < 0 Then
                        ix = ix + 1
                    End If
                End If
            Next
            Return ix
        Catch
        End Try
    End Function

    ''' <summary>
    ''' The reset in the Else branch runs only when nothing is unsaved. When there are unsaved
    ''' changes, Yes saves through OnSaveClicked, Cancel exits, and No does nothing more, so the
    ''' current record stays shown in all three cases.
    ''' </summary>
    Private Sub NewRecordClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If HasUnsavedChanges() = True Then
                Dim k As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If k = vbYes Then
                    OnSaveClicked(Nothing, Nothing)
                ElseIf k = vbCancel Then
                    Exit Sub
                End If
            Else
                ' The state is set first (_isLocked, filter, source editor, _recordId 0 and a
                ' cleared FirstTextBox), and LoadRecord runs last.
                _isLocked = True
                ApplyActiveFilter()
                ConfigureSourceEdit(False)
                _recordId = 0
                FirstTextBox.Text = String.Empty
                LoadRecord(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Any exception from RefreshForm is swallowed, and the flag stays True.
    ''' </summary>
    Private Sub RequestRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        _refreshRequested = True
        Try
            RefreshForm()
        Catch
        End Try
    End Sub


    'za aktivnost ucitavanje u listu grid
    Private Sub LoadColumnSettings()
        ' FirstLookUp.EditValue.ToString throws when the lookup is empty. The Catch then shows the
        ' timed alert, and the layout is left unchanged.
        Try
            Dim iRcis As Boolean = False
            Dim i As Integer
            Dim i2 As Integer
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142687521) + FirstLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)

            If DataAccess.IsDirty = True Then
                Dim r As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If r.HasRows = True Then
                    ' All columns are hidden first. Only fields of the first settings row that
                    ' evaluate as True get a visible index, in field order. For example, fields A
                    ' True, B False and C True give A index 0 and C index 1. Every such field name
                    ' must match a grid column name.
                    GridHelper.SetColumnsVisibility(_gridView2, False, False, False)
                    r.Read()
                    iRcis = r.Item(CallerVerifier.GetString2(-1144229648))
                    Dim ib As Short = -1
                    For i = 0 To r.FieldCount - 1
                        If r.Item(i) Then
                            ib = ib + 1
                            _gridView2.Columns(r.GetName(i)).VisibleIndex = ib
                        End If
                    Next
                End If

                If r.Item(CallerVerifier.GetString2(-1144309511)) Then
                    FirstCheckBox.CheckState = CheckState.Checked
                Else
                    FirstCheckBox.CheckState = CheckState.Unchecked
                End If
                r.Close()
            Else
                ' Same procedure as the SqlClient branch, run through the OleDb reader when
                ' DataAccess.IsDirty is False.
                Dim r As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If r.HasRows = True Then
                    GridHelper.SetColumnsVisibility(_gridView2, False, False, False)
                    r.Read()
                    iRcis = r.Item(CallerVerifier.GetString2(-1144229648))
                    Dim ib As Short = -1
                    For i2 = 0 To r.FieldCount - 1
                        If r.Item(i2) Then
                            ib = ib + 1
                            _gridView2.Columns(r.GetName(i2)).VisibleIndex = ib
                        End If
                    Next
                End If

                If r.Item(CallerVerifier.GetString2(-1144309511)) Then
                    FirstCheckBox.CheckState = CheckState.Checked
                Else
                    FirstCheckBox.CheckState = CheckState.Unchecked
                End If
                r.Close()
            End If

            ' The flag column's value, read from the settings row, decides whether one more column
            ' is laid out. It is given 50 and the flag column's VisibleIndex + 1, so it sits right
            ' after that column.
            If iRcis = True Then
                GridHelper.SetColumnLayout(_gridView2, CallerVerifier.GetString2(-1143014818), 50, _gridView2.Columns(CallerVerifier.GetString2(-1144229648)).VisibleIndex + 1)
            End If

            ' These two columns are laid out with 0 and 0 on every call, whatever the settings row
            ' contains.
            GridHelper.SetColumnLayout(_gridView2, CallerVerifier.GetString2(-1143016827), 0, 0)
            GridHelper.SetColumnLayout(_gridView2, CallerVerifier.GetString2(-1144397672), 0, 0)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142687292) + ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' AmountMode values 1, 2 and 3 map to their own keys. Any other value, and any exception while
    ''' reading AmountMode, returns the same fallback key.
    ''' </summary>
    Private Function GetAmountModeKey() As String
        Try
            If AmountMode = 1 Then
                Return CallerVerifier.GetString2(-1144823392)
            ElseIf AmountMode = 2 Then
                Return CallerVerifier.GetString2(-1144823792)
            ElseIf AmountMode = 3 Then
                Return CallerVerifier.GetString2(-1144232838)
            Else
                Return CallerVerifier.GetString2(-1144783095)
            End If
        Catch ex As Exception
            Return CallerVerifier.GetString2(-1144783095)
        End Try
    End Function

#End Region

End Class
