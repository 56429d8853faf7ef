' Drives an entry editor form's arithmetic, save and toolbar actions. Four blocks of inputs share
' a column layout: each of the three sum groups adds one field from every block, and TrySaveAll
' and ExportSummaryGrid walk the same four blocks in the same order. Saving runs in a fixed order:
' a global gate, then required-lookup validation, then one update statement, then a posting-status
' update, then a confirmation query through ConfirmExistingRecord. The navigation, print, detail
' and refresh handlers all key off _recordId or the focused grid row, and each one reloads the
' form through SetMode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "出货明细1"
    ''' <summary>
    ''' Maps the value 1, 2 or 3 to a translated caption and a blue, red or green colour on
    ''' SupplierCodeLabel; any other value leaves the label unchanged. Because LoadThirdItem sits in
    ''' Finally, it runs even when the comparison throws, and that exception is swallowed.
    ''' </summary>
    Private Sub UpdateStatusLabelOne(sender As Object, e As EventArgs)
        Try

            If SupplierContactEdit.EditValue = 1 Then
                SupplierCodeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143409797))
                SupplierCodeLabel.ForeColor = Color.Blue
            ElseIf SupplierContactEdit.EditValue = 2 Then
                SupplierCodeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144168647))
                SupplierCodeLabel.ForeColor = Color.Red
            ElseIf SupplierContactEdit.EditValue = 3 Then
                SupplierCodeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143420260))
                SupplierCodeLabel.ForeColor = Color.Green
            End If
        Catch

        Finally
            LoadThirdItem()
        End Try
    End Sub
    ''' <summary>
    ''' Same three-way mapping as UpdateStatusLabelOne, but it reads SupplierEdit, writes
    ''' CommentLabel, and always ends by calling LoadFourthItem.
    ''' </summary>
    Private Sub UpdateStatusLabelTwo(sender As Object, e As EventArgs)
        Try

            If SupplierEdit.EditValue = 1 Then
                CommentLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143409797))
                CommentLabel.ForeColor = Color.Blue
            ElseIf SupplierEdit.EditValue = 2 Then
                CommentLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144168647))
                CommentLabel.ForeColor = Color.Red
            ElseIf SupplierEdit.EditValue = 3 Then
                CommentLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143420260))
                CommentLabel.ForeColor = Color.Green
            End If
        Catch

        Finally
            LoadFourthItem()
        End Try
    End Sub


    ''' <summary>
    ''' A zero amount is shown in red as a visual warning and any other value in black; the three
    ''' amount fields then feed RecalculateTotal.
    ''' </summary>
    Private Sub HighlightIfZeroOne(sender As Object, e As EventArgs) Handles TextEdit33.EditValueChanged

        If TextEdit33.EditValue = 0 Then
            TextEdit33.ForeColor = Color.Red
        Else
            TextEdit33.ForeColor = Color.Black
        End If
        RecalculateTotal()
    End Sub

    Private Sub HighlightIfZeroTwo(sender As Object, e As EventArgs) Handles CodeEdit.EditValueChanged

        If CodeEdit.EditValue = 0 Then
            CodeEdit.ForeColor = Color.Red
        Else
            CodeEdit.ForeColor = Color.Black
        End If
        RecalculateTotal()
    End Sub

    Private Sub HighlightIfZeroThree(sender As Object, e As EventArgs) Handles ThirdAmountEdit.EditValueChanged
        If ThirdAmountEdit.EditValue = 0 Then
            ThirdAmountEdit.ForeColor = Color.Red
        Else
            ThirdAmountEdit.ForeColor = Color.Black
        End If
        RecalculateTotal()
    End Sub
    ''' <summary>
    ''' Convert.ToDecimal turns Nothing into 0, so an empty field counts as zero: 1.5, 2 and empty
    ''' give ZoneEdit 3.5. A value that cannot be converted throws, and the handler swallows it, so
    ''' ZoneEdit keeps its previous total.
    ''' </summary>
    Private Sub RecalculateTotal()
        Try
            ZoneEdit.EditValue = Convert.ToDecimal(TextEdit33.EditValue) + Convert.ToDecimal(CodeEdit.EditValue) + Convert.ToDecimal(ThirdAmountEdit.EditValue)
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' The four group-one change handlers differ only by the field they are attached to; each
    ''' recomputes the whole group, not an increment.
    ''' </summary>
    Private Sub OnGroupOneFieldAChanged(sender As Object, e As EventArgs)
        SumGroupOne()
    End Sub

    Private Sub OnGroupOneFieldBChanged(sender As Object, e As EventArgs)
        SumGroupOne()
    End Sub

    Private Sub OnGroupOneFieldCChanged(sender As Object, e As EventArgs)
        SumGroupOne()
    End Sub

    Private Sub OnGroupOneFieldDChanged(sender As Object, e As EventArgs)
        SumGroupOne()
    End Sub
    ''' <summary>
    ''' Group one takes the first numeric field of each block (NoteTextBox, TextEdit10, TextEdit06,
    ''' TextEdit02), matching the order used in TrySaveAll. The values are added with late-bound +,
    ''' and any failure sets the total to 0 instead of leaving a stale value.
    ''' </summary>
    Private Sub SumGroupOne()

        Try


            BranchContactEdit.EditValue = NoteTextBox.EditValue + TextEdit10.EditValue + TextEdit06.EditValue + TextEdit02.EditValue

            ' Only group one cascades into RecalculateTotal2, and only while the detail section is
            ' visible; groups two and three stop at their own totals.
            If _detailsVisible Then
                RecalculateTotal2()
            End If
        Catch ex As Exception
            BranchContactEdit.EditValue = 0
        End Try
    End Sub
    ''' <summary>
    ''' Group two sums the second numeric field of each block, so a change in any one of those four
    ''' inputs rebuilds BranchNameEdit from all of them.
    ''' </summary>
    Private Sub SumGroupTwo()

        Try


            BranchNameEdit.EditValue = GroupTwoFirstEdit.EditValue + TextEdit09.EditValue + TextEdit05.EditValue + ReferenceCodeTextBox.EditValue

        Catch ex As Exception
            BranchNameEdit.EditValue = 0
        End Try
    End Sub
    Private Sub OnGroupTwoFieldAChanged(sender As Object, e As EventArgs)
        SumGroupTwo()
    End Sub

    Private Sub OnGroupTwoFieldBChanged(sender As Object, e As EventArgs)
        SumGroupTwo()
    End Sub

    Private Sub OnGroupTwoFieldCChanged(sender As Object, e As EventArgs)
        SumGroupTwo()
    End Sub

    Private Sub OnGroupTwoFieldDChanged(sender As Object, e As EventArgs)
        SumGroupTwo()
    End Sub
    ''' <summary>
    ''' Group three sums the third numeric field of each block, in the same block order as the other
    ''' groups; on error the total falls back to 0.
    ''' </summary>
    Private Sub SumGroupThree()

        Try


            BranchCodeEdit.EditValue = ReferenceTextBox.EditValue + TextEdit08.EditValue + TextEdit04.EditValue + ExtraTextBox.EditValue

        Catch ex As Exception
            BranchCodeEdit.EditValue = 0
        End Try
    End Sub
    Private Sub OnGroupThreeFieldAChanged(sender As Object, e As EventArgs)
        SumGroupThree()
    End Sub

    Private Sub OnGroupThreeFieldBChanged(sender As Object, e As EventArgs)
        SumGroupThree()
    End Sub

    Private Sub OnGroupThreeFieldCChanged(sender As Object, e As EventArgs)
        SumGroupThree()
    End Sub

    Private Sub OnGroupThreeFieldDChanged(sender As Object, e As EventArgs)
        SumGroupThree()
    End Sub
#End Region

    ''' <summary>
    ''' Posting needs a saved record (id above zero). The dialog's default button is the second one
    ''' (No), so pressing Enter does not post; only an explicit Yes calls PostAsync.
    ''' </summary>
    Private Sub PostRecordItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    PostingService.PostAsync(_recordId, False, True)
                End If
            End If
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Runs an integer query for the given id. A result above zero means a follow-up action is
    ''' available, and the user is asked before it runs. A result of zero or less, or any exception,
    ''' ends the method quietly with no change.
    ''' </summary>
    Private Sub ConfirmExistingRecord(cjid As Integer)


        Try
            Query = CallerVerifier.GetString2(-1143374036) & CStr(cjid) & CallerVerifier.GetString2(-1143390033)
            Dim result As Integer = DataAccess.QueryIntOnConnection(Query, DataAccess.Connection, 30)
            If result > 0 Then
                ' Here the first button (Yes) is the default, unlike the posting prompt; No and
                ' Cancel both return without running the second statement.
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143390087)), TranslationModule.Translate(CallerVerifier.GetString2(-1144283517)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Query = CallerVerifier.GetString2(-1143389806) & CStr(cjid) & CallerVerifier.GetString2(-1144100262)
                    DataAccess.ExecuteNonQueryReport(Query, DataAccess.Connection, 30, False, True)
                Else
                    Return
                End If
            End If
        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Does nothing unless the detail section is visible and _rowIndex is non-zero. Each of the
    ''' four lookup/lookup/value triples can add at most one statement, so the batch holds zero to
    ''' four statements, and the whole list goes to a single progress-reporting run.
    ''' </summary>
    Private Sub ExportSummaryGrid()
        Try
            If _detailsVisible = False Then Return

            If _rowIndex = 0 Then Return
            Dim SQLList = New List(Of String)
            AppendLineSql(UnitLookUp, OwnerLookUp, InputTextBox08, SQLList)
            AppendLineSql(LookUpEdit06, LookUpEdit05, InputTextBox07, SQLList)
            AppendLineSql(LookUpEdit04, LookUpEdit03, InputTextBox06, SQLList)
            AppendLineSql(LookUpEdit02, LookUpEdit01, InputTextBox05, SQLList)
            DataAccess2.RunScriptsWithProgressAndSql(Me, SQLList, 30, Nothing, 4, False, Nothing, String.Empty, Nothing, True, CallerVerifier.GetString2(-1143389497))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143389542) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A row is skipped when either lookup fails validation or its value is 0. Because Or (not
    ''' OrElse) is used, all three checks are evaluated every time. SQLList is only appended to; a
    ''' failing row shows its own alert but does not stop the rows after it.
    ''' </summary>
    Private Sub AppendLineSql(date1 As LookUpEdit, banci As LookUpEdit, jilu As TextEdit, ByRef SQLList As List(Of String))
        Try
            If Not GridHelper.ValidateLookUpEdit(date1, String.Empty, False, False) Or Not GridHelper.ValidateLookUpEdit(banci, String.Empty, False, False) Or jilu.EditValue = 0 Then
                Return
            End If


            ' _allowEdit selects between two statement shapes. Both embed _rowIndex, the two
            ' lookup values and the numeric value, and the number is passed through
            ' NormalizeDecimalPoint before it is concatenated.
            If _allowEdit Then

                Query = CallerVerifier.GetString2(-1143389546) & CStr(_rowIndex) & CallerVerifier.GetString2(-1143389609) & date1.EditValue & CallerVerifier.GetString2(-1143389634) & banci.EditValue & CallerVerifier.GetString2(-1144155616) & CallerVerifier.GetString2(-1143389694) & AppHelper.NormalizeDecimalPoint(CStr(jilu.EditValue)) & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143389211) & _rowIndex & CallerVerifier.GetString2(-1143389609) & date1.EditValue & CallerVerifier.GetString2(-1143389634) & banci.EditValue & CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1143389245) & CallerVerifier.GetString2(-1143389217) & CallerVerifier.GetString2(-1144044582) & _rowIndex & CallerVerifier.GetString2(-1144066343) & date1.EditValue & CallerVerifier.GetString2(-1144066343) & banci.EditValue & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(jilu.EditValue))
            Else
                Query = CallerVerifier.GetString2(-1143389290) & CStr(_rowIndex) & CallerVerifier.GetString2(-1144066343) & date1.EditValue & CallerVerifier.GetString2(-1144066343) & banci.EditValue & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(jilu.EditValue)) & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143389402) & _rowIndex & CallerVerifier.GetString2(-1143389609) & date1.EditValue & CallerVerifier.GetString2(-1143389634) & banci.EditValue & CallerVerifier.GetString2(-1144051193)
            End If

            SQLList.Add(Query)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143388936) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the update statement and both follow-up steps complete. Any exception
    ''' shows a timed alert and returns False, even if the update itself already ran.
    ''' </summary>
    Private Function TrySaveAll() As Boolean
        Try

            ' While the global SentinelValue equals 657893, saving is refused with an error box
            ' before any validation or SQL is built.
            If MainMenuHelper.SentinelValue = 657893 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144283204)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If ValidateRequiredInputs() = False Then Return False
            Dim sql As String = CallerVerifier.GetString2(-1143388940)
            ' The three required lookups use GetLookUpValueOrNull, while the other lookups further
            ' down use GetLookUpQuoted, so the two groups are formatted by different helpers.
            sql += CallerVerifier.GetString2(-1143388969) & AppHelper.GetLookUpValueOrNull(TypeLookUp, False) & CallerVerifier.GetString2(-1144101247)
            sql += CallerVerifier.GetString2(-1143388998) & AppHelper.GetLookUpValueOrNull(StatusLookUp, False) & CallerVerifier.GetString2(-1144101247)
            sql += CallerVerifier.GetString2(-1143389044) & AppHelper.GetLookUpValueOrNull(CategoryLookUp, False) & CallerVerifier.GetString2(-1144101247)
            sql += CallerVerifier.GetString2(-1143389035) & AppHelper.GetLookUpQuoted(ChannelLookUp, True)
            sql += CallerVerifier.GetString2(-1143389081) & AppHelper.GetLookUpQuoted(RegionLookUp, True)
            sql += CallerVerifier.GetString2(-1143389066) & AppHelper.BuildTextLiteral(FirstGroupOptionEdit, True, False)
            ' From here the fields follow the four-block layout: two lookups, then numeric fields,
            ' in the same order that the sum groups and ExportSummaryGrid use.
            sql += CallerVerifier.GetString2(-1143389116) & AppHelper.GetLookUpQuoted(UnitLookUp, True)
            sql += CallerVerifier.GetString2(-1143389138) & AppHelper.GetLookUpQuoted(OwnerLookUp, True)
            sql += CallerVerifier.GetString2(-1143389123) & AppHelper.GetValidatedText(NoteTextBox, True)
            sql += CallerVerifier.GetString2(-1143389183) & AppHelper.GetValidatedText(GroupTwoFirstEdit, True)


            sql += CallerVerifier.GetString2(-1143388693) & AppHelper.GetValidatedText(ReferenceTextBox, True)
            sql += CallerVerifier.GetString2(-1143388685) & AppHelper.BuildTextLiteral(TextEdit11, True, False)
            sql += CallerVerifier.GetString2(-1143388735) & AppHelper.GetLookUpQuoted(LookUpEdit06, True)
            sql += CallerVerifier.GetString2(-1143388757) & AppHelper.GetLookUpQuoted(LookUpEdit05, True)
            sql += CallerVerifier.GetString2(-1143388742) & AppHelper.GetValidatedText(TextEdit10, True)
            sql += CallerVerifier.GetString2(-1143388786) & AppHelper.GetValidatedText(TextEdit09, True)
            sql += CallerVerifier.GetString2(-1143388784) & AppHelper.GetValidatedText(TextEdit08, True)

            sql += CallerVerifier.GetString2(-1143388808) & AppHelper.BuildTextLiteral(TextEdit07, True, False)
            sql += CallerVerifier.GetString2(-1143388850) & AppHelper.GetLookUpQuoted(LookUpEdit04, True)
            sql += CallerVerifier.GetString2(-1143388848) & AppHelper.GetLookUpQuoted(LookUpEdit03, True)
            sql += CallerVerifier.GetString2(-1143388889) & AppHelper.GetValidatedText(TextEdit06, True)
            sql += CallerVerifier.GetString2(-1143388917) & AppHelper.GetValidatedText(TextEdit05, True)
            sql += CallerVerifier.GetString2(-1143388899) & AppHelper.GetValidatedText(TextEdit04, True)


            sql += CallerVerifier.GetString2(-1143388443) & AppHelper.BuildTextLiteral(TextEdit03, True, False)
            sql += CallerVerifier.GetString2(-1143388469) & AppHelper.GetLookUpQuoted(LookUpEdit02, True)
            sql += CallerVerifier.GetString2(-1143388451) & AppHelper.GetLookUpQuoted(LookUpEdit01, True)
            sql += CallerVerifier.GetString2(-1143388500) & AppHelper.GetValidatedText(TextEdit02, True)
            sql += CallerVerifier.GetString2(-1143388496) & AppHelper.GetValidatedText(ReferenceCodeTextBox, True)
            sql += CallerVerifier.GetString2(-1143388518) & AppHelper.GetValidatedText(ExtraTextBox, True)
            sql += CallerVerifier.GetString2(-1143388574) & AppHelper.GetCheckedValueText(OptionCheck06, True)
            sql += CallerVerifier.GetString2(-1143388554) & AppHelper.BuildTextLiteral(CommentMemo, True, True)

            ' The record id is appended last, so the whole statement targets only the current
            ' _recordId.
            sql += CallerVerifier.GetString2(-1144077231) & _recordId.ToString()

            DataAccess.ExecuteNonQueryReport(sql, DataAccess.Connection, 30, True, True)

            ' Order matters here: the posting status is set to 1 only after the update succeeds,
            ' and the confirmation query then runs against the same id.
            PostingService.UpdatePostingStatus(_recordId, 1)
            ConfirmExistingRecord(_recordId)

            Return True
        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks Status, then Category, then Type, and stops at the first one missing, so the user
    ''' sees only one error message per attempt. An exception during validation is shown in an error
    ''' box and counts as a failure.
    ''' </summary>
    Private Function ValidateRequiredInputs() As Boolean
        Try
            If GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) = False Then


                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375720)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False

            End If
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) = False Then


                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375813)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False

            End If
            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) = False Then


                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375420)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False

            End If

            Return True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub CloseForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The four navigation handlers move to the first, previous, next or last grid row and store
    ''' the returned value in _focusedRowIndex. A result of -1 means no row was found, and then the
    ''' form is not reloaded.
    ''' </summary>
    Private Sub SelectRowByKeyFirst(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        _focusedRowIndex = GridHelper.FocusFirstRowAndGetInt(_dataView, _footerText)
        If _focusedRowIndex > -1 Then SetMode(_focusedRowIndex)
    End Sub

    Private Sub SelectRowByKeySecond(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        _focusedRowIndex = GridHelper.MoveToPreviousRowValue(_dataView, _footerText)
        If _focusedRowIndex > -1 Then SetMode(_focusedRowIndex)
    End Sub

    Private Sub SelectRowByKeyThird(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        _focusedRowIndex = GridHelper.MoveToNextRowValue(_dataView, _footerText)
        If _focusedRowIndex > -1 Then SetMode(_focusedRowIndex)
    End Sub

    Private Sub SelectRowByKeyFourth(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        _focusedRowIndex = GridHelper.FocusLastRowAndGetInt(_dataView, _footerText)
        If _focusedRowIndex > -1 Then SetMode(_focusedRowIndex)
    End Sub

    ''' <summary>
    ''' The value from StatusLookUp is reformatted and must come out exactly 18 characters long;
    ''' otherwise an error is shown and nothing is written.
    ''' </summary>
    Private Sub ValidateIdNumberAndQueue(sender As Object, e As EventArgs)
        Try
            Dim idNumber As String = PostingService.FormatTimestampedCode(CStr(StatusLookUp.EditValue))
            If Not idNumber.Length = 18 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143434488)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Single quotes are doubled before the code is placed inside the SQL literal; the
            ' update is limited to the current _recordId. Any exception in this handler is
            ' swallowed without a message.
            Dim updateSql As String = CallerVerifier.GetString2(-1143388603) & idNumber.Replace("'", "''") & CallerVerifier.GetString2(-1144064406) & _recordId.ToString()
            DataAccess.ExecuteNonQueryReport(updateSql, DataAccess.Connection, 30, True, True)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Passes the form as owner along with the current record id, even when that id is zero.
    ''' </summary>
    Private Sub PrintCurrentRecord(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        FormLauncher.OpenEntityHistory(Me, _recordId)
    End Sub

    ''' <summary>
    ''' A detail form can only be opened for a saved record. AddOwnedForm ties the non-modal detail
    ''' window to this form, so Windows Forms closes it along with its owner.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                Dim detail As New DetailForm(_recordId)
                Me.AddOwnedForm(detail)
                detail.Show()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Posts first and then reloads the form for the same id. If posting throws, SetMode is skipped
    ''' and the form keeps showing its current data.
    ''' </summary>
    Private Sub RefreshRecord(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            PostingService.PostDebitNote(_recordId, True, False)
            SetMode(_recordId)
        Catch

        End Try
    End Sub

End Class
