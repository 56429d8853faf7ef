' Handles the import button of a batch form. It checks the form's settings, then walks every row
' of the items grid, joins each row's cells into one delimited line, splits that line into
' _currentFields, and builds one command per row from column-number boxes and fixed-text
' fallbacks. When MainCheckBox is checked, two more commands run per row. DataAccess.IsDirty picks
' a SqlClient path or an OleDb path; both take the same steps on a connection and transaction of
' their own, and every row of one run shares that transaction, committed only when the user
' answers Yes after the loop. IsCodeValid, FillEmptyFields and ValidateInputs run in that order
' before any connection opens; the last two walk the same _controlsToLock collection.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class BatchImportForm2
    Inherits XtraForm

    ''' <summary>
    ''' Every check at the top shows a message and leaves before any connection is opened. These
    ''' checks read the boxes before FillEmptyFields has filled the empty ones. A column box's
    ''' EditValue is a one-based position into _currentFields, so a box holding 3 reads
    ''' _currentFields(2). A value of 0 means the paired fixed-text box supplies the value instead.
    ''' </summary>
    Private Sub ImportRecordsClick(sender As Object, e As EventArgs)
        ' This outer Try catches anything the inner handlers let through, including failures in
        ' the checks and in FillEmptyFields or ValidateInputs, and reports it with the exception
        ' text.
        Try
            ' VB's And evaluates both operands, so IsCodeValid and its count query run on every
            ' click even when SentinelValue differs from 657893. The import is refused only when
            ' both sides are True.
            If MainMenuHelper.SentinelValue = 657893 And IsCodeValid() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994231)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' DataRowCount is the number of data rows the items grid holds. With zero rows there
            ' is nothing to import, so the handler stops with a warning.
            If ItemsGridView.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143512307)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The same StartDate text, passed through SwapDayMonthFormat, is written into every
            ' row later. That is why a value that is not a date stops the run here.
            If Not IsDate(StartDate.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' When FourthTextBox is 0, the loop's else branch appends TwentyFifthTextBox's text on
            ' every row. This check makes sure that text exists.
            If FourthTextBox.EditValue = 0 And TwentyFifthTextBox.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142995078)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' A row needs either auto-numbering (SecondCheckBox) or a column for its number
            ' (FifthTextBox). When both are set, the loop uses auto-numbering and ignores the
            ' column.
            If FifthTextBox.EditValue = 0 And Not SecondCheckBox.Checked Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144843850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Because And evaluates both sides, ThirdLookUp is validated even when EleventhTextBox
            ' names a column. The run goes on when a column is given or the lookup holds a valid
            ' value, so the loop's last fallback for that field is reached only when the column's
            ' cell is empty and the lookup is not valid.
            If EleventhTextBox.EditValue = 0 And Not GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994778)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' MainLookUp's EditValue is the first value written for every row, through
            ' EditValue.ToString(). A lookup that fails validation would leave nothing usable
            ' there.
            If Not GridHelper.ValidateLookUpEdit(MainLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994831)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' MainCheckBox turns on the second and third command for each row. These three checks
            ' only matter in that case.
            If MainCheckBox.Checked Then
                ' TwelfthTextBox's text, after EscapeQuotes, is the second value of the second
                ' command on every row, so it may not be empty.
                If TwelfthTextBox.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511896)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Same reasoning as for FourthTextBox. With SixteenthTextBox at 0, the loop writes
                ' TwentySixthTextBox's text on every row, so one of the two must supply a value.
                If SixteenthTextBox.EditValue = 0 And TwentySixthTextBox.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511979)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' When a TwentyFirst column is named, its parent name must also come from a
                ' column. The case TwentyFirst 0 with TwentyNinth text still passes, and the loop
                ' then takes the parent name from TwentyEighthTextBox.
                If TwentyFirstTextBox.EditValue > 0 And TwentySecondTextBox.EditValue = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511594)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

            End If
            ' Runs before ValidateInputs, so the range check meets the default text in boxes the
            ' user left empty.
            FillEmptyFields()

            ' ValidateInputs shows its own message and focuses the bad box, so the handler only
            ' has to stop.
            If Not ValidateInputs() Then Exit Sub
            ' Button2 is the default, so pressing Enter does not start the import. Only Yes goes
            ' on; No and Cancel end the click with nothing written.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788066)), TranslationModule.Translate(CallerVerifier.GetString2(-1144788201)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' ListGrid receives the per-row log. ListGridView is passed to every
                ' TruncateWithWarning call and to AddTimestampedLogRow below. The translated
                ' ListTab title set next is passed again in each of those calls.
                GridHelper.BindNoteColumn(ListGrid, ListGridView, False)
                ListTab.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144504622))
                ' sorgu holds each finished command text. a collects one fragment per configured
                ' field, and eaa collects the matching values in the same order.
                Dim sorgu As String = String.Empty
                Dim a As String = String.Empty
                Dim eaa As String = String.Empty
                ' m and n belong to the SqlClient loop, and m2 and n2 to the OleDb loop. They are
                ' trim and note-list counters.
                Dim m, n, m2, n2 As Integer
                Dim tex As String = String.Empty
                Dim s As String = String.Empty
                Dim kk, kk2 As Integer
                ' lai and area hold the rounded quantity of the current row in the SqlClient and
                ' OleDb branch respectively. Each is reset to 0 before every row.
                Dim lai, area As Decimal
                ' aul is the value read back after the first command of a row, and RecordId the
                ' value read back after the second. The third command uses both.
                Dim aul, RecordId As Integer
                Dim c, je As Integer
                ' r is the auto-number counter. It is declared inside this handler, so it starts
                ' at 0 on each click until the count query below sets it.
                Dim r As Integer
                Dim din As String
                Dim noteParts() As String
                Dim joined As String
                Dim joined2 As String
                ' IsDirty chooses the SqlClient path on DataAccess.ConnectionString. Otherwise the
                ' OleDb path on DataAccess2.ConnectionString runs; it repeats the same steps with
                ' a few different fixed texts.
                If DataAccess.IsDirty Then
                    ' The starting number comes from a query that includes TwentySeventhTextBox's
                    ' value. It runs on DataAccess.Connection, not on the connection opened below,
                    ' so it is outside the import transaction. If it throws, the empty Catch
                    ' leaves r at 0 and numbering starts at 1.
                    If SecondCheckBox.Checked Then

                        Try
                            r = DataAccess.QueryIntOnConnection(
                                CallerVerifier.GetString2(-1143511761) & TwentySeventhTextBox.EditValue.ToString & CallerVerifier.GetString2(-1144100262),
                                DataAccess.Connection,
                                30)
                        Catch
                        End Try
                    End If


                    ' A fresh connection per click. A new SqlConnection is always Closed, so the
                    ' state test always opens it here; the Finally block below closes it.
                    Dim cnk As New SqlConnection(DataAccess.ConnectionString)
                    Dim cms As New SqlCommand
                    If cnk.State = ConnectionState.Closed Then cnk.Open()
                    Dim trans As SqlTransaction
                    ' One transaction covers the whole run. cms carries it, and cms is also the
                    ' command handed to InsertOrGetId and InsertOrGetIdWithParent, so every
                    ' command of every row belongs to it until the final prompt.
                    trans = cnk.BeginTransaction()
                    cms.Connection = cnk
                    cms.Transaction = trans

                    ' Anything thrown after the transaction starts and not handled by the inner
                    ' Try lands in this Catch. That includes the commit itself, and the Catch
                    ' rolls the transaction back.
                    Try
                        ' Repeats the row-count check from the top. It can only be False if the
                        ' grid emptied between that check and here.
                        If ItemsGridView.DataRowCount > 0 Then

                            ' With 250 grid rows, Maximum is 250 and each imported row advances
                            ' the bar by 1. A row skipped for an empty joined line does not step,
                            ' so the bar can stop short of full.
                            MainProgressBar.Properties.Step = 1
                            MainProgressBar.Properties.PercentView = False
                            MainProgressBar.Properties.Maximum = ItemsGridView.DataRowCount
                            MainProgressBar.Properties.Minimum = 0
                            MainProgressBar.EditValue = 0
                            ' EditValue was just set to 0, so _pageIndex is set to 1 here.
                            _pageIndex = MainProgressBar.EditValue + 1


                            ' When a row throws, this Catch shows the message and the loop ends,
                            ' but nothing is rolled back. Control moves on to the commit prompt,
                            ' so the rows written before the failure can still be committed with
                            ' Yes.
                            Try

                                ' c is used both as the grid row handle and as the zero-based row
                                ' position.
                                For c = 0 To ItemsGridView.DataRowCount - 1
                                    ' s is the one-based row number followed by a translated text.
                                    ' Row handle 0 gives "1" plus that text. It is passed to every
                                    ' TruncateWithWarning and InsertOrGetId call of the row, so
                                    ' their messages can name the row.
                                    s = (c + 1).ToString() & TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))
                                    ' Focusing the row and scrolling to it lets the user follow
                                    ' which grid row is being written.
                                    ItemsGridView.FocusedRowHandle = c
                                    ItemsGridView.MakeRowVisible(ItemsGridView.FocusedRowHandle)
                                    Dim TodoLarge As String = String.Empty

                                    Try
                                        For kk = 0 To ItemsGridView.Columns.Count - 1
                                            ' Each cell is followed by the same separator text.
                                            ' Remove afterwards drops exactly one character, so a
                                            ' one-character separator leaves the line without a
                                            ' trailing separator.
                                            TodoLarge += ItemsGridView.GetRowCellValue(c, ItemsGridView.Columns(kk)) & CallerVerifier.GetString2(-1144028248)
                                        Next
                                        TodoLarge = TodoLarge.Remove(TodoLarge.Length - 1, 1)
                                    Catch
                                    End Try

                                    ' An empty joined line skips the whole row: no progress step,
                                    ' no commands, and r is not incremented.
                                    If TodoLarge.Length > 0 Then

                                        ' _currentFields is a class field, overwritten for each
                                        ' row and read by every block below. The split uses only
                                        ' the first character of SecondTextBox.Text. A box value
                                        ' greater than the number of fields makes
                                        ' _currentFields(value - 1) throw, which ends the loop
                                        ' through the inner Catch. ValidateInputs only compares
                                        ' box values with the grid's column count.
                                        _currentFields = TodoLarge.Split(CChar(SecondTextBox.Text))
                                        ' Without trimming, a cell holding only spaces has a
                                        ' non-zero length, so the tests below treat it as filled
                                        ' and do not fall back to the fixed texts.
                                        If ThirdCheckBox.Checked Then
                                            For m = 0 To _currentFields.Length - 1
                                                _currentFields(m) = _currentFields(m).Trim()
                                            Next
                                        End If

                                        ' The loop runs on the UI thread inside the click handler.
                                        ' Update and the Refresh below repaint the bar and label
                                        ' while rows are still being written.
                                        MainProgressBar.PerformStep()
                                        MainProgressBar.Update()

                                        ' Shows the current row's first field. The OleDb branch
                                        ' also prefixes the row position.
                                        TwentySeventhLabel.Text = _currentFields(0)
                                        Me.Refresh()

                                        ' a restarts from its head text on every row. Each
                                        ' condition below adds a fragment exactly when the
                                        ' matching eaa block further down appends a value. The
                                        ' conditions follow the same order as those blocks, so
                                        ' changing one side without the other misaligns fragments
                                        ' and values.
                                        a = CallerVerifier.GetString2(-1143511310)
                                        ' Matches the numbering block: an auto-number or a Fifth
                                        ' column value is always written when either setting is
                                        ' present.
                                        If FifthTextBox.EditValue > 0 Or SecondCheckBox.Checked Then
                                            a += CallerVerifier.GetString2(-1143511344)
                                        End If

                                        If FourthTextBox.EditValue > 0 Or TwentyFifthTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511385)
                                        End If

                                        If ThirdTextBox.EditValue > 0 Or ThirtyFirstTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511395)
                                        End If

                                        If SixthTextBox.EditValue > 0 Or ThirtiethTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511454)
                                        End If

                                        If EighthTextBox.EditValue > 0 Or EmailEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511427)
                                        End If

                                        If SeventhTextBox.EditValue > 0 Or ThirtyFourthTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511480)
                                        End If
                                        ' This fragment is added on every row with no condition.
                                        ' The TenthTextBox and EleventhTextBox blocks below append
                                        ' a value on every path.
                                        a += CallerVerifier.GetString2(-1143511463)
                                        If NineteenthTextBox.EditValue > 0 Or PhoneEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511519)
                                        End If

                                        If EighteenthTextBox.EditValue > 0 Or DetailEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511498)
                                        End If

                                        If SeventeenthTextBox.EditValue > 0 Or NameEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511548)
                                        End If

                                        If TwentyFourthTextBox.EditValue > 0 Or ThirtyFifthTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511057)
                                        End If

                                        If TwentiethTextBox.EditValue > 0 Or ThirtyThirdTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511041)
                                        End If

                                        If RemarksEdit.EditValue > 0 Then
                                            a += CallerVerifier.GetString2(-1143511094)
                                        End If

                                        ' And binds tighter than Or, so this reads as (a
                                        ' note-column list is given and is not the default text
                                        ' FillEmptyFields writes) Or fixed note text exists. The
                                        ' notes block further down tests the same two cases.
                                        If TwentyThirdTextBox.Text.Length > 0 And TwentyThirdTextBox.Text <> CallerVerifier.GetString2(-1144099316) Or ThirtySecondTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511076)
                                        End If

                                        If FilterEdit.EditValue > 0 Then
                                            a += CallerVerifier.GetString2(-1143511124)
                                        End If

                                        ' Every row's values start with the MainLookUp value and
                                        ' the start date. SwapDayMonthFormat reorders the date
                                        ' text; the same date goes into every row of the run.
                                        eaa = MainLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144016215)
                                        ' Auto-numbering: r rises by one per written row and is
                                        ' padded with zeros to the width in TwentySeventhTextBox.
                                        ' If r is 41 before the row and the width is 5, the row
                                        ' gets "00042". PadLeft never shortens, so 123456 at width
                                        ' 5 stays 123456. TotalEdit ends up showing the last
                                        ' number used.
                                        If SecondCheckBox.Checked Then
                                            r += 1
                                            TotalEdit.Text = r.ToString().PadLeft(TwentySeventhTextBox.EditValue, "0"c)
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & r.ToString().PadLeft(TwentySeventhTextBox.EditValue, "0"c) & CallerVerifier.GetString2(-1144016215)
                                        ElseIf FifthTextBox.EditValue > 0 Then
                                            ' A row whose number cell is empty after Trim stops
                                            ' the whole run instead of writing a row without a
                                            ' number.
                                            If _currentFields(FifthTextBox.EditValue - 1).Trim() = String.Empty Then
                                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), ListGridView, Nothing, String.Empty, False)
                                                ' The rollback undoes every row written so far in
                                                ' this run, and Exit For leaves the loop at once.
                                                ' The steps after the loop still follow.
                                                trans.Rollback()
                                                Exit For
                                            End If
                                            ' The number is passed with a limit of 12. Its label
                                            ' text goes to TruncateWithWarning as GetString2
                                            ' returns it, while the other fields pass a translated
                                            ' label.
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FifthTextBox.EditValue - 1), 12, ListGridView, CallerVerifier.GetString2(-1144246835), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If


                                        ' This field writes two values: the text and
                                        ' NumberToWords.SpellOutDigits of that same text, both
                                        ' with limit 50. The first call, with no grid, tab or row
                                        ' text, is only used for its length. For fields
                                        ' ("X","Y","Z","") with FourthTextBox at 4,
                                        ' _currentFields(3) is empty, so TwentyFifthTextBox's text
                                        ' feeds both values.
                                        If FourthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(FourthTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentyFifthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(TwentyFifthTextBox.Text), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FourthTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(_currentFields(FourthTextBox.EditValue - 1)), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentyFifthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(TwentyFifthTextBox.Text), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Third field, limit 50. A column cell that is empty falls
                                        ' back to ThirtyFirstTextBox. With no column and no fixed
                                        ' text, nothing is appended, matching the skipped fragment
                                        ' in a.
                                        If ThirdTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(ThirdTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFirstTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333438)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(ThirdTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333438)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyFirstTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFirstTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333438)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Sixth field, limit 12. It follows the same column,
                                        ' fixed-text, or nothing order as the Third field.
                                        If SixthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(SixthTextBox.EditValue - 1), 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtiethTextBox.Text, 12, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SixthTextBox.EditValue - 1), 12, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtiethTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtiethTextBox.Text, 12, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Eighth field with EmailEdit as fallback, limit 15. Same
                                        ' three-way choice.
                                        If EighthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(EighthTextBox.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(EighthTextBox.EditValue - 1), 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf EmailEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Seventh field with ThirtyFourthTextBox as fallback,
                                        ' limit 60. Same three-way choice.
                                        If SeventhTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(SeventhTextBox.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFourthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SeventhTextBox.EditValue - 1), 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyFourthTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFourthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Lookup-style value. These values are appended bare,
                                        ' followed by the -1144066343 text, not wrapped between
                                        ' the -1144101247 and -1144016215 texts the plain text
                                        ' values use. An empty cell takes SecondLookUp's value
                                        ' when it validates, else a fixed text, so this block
                                        ' always appends something.
                                        If TenthTextBox.EditValue > 0 Then
                                            If _currentFields(TenthTextBox.EditValue - 1).Length = 0 Then
                                                If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                                                    eaa = eaa & SecondLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                                Else
                                                    eaa += CallerVerifier.GetString2(-1144185920)
                                                End If
                                            Else
                                                ' A filled cell is handed, with a limit of 40 and
                                                ' the row text s, to InsertOrGetId together with
                                                ' cms. Whatever InsertOrGetId returns becomes this
                                                ' row's value, and whatever it does through cms
                                                ' belongs to the import transaction.
                                                eaa = eaa & InsertOrGetId(cms, CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144328328), _currentFields(TenthTextBox.EditValue - 1), 40, CallerVerifier.GetString2(-1144328330), s) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                        ElseIf GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                                            eaa = eaa & SecondLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            eaa += CallerVerifier.GetString2(-1144185920)
                                        End If
                                        ' Same choice as the Tenth field but with ThirdLookUp. The
                                        ' check at the top already refused EleventhTextBox 0 with
                                        ' an invalid ThirdLookUp.
                                        If EleventhTextBox.EditValue > 0 Then
                                            If _currentFields(EleventhTextBox.EditValue - 1).Length = 0 Then
                                                If GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) Then
                                                    eaa = eaa & ThirdLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                                Else
                                                    eaa += CallerVerifier.GetString2(-1144185920)
                                                End If
                                            Else
                                                eaa = eaa & InsertOrGetId(cms, CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144339952), _currentFields(EleventhTextBox.EditValue - 1), 40, CallerVerifier.GetString2(-1144118279), s) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                        ElseIf GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) Then
                                            eaa = eaa & ThirdLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            eaa += CallerVerifier.GetString2(-1144185920)
                                        End If
                                        ' Nineteenth field with PhoneEdit as fallback, limit 20.
                                        ' Same three-way choice as the text fields above.
                                        If NineteenthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(NineteenthTextBox.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(NineteenthTextBox.EditValue - 1), 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf PhoneEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Eighteenth field with DetailEdit as fallback, limit 20.
                                        If EighteenthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(EighteenthTextBox.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(DetailEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(EighteenthTextBox.EditValue - 1), 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf DetailEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(DetailEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Seventeenth field with NameEdit as fallback, limit 15.
                                        If SeventeenthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(SeventeenthTextBox.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SeventeenthTextBox.EditValue - 1), 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf NameEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' TwentyFourth field with ThirtyFifthTextBox as fallback,
                                        ' limit 60.
                                        If TwentyFourthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(TwentyFourthTextBox.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFifthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(TwentyFourthTextBox.EditValue - 1), 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyFifthTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFifthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Twentieth field with ThirtyThirdTextBox as fallback,
                                        ' limit 50.
                                        If TwentiethTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(TwentiethTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyThirdTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(TwentiethTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyThirdTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyThirdTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Remarks has no fixed-text fallback. The cell is written
                                        ' with limit 30 even when it is empty.
                                        If RemarksEdit.EditValue > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(RemarksEdit.EditValue - 1), 30, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1143510786)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Notes: TwentyThirdTextBox holds comma-separated column
                                        ' numbers, and the cells they name are joined into one
                                        ' value. With 4 fields and "2,5", 2 passes (1 < 4) and 5
                                        ' is skipped (4 < 4 is False), so only field 2 is kept. A
                                        ' number of 0 indexes _currentFields(-1) and throws. If
                                        ' every number is skipped, joined is empty and the
                                        ' Substring below throws; either way the inner Catch ends
                                        ' the loop.
                                        If TwentyThirdTextBox.Text.Length > 0 And TwentyThirdTextBox.Text <> CallerVerifier.GetString2(-1144099316) Then
                                            noteParts = TwentyThirdTextBox.Text.Split(","c)
                                            joined = String.Empty
                                            For n = 0 To noteParts.Length - 1
                                                If CDbl(noteParts(n)) - 1 < _currentFields.Length Then
                                                    ' Each kept cell is passed with limit 500 and
                                                    ' followed by the -1144066343 separator text. CInt
                                                    ' rounds a fractional number, so it can pick a
                                                    ' different field than the one that passed the test.
                                                    joined = joined & AppHelper.TruncateWithWarning(_currentFields(CInt(CDbl(noteParts(n)) - 1)), 500, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144066343)
                                                End If
                                            Next
                                            ' Drops the last character, the end of the final
                                            ' separator, before the list is wrapped as one value.
                                            joined = joined.Substring(0, joined.Length - 1)
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & joined & CallerVerifier.GetString2(-1144016215)
                                        ElseIf ThirtySecondTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtySecondTextBox.Text, 500, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        lai = 0
                                        ' Quantity: an empty or non-numeric cell writes a fixed
                                        ' text and the date without a number. A numeric cell has
                                        ' '.' changed to ',' before Convert.ToDecimal reads it
                                        ' with the current culture. The result is rounded to
                                        ' FormLauncher.QuantityPrecision places with banker's
                                        ' rounding; under a comma-decimal culture at precision 2,
                                        ' "2.345" becomes 2.34 and "2.355" becomes 2.36.
                                        If FilterEdit.EditValue > 0 Then
                                            If _currentFields(FilterEdit.EditValue - 1).Length = 0 Or Not IsNumeric(_currentFields(FilterEdit.EditValue - 1)) Then
                                                eaa = eaa & CallerVerifier.GetString2(-1143510834) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                lai = Math.Round(Convert.ToDecimal(_currentFields(FilterEdit.EditValue - 1).Replace("."c, ","c)), FormLauncher.QuantityPrecision)
                                                ' Zero and positive amounts take one text between
                                                ' number and date. Negative amounts get the
                                                ' -1144506462 text in front and a different text
                                                ' after the number.
                                                If Not lai < 0 Then
                                                    eaa = eaa & AppHelper.NormalizeDecimalPoint(CStr(lai)) & CallerVerifier.GetString2(-1143510822) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144506462) & AppHelper.NormalizeDecimalPoint(CStr(lai)) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            End If
                                        End If

                                        ' Both strings lose their last character before assembly.
                                        ' a always holds its head text and the unconditional
                                        ' fragment, and eaa always holds the lookup value and
                                        ' date, so neither is empty here.
                                        a = a.Substring(0, a.Length - 1)
                                        eaa = eaa.Substring(0, eaa.Length - 1)
                                        ' The command text is a fixed head, the fragments, a fixed
                                        ' middle, the values, and a fixed tail.
                                        sorgu = CallerVerifier.GetString2(-1143510825) & a & CallerVerifier.GetString2(-1144495455) & eaa & CallerVerifier.GetString2(-1144100262)
                                        cms.CommandText = sorgu
                                        ' The first command runs, then a second fixed command
                                        ' reads back a scalar. The implicit conversion stores it
                                        ' in the Integer aul, which the MainCheckBox commands
                                        ' below use.
                                        cms.ExecuteNonQuery()
                                        cms.CommandText = CallerVerifier.GetString2(-1144354481)
                                        aul = cms.ExecuteScalar()

                                        ' Second command, built the same way from a new head text,
                                        ' five optional fragments and values in matching order.
                                        If MainCheckBox.Checked Then
                                            a = CallerVerifier.GetString2(-1143510863)
                                            If SixteenthTextBox.EditValue > 0 Or TwentySixthTextBox.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510884)
                                            End If
                                            If FifteenthTextBox.EditValue > 0 Or ReferenceEdit.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510941)
                                            End If
                                            If FourteenthTextBox.EditValue > 0 Or NoteEdit.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510926)
                                            End If
                                            If ThirteenthTextBox.EditValue > 0 Or ExtraEdit.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143511057)
                                            End If
                                            If TwentyFirstTextBox.EditValue > 0 Or TwentyNinthTextBox.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510970)
                                            End If
                                            ' The values start with aul, then TwelfthTextBox's
                                            ' text passed through EscapeQuotes. The check at the
                                            ' top made sure that text is not empty.
                                            eaa = aul.ToString() & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(TwelfthTextBox.Text) & CallerVerifier.GetString2(-1144016215)
                                            ' Sixteenth field, limit 50. With no column,
                                            ' TwentySixthTextBox is written unconditionally; the
                                            ' check at the top guarantees it is not empty.
                                            If SixteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(SixteenthTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentySixthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SixteenthTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentySixthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            ' Fifteenth field with ReferenceEdit as fallback,
                                            ' limit 10. Same column, fixed-text, or nothing
                                            ' choice.
                                            If FifteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(FifteenthTextBox.EditValue - 1), 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ReferenceEdit.Text, 10, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FifteenthTextBox.EditValue - 1), 10, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            ElseIf ReferenceEdit.Text.Length > 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ReferenceEdit.Text, 10, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            ' Fourteenth field with NoteEdit as fallback, limit
                                            ' 50.
                                            If FourteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(FourteenthTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NoteEdit.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FourteenthTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            ElseIf NoteEdit.Text.Length > 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NoteEdit.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            ' Thirteenth field with ExtraEdit as fallback, limit
                                            ' 60.
                                            If ThirteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(ThirteenthTextBox.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ExtraEdit.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(ThirteenthTextBox.EditValue - 1), 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            ElseIf ExtraEdit.Text.Length > 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ExtraEdit.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            ' Two-level name. The parent name comes from the
                                            ' TwentySecond column, or TwentyEighthTextBox when
                                            ' that column is 0 or its cell is empty. It goes to
                                            ' InsertOrGetId first, and the result tex is then
                                            ' passed to InsertOrGetIdWithParent with the child
                                            ' name. The order matters because the second call
                                            ' needs tex.
                                            If TwentyFirstTextBox.EditValue > 0 Or TwentyNinthTextBox.Text.Length > 0 Then
                                                If TwentySecondTextBox.EditValue = 0 Then
                                                    din = TwentyEighthTextBox.Text
                                                ElseIf _currentFields(TwentySecondTextBox.EditValue - 1).Length = 0 Then
                                                    din = TwentyEighthTextBox.Text
                                                Else
                                                    din = _currentFields(TwentySecondTextBox.EditValue - 1)
                                                End If
                                                tex = InsertOrGetId(cms, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), din, 40, CallerVerifier.GetString2(-1144118350), s)
                                                ' The child name follows the same rule: TwentyFirst
                                                ' column cell if set and non-empty, otherwise
                                                ' TwentyNinthTextBox's text.
                                                If TwentyFirstTextBox.EditValue = 0 Then
                                                    din = TwentyNinthTextBox.Text
                                                ElseIf _currentFields(TwentyFirstTextBox.EditValue - 1).Length = 0 Then
                                                    din = TwentyNinthTextBox.Text
                                                Else
                                                    din = _currentFields(TwentyFirstTextBox.EditValue - 1)
                                                End If
                                                ' Only the child call's result is appended, followed
                                                ' by the -1144066343 separator text like the other
                                                ' lookup values.
                                                eaa = eaa & InsertOrGetIdWithParent(cms, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), din, CallerVerifier.GetString2(-1144117347), tex, 40, CallerVerifier.GetString2(-1144234784), s) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                            ' Same last-character trim as for the first command,
                                            ' then assembly and execution.
                                            a = a.Substring(0, a.Length - 1)
                                            eaa = eaa.Substring(0, eaa.Length - 1)
                                            sorgu = CallerVerifier.GetString2(-1143510955) & a & CallerVerifier.GetString2(-1144495455) & eaa & CallerVerifier.GetString2(-1144100262)
                                            cms.CommandText = sorgu
                                            cms.ExecuteNonQuery()
                                            cms.CommandText = CallerVerifier.GetString2(-1144354481)
                                            ' RecordId is read back the same way as aul, with the
                                            ' same fixed command text.
                                            RecordId = cms.ExecuteScalar()
                                            ' The third command combines RecordId and aul. IIf
                                            ' evaluates both GetString2 arguments; inside this
                                            ' branch IsDirty is True, so the first text is always
                                            ' the one used.
                                            sorgu = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & RecordId.ToString() & CallerVerifier.GetString2(-1144132016) & aul.ToString() & CallerVerifier.GetString2(-1144100262)
                                            cms.CommandText = sorgu
                                            cms.ExecuteNonQuery()
                                        End If
                                    End If


                                Next

                            Catch x As Exception
                                ' Reports the failed row with the exception text. No rollback
                                ' happens here, so the commit question below still decides the
                                ' fate of the earlier rows.
                                XtraMessageBox.Show(CallerVerifier.GetString2(-1143511025) & x.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Finally
                            End Try

                        End If

                        ' Asked after the loop in every case, including after a row failure.
                        ' Button2 is the default. Only Yes commits; No and Cancel roll back every
                        ' row of the run.
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            trans.Commit()
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ' When a quantity column was used, the follow-up form opens owned by
                            ' this form after the commit, followed by a notice.
                            If FilterEdit.EditValue > 0 Then
                                AppHost.AppHost.FollowUpForm.Show(Me)

                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511013)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Information)

                            End If

                        Else
                            trans.Rollback()
                        End If


                    Catch x As Exception

                        ' Failures in the prompt, the commit, or anything outside the inner loop's
                        ' Try roll back the whole run here.
                        trans.Rollback()
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1143510690) & x.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                        ' Runs on every path, after commit, rollback or failure. The connection
                        ' closes and the command and transaction are disposed, so the next click
                        ' starts with new objects.
                        cnk.Close()
                        cnk.Dispose()
                        cms.Dispose()
                        cms = Nothing
                        trans.Dispose()
                        trans = Nothing

                    End Try


                Else
                    ' OleDb path: the same flow as the SqlClient branch, on DataAccess2. The
                    ' starting number comes from DataAccess2.ExecuteScalarInt with a different
                    ' query head. A failure again leaves r at 0.
                    If SecondCheckBox.Checked Then

                        Try
                            r = DataAccess2.ExecuteScalarInt(
                                CallerVerifier.GetString2(-1143169228) & TwentySeventhTextBox.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                        Catch
                        End Try
                    End If


                    ' A new OleDbConnection is Closed, so it is always opened here and closed in
                    ' this branch's Finally.
                    Dim cnk As New OleDbConnection(DataAccess2.ConnectionString)
                    Dim cms As New OleDbCommand
                    If cnk.State = ConnectionState.Closed Then cnk.Open()


                    Dim trans As OleDbTransaction
                    ' As in the SqlClient branch, cms carries the one transaction for all rows and
                    ' is the command passed to the lookup helpers.
                    trans = cnk.BeginTransaction()
                    cms.Connection = cnk
                    cms.Transaction = trans

                    Try
                        If ItemsGridView.DataRowCount > 0 Then

                            ' Same progress setup as the SqlClient branch: one step per non-empty
                            ' row, with _pageIndex set to 1.
                            MainProgressBar.Properties.Step = 1
                            MainProgressBar.Properties.PercentView = False
                            MainProgressBar.Properties.Maximum = ItemsGridView.DataRowCount
                            MainProgressBar.Properties.Minimum = 0
                            MainProgressBar.EditValue = 0
                            _pageIndex = MainProgressBar.EditValue + 1


                            ' Same as the SqlClient loop: a row failure ends the loop with a
                            ' message and no rollback, and the commit prompt follows.
                            Try

                                ' je plays the role c plays in the SqlClient branch, serving as
                                ' both row handle and zero-based position.
                                For je = 0 To ItemsGridView.DataRowCount - 1
                                    s = (je + 1).ToString() & TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))
                                    ItemsGridView.FocusedRowHandle = je
                                    ItemsGridView.MakeRowVisible(ItemsGridView.FocusedRowHandle)
                                    Dim TodoLarge As String = String.Empty

                                    Try
                                        For kk2 = 0 To ItemsGridView.Columns.Count - 1
                                            TodoLarge += ItemsGridView.GetRowCellValue(je, ItemsGridView.Columns(kk2)) & CallerVerifier.GetString2(-1144028248)
                                        Next
                                        TodoLarge = TodoLarge.Remove(TodoLarge.Length - 1, 1)
                                    Catch
                                    End Try

                                    If TodoLarge.Length > 0 Then

                                        ' Split on the first character of SecondTextBox.Text, with
                                        ' optional trimming. Box values index this array minus
                                        ' one, so a box value beyond the field count throws.
                                        _currentFields = TodoLarge.Split(CChar(SecondTextBox.Text))
                                        If ThirdCheckBox.Checked Then
                                            For m2 = 0 To _currentFields.Length - 1
                                                _currentFields(m2) = _currentFields(m2).Trim()
                                            Next
                                        End If

                                        MainProgressBar.PerformStep()
                                        MainProgressBar.Update()

                                        ' Unlike the SqlClient branch, the label shows the
                                        ' zero-based row position and a separator text before the
                                        ' first field. The first row shows 0.
                                        TwentySeventhLabel.Text = je.ToString & CallerVerifier.GetString2(-1144519632) & _currentFields(0)
                                        Me.Refresh()

                                        ' Fragment conditions and order are identical to the
                                        ' SqlClient branch and must stay in step with the value
                                        ' blocks below.
                                        a = CallerVerifier.GetString2(-1143511310)
                                        If FifthTextBox.EditValue > 0 Or SecondCheckBox.Checked Then
                                            a += CallerVerifier.GetString2(-1143511344)
                                        End If

                                        If FourthTextBox.EditValue > 0 Or TwentyFifthTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511385)
                                        End If

                                        If ThirdTextBox.EditValue > 0 Or ThirtyFirstTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511395)
                                        End If

                                        If SixthTextBox.EditValue > 0 Or ThirtiethTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511454)
                                        End If

                                        If EighthTextBox.EditValue > 0 Or EmailEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511427)
                                        End If

                                        If SeventhTextBox.EditValue > 0 Or ThirtyFourthTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511480)
                                        End If
                                        a += CallerVerifier.GetString2(-1143511463)
                                        If NineteenthTextBox.EditValue > 0 Or PhoneEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511519)
                                        End If

                                        If EighteenthTextBox.EditValue > 0 Or DetailEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511498)
                                        End If

                                        If SeventeenthTextBox.EditValue > 0 Or NameEdit.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511548)
                                        End If

                                        If TwentyFourthTextBox.EditValue > 0 Or ThirtyFifthTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511057)
                                        End If

                                        If TwentiethTextBox.EditValue > 0 Or ThirtyThirdTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511041)
                                        End If

                                        If RemarksEdit.EditValue > 0 Then
                                            a += CallerVerifier.GetString2(-1143511094)
                                        End If

                                        If TwentyThirdTextBox.Text.Length > 0 And TwentyThirdTextBox.Text <> CallerVerifier.GetString2(-1144099316) Or ThirtySecondTextBox.Text.Length > 0 Then
                                            a += CallerVerifier.GetString2(-1143511076)
                                        End If

                                        If FilterEdit.EditValue > 0 Then
                                            a += CallerVerifier.GetString2(-1143511124)
                                        End If

                                        ' The start of the values uses different fixed texts
                                        ' around the date than the SqlClient branch (-1144349237
                                        ' and -1144506512). The other text values still use the
                                        ' -1144101247 and -1144016215 wrapping.
                                        eaa = MainLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144506512)
                                        ' Auto-numbering works as in the SqlClient branch: 41
                                        ' becomes 42, padded to the TwentySeventhTextBox width.
                                        If SecondCheckBox.Checked Then
                                            r += 1
                                            TotalEdit.Text = r.ToString().PadLeft(TwentySeventhTextBox.EditValue, "0"c)
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & r.ToString().PadLeft(TwentySeventhTextBox.EditValue, "0"c) & CallerVerifier.GetString2(-1144016215)
                                        ElseIf FifthTextBox.EditValue > 0 Then
                                            ' An empty number cell rolls back the run and leaves
                                            ' the loop, as in the SqlClient branch.
                                            If _currentFields(FifthTextBox.EditValue - 1).Trim() = String.Empty Then
                                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), ListGridView, Nothing, String.Empty, False)
                                                trans.Rollback()
                                                Exit For
                                            End If
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FifthTextBox.EditValue - 1), 12, ListGridView, CallerVerifier.GetString2(-1144246835), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If


                                        ' Fourth field writes the text and its SpellOutDigits
                                        ' form, falling back to TwentyFifthTextBox when the cell
                                        ' is empty or no column is set.
                                        If FourthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(FourthTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentyFifthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(TwentyFifthTextBox.Text), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FourthTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(_currentFields(FourthTextBox.EditValue - 1)), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentyFifthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(TwentyFifthTextBox.Text), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' From here the field blocks repeat the SqlClient branch
                                        ' with the same limits: 50, 12, 15 and 60, then the
                                        ' lookups, then 20, 20, 15, 60, 50, 30 and 500.
                                        If ThirdTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(ThirdTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFirstTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333438)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(ThirdTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333438)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyFirstTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFirstTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333438)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If SixthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(SixthTextBox.EditValue - 1), 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtiethTextBox.Text, 12, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SixthTextBox.EditValue - 1), 12, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtiethTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtiethTextBox.Text, 12, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If EighthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(EighthTextBox.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(EighthTextBox.EditValue - 1), 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf EmailEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If SeventhTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(SeventhTextBox.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFourthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SeventhTextBox.EditValue - 1), 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyFourthTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFourthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Tenth and Eleventh lookups append a value on every path,
                                        ' matching the unconditional fragment in a.
                                        If TenthTextBox.EditValue > 0 Then
                                            If _currentFields(TenthTextBox.EditValue - 1).Length = 0 Then
                                                If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                                                    eaa = eaa & SecondLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                                Else
                                                    eaa += CallerVerifier.GetString2(-1144185920)
                                                End If
                                            Else
                                                eaa = eaa & InsertOrGetId(cms, CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144328328), _currentFields(TenthTextBox.EditValue - 1), 40, CallerVerifier.GetString2(-1144328330), s) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                        ElseIf GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                                            eaa = eaa & SecondLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            eaa += CallerVerifier.GetString2(-1144185920)
                                        End If
                                        If EleventhTextBox.EditValue > 0 Then
                                            If _currentFields(EleventhTextBox.EditValue - 1).Length = 0 Then
                                                If GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) Then
                                                    eaa = eaa & ThirdLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                                Else
                                                    eaa += CallerVerifier.GetString2(-1144185920)
                                                End If
                                            Else
                                                eaa = eaa & InsertOrGetId(cms, CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144339952), _currentFields(EleventhTextBox.EditValue - 1), 40, CallerVerifier.GetString2(-1144118279), s) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                        ElseIf GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) Then
                                            eaa = eaa & ThirdLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            eaa += CallerVerifier.GetString2(-1144185920)
                                        End If
                                        If NineteenthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(NineteenthTextBox.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(NineteenthTextBox.EditValue - 1), 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf PhoneEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If EighteenthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(EighteenthTextBox.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(DetailEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(EighteenthTextBox.EditValue - 1), 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf DetailEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(DetailEdit.Text, 20, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If SeventeenthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(SeventeenthTextBox.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SeventeenthTextBox.EditValue - 1), 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf NameEdit.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameEdit.Text, 15, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If TwentyFourthTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(TwentyFourthTextBox.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFifthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(TwentyFourthTextBox.EditValue - 1), 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyFifthTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyFifthTextBox.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If TwentiethTextBox.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_currentFields(TwentiethTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyThirdTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(TwentiethTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        ElseIf ThirtyThirdTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtyThirdTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        If RemarksEdit.EditValue > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(RemarksEdit.EditValue - 1), 30, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1143510786)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        ' Same note-list rule: numbers past the field count are
                                        ' skipped, and an all-skipped list makes the Substring
                                        ' throw.
                                        If TwentyThirdTextBox.Text.Length > 0 And TwentyThirdTextBox.Text <> CallerVerifier.GetString2(-1144099316) Then
                                            noteParts = TwentyThirdTextBox.Text.Split(","c)
                                            joined2 = String.Empty
                                            For n2 = 0 To noteParts.Length - 1
                                                If CDbl(noteParts(n2)) - 1 < _currentFields.Length Then
                                                    joined2 = joined2 & AppHelper.TruncateWithWarning(_currentFields(CInt(CDbl(noteParts(n2)) - 1)), 500, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144066343)
                                                End If
                                            Next
                                            joined2 = joined2.Substring(0, joined2.Length - 1)
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & joined2 & CallerVerifier.GetString2(-1144016215)
                                        ElseIf ThirtySecondTextBox.Text.Length > 0 Then
                                            eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ThirtySecondTextBox.Text, 500, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                        area = 0
                                        ' Quantity handling matches the SqlClient branch, but the
                                        ' texts around the date (-1143510742, -1143510746,
                                        ' -1144349237, -1144506512) are specific to this branch.
                                        If FilterEdit.EditValue > 0 Then
                                            If _currentFields(FilterEdit.EditValue - 1).Length = 0 Or Not IsNumeric(_currentFields(FilterEdit.EditValue - 1)) Then
                                                eaa = eaa & CallerVerifier.GetString2(-1143510742) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144506512)
                                            Else
                                                area = Math.Round(Convert.ToDecimal(_currentFields(FilterEdit.EditValue - 1).Replace("."c, ","c)), FormLauncher.QuantityPrecision)
                                                If Not area < 0 Then
                                                    eaa = eaa & AppHelper.NormalizeDecimalPoint(CStr(area)) & CallerVerifier.GetString2(-1143510746) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144506512)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144506462) & AppHelper.NormalizeDecimalPoint(CStr(area)) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144506512)
                                                End If
                                            End If
                                        End If

                                        ' Both strings lose their last character before the first
                                        ' command is assembled.
                                        a = a.Substring(0, a.Length - 1)
                                        eaa = eaa.Substring(0, eaa.Length - 1)
                                        sorgu = CallerVerifier.GetString2(-1143510825) & a & CallerVerifier.GetString2(-1144495455) & eaa & CallerVerifier.GetString2(-1144100262)
                                        cms.CommandText = sorgu


                                        cms.ExecuteNonQuery()
                                        ' The read-back command text differs from the SqlClient
                                        ' branch (-1144349263 instead of -1144354481). The scalar
                                        ' is stored in aul as before.
                                        cms.CommandText = CallerVerifier.GetString2(-1144349263)
                                        aul = cms.ExecuteScalar()

                                        ' Second command, same fragments and value order as the
                                        ' SqlClient branch.
                                        If MainCheckBox.Checked Then
                                            a = CallerVerifier.GetString2(-1143510863)
                                            If SixteenthTextBox.EditValue > 0 Or TwentySixthTextBox.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510884)
                                            End If
                                            If FifteenthTextBox.EditValue > 0 Or ReferenceEdit.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510941)
                                            End If
                                            If FourteenthTextBox.EditValue > 0 Or NoteEdit.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510926)
                                            End If
                                            If ThirteenthTextBox.EditValue > 0 Or ExtraEdit.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143511057)
                                            End If
                                            If TwentyFirstTextBox.EditValue > 0 Or TwentyNinthTextBox.Text.Length > 0 Then
                                                a += CallerVerifier.GetString2(-1143510970)
                                            End If
                                            eaa = aul.ToString() & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(TwelfthTextBox.Text) & CallerVerifier.GetString2(-1144016215)
                                            If SixteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(SixteenthTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentySixthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(SixteenthTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            Else
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TwentySixthTextBox.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            If FifteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(FifteenthTextBox.EditValue - 1), 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ReferenceEdit.Text, 10, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FifteenthTextBox.EditValue - 1), 10, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            ElseIf ReferenceEdit.Text.Length > 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ReferenceEdit.Text, 10, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            If FourteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(FourteenthTextBox.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NoteEdit.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(FourteenthTextBox.EditValue - 1), 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            ElseIf NoteEdit.Text.Length > 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NoteEdit.Text, 50, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            If ThirteenthTextBox.EditValue > 0 Then
                                                If AppHelper.TruncateWithWarning(_currentFields(ThirteenthTextBox.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ExtraEdit.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                Else
                                                    eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_currentFields(ThirteenthTextBox.EditValue - 1), 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                                End If
                                            ElseIf ExtraEdit.Text.Length > 0 Then
                                                eaa = eaa & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(ExtraEdit.Text, 60, ListGridView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), s) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                            ' Parent name first, then the child with tex, as in
                                            ' the SqlClient branch.
                                            If TwentyFirstTextBox.EditValue > 0 Or TwentyNinthTextBox.Text.Length > 0 Then
                                                If TwentySecondTextBox.EditValue = 0 Then
                                                    din = TwentyEighthTextBox.Text
                                                ElseIf _currentFields(TwentySecondTextBox.EditValue - 1).Length = 0 Then
                                                    din = TwentyEighthTextBox.Text
                                                Else
                                                    din = _currentFields(TwentySecondTextBox.EditValue - 1)
                                                End If
                                                tex = InsertOrGetId(cms, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), din, 40, CallerVerifier.GetString2(-1144118350), s)
                                                If TwentyFirstTextBox.EditValue = 0 Then
                                                    din = TwentyNinthTextBox.Text
                                                ElseIf _currentFields(TwentyFirstTextBox.EditValue - 1).Length = 0 Then
                                                    din = TwentyNinthTextBox.Text
                                                Else
                                                    din = _currentFields(TwentyFirstTextBox.EditValue - 1)
                                                End If
                                                eaa = eaa & InsertOrGetIdWithParent(cms, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), din, CallerVerifier.GetString2(-1144117347), tex, 40, CallerVerifier.GetString2(-1144234784), s) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                            a = a.Substring(0, a.Length - 1)
                                            eaa = eaa.Substring(0, eaa.Length - 1)
                                            sorgu = CallerVerifier.GetString2(-1143510955) & a & CallerVerifier.GetString2(-1144495455) & eaa & CallerVerifier.GetString2(-1144100262)
                                            cms.CommandText = sorgu
                                            cms.ExecuteNonQuery()
                                            cms.CommandText = CallerVerifier.GetString2(-1144349263)
                                            ' RecordId uses this branch's read-back text as well.
                                            RecordId = cms.ExecuteScalar()
                                            ' In this branch IsDirty is False, so IIf always picks
                                            ' its second text.
                                            sorgu = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & RecordId.ToString() & CallerVerifier.GetString2(-1144132016) & aul.ToString() & CallerVerifier.GetString2(-1144100262)
                                            cms.CommandText = sorgu
                                            cms.ExecuteNonQuery()
                                        End If

                                    End If


                                Next

                            Catch x As Exception
                                ' Reports the failed row with its exception text, then the commit
                                ' question follows.
                                XtraMessageBox.Show(CallerVerifier.GetString2(-1143555809) & x.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Finally
                            End Try

                        End If

                        ' Same final question as the SqlClient branch. Only Yes commits the OleDb
                        ' transaction.
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            trans.Commit()
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If FilterEdit.EditValue > 0 Then
                                ' The OleDb branch opens FollowUpForm2 instead of FollowUpForm.
                                AppHost.AppHost.FollowUpForm2.Show(Me)

                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511013)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Information)

                            End If

                        Else
                            trans.Rollback()
                        End If


                    Catch x As Exception

                        ' Rolls back the whole OleDb run on any failure not handled inside the
                        ' loop.
                        trans.Rollback()
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1143555349) & x.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                        ' Always closes and disposes the OleDb objects.
                        cnk.Close()
                        cnk.Dispose()
                        cms.Dispose()
                        cms = Nothing
                        trans.Dispose()
                        trans = Nothing

                    End Try
                End If
            End If
        Catch x As Exception

            ' Last resort for errors outside both branches, such as a failed check or a connection
            ' that cannot open. Nothing is rolled back here, because no transaction exists at that
            ' point.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143510733) & x.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' The record limit of the limited edition: True when the count query gives 10 or more, and
    ''' also when the query throws.
    ''' </summary>
    Private Function IsCodeValid() As Boolean
        Try
            ' The shared DataAccess.ControlTypeName is set and then passed as the query text, so
            ' the property keeps this value after the call. The count runs through DataAccess2
            ' whichever branch the import later takes.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142994671)
            ' A count of 9 gives False and the import may go on; a count of 10 gives True.
            Return DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) >= 10
        Catch
            ' Any failure of the count, such as an unreachable database, also gives True.
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Gives every empty column box the default text, so the comparisons on EditValue that follow
    ''' never meet an empty box. Text the user typed is kept.
    ''' </summary>
    Private Sub FillEmptyFields()
        Try
            ' For Each casts every item of _controlsToLock to TextEdit. Any exception, including a
            ' failed cast, ends the filling for the remaining boxes without a message.
            For Each editor As TextEdit In _controlsToLock
                ' Only boxes whose text is empty get the default text. The notes checks in the
                ' import loop compare TwentyThirdTextBox with this same text.
                If editor.Text = String.Empty Then editor.Text = CallerVerifier.GetString2(-1144099316)
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each column box must name a column the items grid holds; a box whose text holds the
    ''' separator is not a column number and is skipped. The first bad box gets the focus and a
    ''' message.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        ' Walks the same boxes FillEmptyFields just filled, so none is empty here.
        For Each editor As TextEdit In _controlsToLock
            Try
                ' OrElse skips the EditValue test when the text holds the separator. A box passes
                ' when its value is at most the column count: with 8 grid columns, 8 passes and 9
                ' fails. If the late-bound comparison throws, the empty Catch lets control fall
                ' through to the message, so that box is reported as bad too.
                If editor.Text.Contains(CallerVerifier.GetString2(-1144066343)) OrElse Not editor.EditValue > ItemsGridView.Columns.Count Then Continue For
            Catch
            End Try
            ' The message names the box's own text through String.Format.
            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143512495)), editor.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Stops at the first bad box, after moving focus to it.
            editor.Select()
            Return False
        Next
        ' Reached only when every box in _controlsToLock passed.
        Return True
    End Function
End Class
