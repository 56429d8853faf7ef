' Writes every data row of ItemsView to the database after a chain of checks, each of which shows
' a message and stops. Each row's cell text is rejoined and split on the separator the user chose.
' Fields are then picked by the 1-based column numbers held in the *ColumnEdit editors, where 0
' means the matching text box supplies one value for all rows. For each row, a column list and a
' value list are built in step, run as one statement, and an id is read back. When the detail
' option is on, a second record and a linking statement follow, and unit, location and stage texts
' are turned into ids through the find-or-add helpers. All statements share one command and
' transaction, on SqlClient when DataAccess.IsDirty is True and on OleDb otherwise, and a final
' Yes/No prompt chooses between commit and rollback.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm3
    Inherits XtraForm

    Private Sub SaveButtonClick(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim lastCode As Integer
        Try
            ' VB's And does not short-circuit, so IsCodeLongEnough runs even when
            ' MainMenuHelper.SentinelValue differs from 657893. The save is refused only when the
            ' value matches and IsCodeLongEnough returns True.
            If MainMenuHelper.SentinelValue = 657893 And IsCodeLongEnough() = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143510498)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            ' An empty grid stops the save before any connection is opened.
            If ItemsView.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143512307)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Only EditValue is tested here. Every statement later uses DateTimePicker1_4.Text
            ' passed through AppHelper.SwapDayMonthFormat, so the displayed text is what gets
            ' written.
            If IsDate(DateTimePicker1_4.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Each *ColumnEdit holds a 1-based position in the split row, and 0 means no column is
            ' mapped. A mapped column or non-empty fixed text satisfies this rule. For example,
            ' descriptionColumnEdit = 0 with an empty descriptionBox is refused, while 0 with text
            ' uses that text for every row.
            If descriptionColumnEdit.EditValue = 0 And descriptionBox.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142995078)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' A code must come from a mapped column or from auto-numbering; with neither, the save
            ' stops.
            If codeColumnEdit.EditValue = 0 And autoCodeCheck.Checked = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144843850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The lookup must validate only when no location column is mapped. Mapped rows with a
            ' blank field later fall back to the lookup, or to a fixed fragment if it does not
            ' validate.
            If locationColumnEdit.EditValue = 0 And Not GridHelper.ValidateLookUpEdit(locationLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994778)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' warehouseLookUp must validate in every case, because its EditValue opens the value
            ' list of every row.
            If Not GridHelper.ValidateLookUpEdit(warehouseLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994831)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' These checks run only with the detail option on. The name rule guarantees that the
            ' detail name condition below is always true, which matches the detail name value that
            ' is always appended.
            If detailCheck.Checked = True Then
                If detailKeyBox.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511896)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If detailNameColumnEdit.EditValue = 0 And detailNameBox.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511979)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' A mapped stage column also needs a mapped stage type column. With stage text
                ' only, stageTypeBox.Text serves as the type. For example, stageColumnEdit = 4
                ' with stageTypeColumnEdit = 0 is refused.
                If stageColumnEdit.EditValue > 0 And stageTypeColumnEdit.EditValue = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511594)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            ' FillEmptyBoxes runs first so that ValidateRequiredBoxes sees whatever it changed. A
            ' False result stops the save before any prompt appears.
            FillEmptyBoxes()

            If ValidateRequiredBoxes() = False Then
                Exit Sub
            End If
            ' The default button is the second one, so pressing Enter does not confirm. No, Cancel
            ' or closing the box all stop here.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788066)), TranslationModule.Translate(CallerVerifier.GetString2(-1144788201)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' The note column is rebound and the history tab caption reset before the loop. The
            ' loop's TruncateWithWarning calls receive HistoryView and HistoryTab for every row.
            GridHelper.BindNoteColumn(HistoryGrid, HistoryView, False)
            HistoryTab.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144504622))
            ' xcmd collects column fragments and xcmd2 the matching values. xcmd3 holds the
            ' complete statement, and rowno is the row label passed to each truncation call.
            Dim xcmd = String.Empty, xcmd2 = String.Empty, xcmd3 = String.Empty, rowno = String.Empty
            ' True selects the SqlClient branch below. The Else branch repeats the same steps with
            ' OleDb types, DataAccess2 and some different fixed fragments, so a change to one
            ' branch usually needs the same change in the other.
            If DataAccess.IsDirty = True Then
                ' The starting code is read once, on DataAccess.Connection rather than on the
                ' transaction opened below, with the digit count placed in the query. A failure is
                ' discarded and lastCode stays 0, so the first row gets 1. For example, a result
                ' of 41 with 6 digits gives 000042 for the first row.
                If autoCodeCheck.Checked = True Then
                    Try
                        lastCode = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143509811) & codeDigitsEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262), DataAccess.Connection, 30)
                    Catch
                    End Try
                End If
                ' A new connection is opened for this save. Everything written below goes through
                ' sqlcmd on this one transaction, including the find-or-add helpers, so a single
                ' rollback discards all rows and any lookup entries added for them.
                Dim sqlconn As New SqlConnection(DataAccess.ConnectionString)
                Dim sqlcmd As New SqlCommand
                If sqlconn.State = ConnectionState.Closed Then
                    sqlconn.Open()
                End If
                Dim sqltran As SqlTransaction
                sqltran = sqlconn.BeginTransaction
                sqlcmd.Connection = sqlconn
                sqlcmd.Transaction = sqltran
                ' am holds the id read back after each main row. That row's detail values and its
                ' link statement reuse it.
                Dim am As Integer
                Try
                    If ItemsView.DataRowCount > 0 Then
                        ' The bar counts rows, but PerformStep runs only for rows with non-empty
                        ' text, so skipped rows leave it short of Maximum.
                        ProgressBar1.Properties.Step = 1
                        ProgressBar1.Properties.PercentView = False
                        ProgressBar1.Properties.Maximum = ItemsView.DataRowCount
                        ProgressBar1.Properties.Minimum = 0
                        ProgressBar1.EditValue = 0
                        Try
                            ' Focusing and scrolling to row i keeps the row being saved visible
                            ' while the loop runs on the UI thread.
                            For i As Integer = 0 To ItemsView.DataRowCount - 1
                                rowno = (i + 1).ToString & TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))
                                ItemsView.FocusedRowHandle = i
                                ItemsView.MakeRowVisible(ItemsView.FocusedRowHandle)
                                Dim xval As String = String.Empty
                                Try
                                    ' Each cell's text is followed by a fixed separator string.
                                    ' Remove then drops one trailing character, which matches that
                                    ' separator only when it is a single character long.
                                    For j As Integer = 0 To ItemsView.Columns.Count - 1
                                        xval += ItemsView.GetRowCellValue(i, ItemsView.Columns(j)) & CallerVerifier.GetString2(-1144028248)
                                    Next
                                    ' With no columns, xval is empty and Remove(-1, 1) throws. The
                                    ' empty Catch keeps what was built so far, so an empty line is
                                    ' skipped below and a failure part way leaves a partial line.
                                    xval = xval.Remove(xval.Length - 1, 1)
                                Catch ex As Exception

                                End Try
                                ' A row with no text produces nothing: no progress step, no
                                ' statement and no lastCode increment.
                                If xval.Length > 0 Then
                                    ' Only the first character of separatorBox.Text splits the
                                    ' line. _splitParts is a form field that holds this row's
                                    ' parts until the next row replaces them. A *ColumnEdit value
                                    ' n reads _splitParts(n - 1), and an n beyond the part count
                                    ' throws, which ends the loop through the catch below.
                                    _splitParts = xval.Split(CChar(separatorBox.Text))
                                    ' Without trimming, leading and trailing spaces stay in every
                                    ' part and reach the statements, the emptiness tests and the
                                    ' lookups.
                                    If trimCheck.Checked = True Then
                                        For z As Integer = 0 To _splitParts.Length - 1
                                            _splitParts(z) = _splitParts(z).Trim()
                                        Next
                                    End If
                                    ProgressBar1.PerformStep()
                                    ProgressBar1.Update()
                                    ' The first part of the row is shown, and Refresh repaints the
                                    ' form because the blocking loop would otherwise delay
                                    ' painting until it ends.
                                    currentValueBox.Text = _splitParts(0)
                                    Refresh()
                                    ' The column list starts from a fixed head and gains one
                                    ' fragment per optional field. Each fragment is added under
                                    ' the same condition that later appends that field's value,
                                    ' which keeps the two lists aligned. A condition changed here
                                    ' must be changed in the matching value block too.
                                    xcmd = CallerVerifier.GetString2(-1143511310)
                                    If codeColumnEdit.EditValue > 0 Or autoCodeCheck.Checked = True Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511344)
                                    End If
                                    ' Validation already guarantees this condition, which matches
                                    ' the two description values, the text and its spelled-out
                                    ' form, that are always appended.
                                    If descriptionColumnEdit.EditValue > 0 Or descriptionBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143509868)
                                    End If
                                    If categoryColumnEdit.EditValue > 0 Or categoryBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511395)
                                    End If
                                    If barcodeColumnEdit.EditValue > 0 Or barcodeBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511454)
                                    End If
                                    If emailColumnEdit.EditValue > 0 Or EmailBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511427)
                                    End If
                                    If brandColumnEdit.EditValue > 0 Or brandBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511480)
                                    End If
                                    ' Added unconditionally at the point where xcmd2 always
                                    ' receives the unit and location values, since neither of them
                                    ' is ever skipped.
                                    xcmd = xcmd & CallerVerifier.GetString2(-1143511463)
                                    If phoneColumnEdit.EditValue > 0 Or PhoneBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511519)
                                    End If
                                    If addressColumnEdit.EditValue > 0 Or AddressBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511498)
                                    End If
                                    If nameColumnEdit.EditValue > 0 Or NameBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511548)
                                    End If
                                    If modelColumnEdit.EditValue > 0 Or modelBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511057)
                                    End If
                                    If colorColumnEdit.EditValue > 0 Or colorBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511041)
                                    End If
                                    ' And binds tighter than Or, so this reads as: mapped remark
                                    ' numbers present and not equal to the fixed string, or
                                    ' remarkBox has text. The remark value block makes the same
                                    ' choice.
                                    If remarkColumnsBox.Text.Length > 0 And remarkColumnsBox.Text <> CallerVerifier.GetString2(-1144099316) Or remarkBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511076)
                                    End If
                                    ' SearchBox.EditValue is also a 1-based column number. When it
                                    ' is positive, a quantity value closes xcmd2.
                                    If SearchBox.EditValue > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511124)
                                    End If
                                    ' Each row's values open with the warehouse id and the
                                    ' swapped-format date between fixed fragments. Every value
                                    ' after that carries its own trailing fragment, which is why
                                    ' one character is stripped from the end before the statement
                                    ' runs.
                                    xcmd2 = warehouseLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144016215)
                                    ' Auto codes advance once per written row and are left-padded
                                    ' with zeros to codeDigitsEdit digits; a longer number is kept
                                    ' whole. For example, lastCode 7 becomes 8 and, with 4 digits,
                                    ' 0008, while 12345 with 4 digits stays 12345.
                                    If autoCodeCheck.Checked = True Then
                                        lastCode = lastCode + 1
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & lastCode.ToString.PadLeft(CInt(codeDigitsEdit.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)
                                    ElseIf codeColumnEdit.EditValue > 0 Then
                                        ' A mapped code column with a blank field aborts the whole
                                        ' save. The message is shown and a log row added, then the
                                        ' rollback discards every earlier row of this save and
                                        ' Exit For leaves the loop.
                                        If _splitParts(codeColumnEdit.EditValue - 1).Trim() = String.Empty Then
                                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), HistoryView, Nothing, String.Empty, False)
                                            sqltran.Rollback()
                                            Exit For
                                        Else
                                            ' Codes are cut to 12 characters through
                                            ' TruncateWithWarning. rowno is passed so the entry
                                            ' can name the row.
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(codeColumnEdit.EditValue - 1), 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144246835)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' The call with Nothing and empty strings only tests whether
                                    ' the truncated field is empty, and an empty mapped field
                                    ' falls back to descriptionBox.Text. Two values follow: the
                                    ' text and NumberToWords.SpellOutDigits of it. The spelled
                                    ' form gets 50 characters in the fallback and 100 for a mapped
                                    ' field.
                                    If descriptionColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(descriptionColumnEdit.EditValue - 1), 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(descriptionBox.Text, 100, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(descriptionBox.Text), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(descriptionColumnEdit.EditValue - 1), 100, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(_splitParts(descriptionColumnEdit.EditValue - 1)), 100, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        ' With no description column, the fixed text goes into
                                        ' every row, limited to 100 characters, and its spelled
                                        ' form to 50.
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(descriptionBox.Text, 100, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(descriptionBox.Text), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                    End If
                                    ' Category, barcode, email, brand, phone, address, name, model
                                    ' and color all follow one pattern. A mapped, non-empty field
                                    ' uses the field; a mapped, empty field uses the box text even
                                    ' if that is blank; unmapped appends only when the box has
                                    ' text. That last case is why each column condition above also
                                    ' tests the box text. Category allows 50 characters.
                                    If categoryColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(categoryColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(categoryBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(categoryColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If categoryBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(categoryBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Same pattern with a 12-character limit. The emptiness test
                                    ' uses the same limit, so only an empty field falls back to
                                    ' barcodeBox.
                                    If barcodeColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(barcodeColumnEdit.EditValue - 1), 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(barcodeBox.Text, 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(barcodeColumnEdit.EditValue - 1), 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If barcodeBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(barcodeBox.Text, 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Email values are limited to 15 characters under the shared
                                    ' pattern.
                                    If emailColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(emailColumnEdit.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(emailColumnEdit.EditValue - 1), 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If EmailBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Brand values are limited to 60 characters under the shared
                                    ' pattern.
                                    If brandColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(brandColumnEdit.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(brandBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(brandColumnEdit.EditValue - 1), 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If brandBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(brandBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Unit always yields exactly one bare value, without the
                                    ' leading fragment the text fields get. Non-empty mapped text
                                    ' becomes an id from SqlFindOrAddRecord with a 50-character
                                    ' limit. Otherwise the lookup's value is used when it
                                    ' validates, and a fixed fragment when it does not.
                                    If unitColumnEdit.EditValue > 0 Then
                                        If _splitParts(unitColumnEdit.EditValue - 1).Length = 0 Then
                                            If GridHelper.ValidateLookUpEdit(unitLookUp, String.Empty, False, False) Then
                                                xcmd2 = xcmd2 & unitLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                            End If
                                        Else
                                            ' The helper runs on sqlcmd, so it overwrites
                                            ' CommandText and joins this transaction, and a text
                                            ' added for one row is found by later rows. For
                                            ' example, three rows with the same new unit text add
                                            ' it once and share its id. A failed helper returns
                                            ' its fallback string, which is appended in place of
                                            ' an id.
                                            xcmd2 = xcmd2 & SqlFindOrAddRecord(sqlcmd, CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144328328), _splitParts(unitColumnEdit.EditValue - 1), 50, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144066343)
                                        End If
                                    Else
                                        If GridHelper.ValidateLookUpEdit(unitLookUp, String.Empty, False, False) Then
                                            xcmd2 = xcmd2 & unitLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                        End If
                                    End If
                                    ' Location follows the unit rule, against the same table the
                                    ' IZdtTnam lookup names at load, and allows 200 characters.
                                    If locationColumnEdit.EditValue > 0 Then
                                        If _splitParts(locationColumnEdit.EditValue - 1).Length = 0 Then
                                            If GridHelper.ValidateLookUpEdit(locationLookUp, String.Empty, False, False) Then
                                                xcmd2 = xcmd2 & locationLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                            End If
                                        Else
                                            xcmd2 = xcmd2 & SqlFindOrAddRecord(sqlcmd, CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144339952), _splitParts(locationColumnEdit.EditValue - 1), 200, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144066343)
                                        End If
                                    Else
                                        If GridHelper.ValidateLookUpEdit(locationLookUp, String.Empty, False, False) Then
                                            xcmd2 = xcmd2 & locationLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                        End If
                                    End If
                                    ' Phone values are limited to 20 characters under the shared
                                    ' pattern.
                                    If phoneColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(phoneColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(phoneColumnEdit.EditValue - 1), 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If PhoneBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Address values are limited to 20 characters under the shared
                                    ' pattern.
                                    If addressColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(addressColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(AddressBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(addressColumnEdit.EditValue - 1), 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If AddressBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(AddressBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Name values are limited to 15 characters under the shared
                                    ' pattern.
                                    If nameColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(nameColumnEdit.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(nameColumnEdit.EditValue - 1), 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If NameBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Model values are limited to 60 characters under the shared
                                    ' pattern.
                                    If modelColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(modelColumnEdit.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(modelBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(modelColumnEdit.EditValue - 1), 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If modelBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(modelBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Color values are limited to 50 characters under the shared
                                    ' pattern.
                                    If colorColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(colorColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(colorBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(colorColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If colorBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(colorBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' The remark can merge several fields, because
                                    ' remarkColumnsBox holds comma-separated 1-based numbers. For
                                    ' example, "2,5" on a 4-part row takes part 2 and skips 5,
                                    ' because 4 is not below 4. The numbers convert implicitly, so
                                    ' a non-numeric entry throws and ends the loop through the
                                    ' catch below.
                                    If remarkColumnsBox.Text.Length > 0 And remarkColumnsBox.Text <> CallerVerifier.GetString2(-1144099316) Then
                                        Dim arlr As String() = remarkColumnsBox.Text.Split(","c)
                                        Dim hslbb As String = String.Empty
                                        For lki As Integer = 0 To arlr.Length - 1
                                            If arlr(lki) - 1 < _splitParts.Length Then
                                                hslbb = hslbb & AppHelper.TruncateWithWarning(_splitParts(arlr(lki) - 1), 1000, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                        Next
                                        ' When no listed number is in range, hslbb is empty and
                                        ' Substring(0, -1) throws, which ends the loop through the
                                        ' catch below. Otherwise this drops the trailing joiner
                                        ' after the last merged field.
                                        hslbb = hslbb.Substring(0, hslbb.Length - 1)
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & hslbb & CallerVerifier.GetString2(-1144016215)
                                    ElseIf remarkBox.Text.Length > 0 Then
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(remarkBox.Text, 1000, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                    End If
                                    ' A blank or non-numeric field appends a fixed fragment in
                                    ' place of the number, then the date. A numeric field has its
                                    ' dots turned into commas before Convert.ToDecimal, which
                                    ' parses with the current culture. It is then rounded to
                                    ' FormLauncher.QuantityPrecision using Math.Round's default
                                    ' round-to-even rule. For example, "12.345" in a comma-decimal
                                    ' culture with precision 2 becomes 12.34.
                                    Dim mbu As Decimal = 0
                                    If SearchBox.EditValue > 0 Then
                                        If _splitParts(SearchBox.EditValue - 1).Length = 0 Or Not IsNumeric(_splitParts(SearchBox.EditValue - 1)) Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1143510834) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            mbu = Math.Round(Convert.ToDecimal(_splitParts(SearchBox.EditValue - 1).Replace("."c, ","c)), FormLauncher.QuantityPrecision)
                                            ' Negative quantities get an extra fragment before the
                                            ' number and a different one after it, so the
                                            ' statement text depends on the sign.
                                            If mbu >= 0 Then
                                                xcmd2 = xcmd2 & AppHelper.NormalizeDecimalPoint(CStr(mbu)) & CallerVerifier.GetString2(-1143510822) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144506462) & AppHelper.NormalizeDecimalPoint(CStr(mbu)) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        End If
                                    End If
                                    ' Both lists end with one surplus character from their last
                                    ' fragment, which is removed here. The fixed head, middle and
                                    ' tail then join the lists into one statement.
                                    xcmd = xcmd.Substring(0, xcmd.Length - 1)
                                    xcmd2 = xcmd2.Substring(0, xcmd2.Length - 1)
                                    xcmd3 = CallerVerifier.GetString2(-1143509951) & xcmd & CallerVerifier.GetString2(-1144495455) & xcmd2 & CallerVerifier.GetString2(-1144100262)
                                    sqlcmd.CommandText = xcmd3
                                    sqlcmd.ExecuteNonQuery()
                                    ' The fixed query runs on the same command and transaction
                                    ' right after the row statement, and its scalar becomes am. A
                                    ' DBNull result fails CInt and ends the loop through the catch
                                    ' below.
                                    sqlcmd.CommandText = CallerVerifier.GetString2(-1144354481)
                                    am = CInt(sqlcmd.ExecuteScalar())
                                    ' The detail record has its own fixed head. Its title fragment
                                    ' is the same string the main row uses for model.
                                    If detailCheck.Checked = True Then
                                        xcmd = CallerVerifier.GetString2(-1143509977)
                                        If detailNameColumnEdit.EditValue > 0 Or detailNameBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510884)
                                        End If
                                        If commentColumnEdit.EditValue > 0 Or CommentBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510941)
                                        End If
                                        If notesColumnEdit.EditValue > 0 Or NotesBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510926)
                                        End If
                                        If titleColumnEdit.EditValue > 0 Or TitleBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143511057)
                                        End If
                                        If stageColumnEdit.EditValue > 0 Or stageBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510970)
                                        End If

                                        ' Detail values open with am and the escaped detailKeyBox
                                        ' text. The name value is always appended, either the
                                        ' mapped field, the box text when that field is empty, or
                                        ' the box text when unmapped, each limited to 50
                                        ' characters.
                                        xcmd2 = am.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(detailKeyBox.Text) & CallerVerifier.GetString2(-1144016215)
                                        If detailNameColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(detailNameColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(detailNameBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(detailNameColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(detailNameBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If

                                        ' Comment values are limited to 10 characters under the
                                        ' shared pattern.
                                        If commentColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(commentColumnEdit.EditValue - 1), 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(CommentBox.Text, 10, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(commentColumnEdit.EditValue - 1), 10, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            If CommentBox.Text.Length > 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(CommentBox.Text, 10, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        End If

                                        ' Notes use the shared pattern with 50 characters, and
                                        ' they carry the same translated field label as category.
                                        If notesColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(notesColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NotesBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(notesColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            If NotesBox.Text.Length > 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NotesBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        End If

                                        ' Title values are limited to 60 characters under the
                                        ' shared pattern.
                                        If titleColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(titleColumnEdit.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TitleBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(titleColumnEdit.EditValue - 1), 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            If TitleBox.Text.Length > 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TitleBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        End If

                                        ' The stage type comes from its mapped field or from
                                        ' stageTypeBox.Text and is turned into an id first. That
                                        ' id becomes the key for the stage value's keyed
                                        ' find-or-add. If the type text is empty, the first call
                                        ' returns the fallback string, and the keyed call then
                                        ' adds nothing, although an existing stage with the same
                                        ' text is still returned.
                                        If stageColumnEdit.EditValue > 0 Or stageBox.Text.Length > 0 Then
                                            Dim sc As String
                                            If stageTypeColumnEdit.EditValue = 0 Then
                                                sc = stageTypeBox.Text
                                            Else
                                                If _splitParts(stageTypeColumnEdit.EditValue - 1).Length = 0 Then
                                                    sc = stageTypeBox.Text
                                                Else
                                                    sc = _splitParts(stageTypeColumnEdit.EditValue - 1)
                                                End If
                                            End If
                                            Dim psbb As String = SqlFindOrAddRecord(sqlcmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), sc, 40, CallerVerifier.GetString2(-1144118350), rowno)
                                            Dim scp As String
                                            If stageColumnEdit.EditValue = 0 Then
                                                scp = stageBox.Text
                                            Else
                                                If _splitParts(stageColumnEdit.EditValue - 1).Length = 0 Then
                                                    scp = stageBox.Text
                                                Else
                                                    scp = _splitParts(stageColumnEdit.EditValue - 1)
                                                End If
                                            End If
                                            xcmd2 = xcmd2 & SqlFindOrAddKeyedRecord(sqlcmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), scp, CallerVerifier.GetString2(-1144117347), psbb, 40, CallerVerifier.GetString2(-1144234784), rowno) & CallerVerifier.GetString2(-1144066343)
                                        End If

                                        ' The same one-character trim and join as for the main
                                        ' row, using the detail head.
                                        xcmd = xcmd.Substring(0, xcmd.Length - 1)
                                        xcmd2 = xcmd2.Substring(0, xcmd2.Length - 1)
                                        xcmd3 = CallerVerifier.GetString2(-1143510003) & xcmd & CallerVerifier.GetString2(-1144495455) & xcmd2 & CallerVerifier.GetString2(-1144100262)
                                        sqlcmd.CommandText = xcmd3
                                        sqlcmd.ExecuteNonQuery()
                                        sqlcmd.CommandText = CallerVerifier.GetString2(-1144354481)
                                        ' um holds the detail record's id from the same fixed
                                        ' query. The final statement pairs um with am to link the
                                        ' detail to its main row.
                                        Dim um As Integer = CInt(sqlcmd.ExecuteScalar())
                                        xcmd3 = CallerVerifier.GetString2(-1143509536) & um.ToString & CallerVerifier.GetString2(-1144132016) & am.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlcmd.CommandText = xcmd3
                                        sqlcmd.ExecuteNonQuery()
                                    End If

                                End If
                            Next
                        Catch ex As Exception
                            ' Any exception inside the row loop is reported and stops the loop,
                            ' but nothing is committed or rolled back here. The prompt below still
                            ' decides, so rows written before the failure commit on Yes.
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1143509546) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        End Try
                    End If
                    ' The second confirmation also defaults to No. Only Yes commits; No or Cancel
                    ' rolls back everything written in this save. After a commit with a mapped
                    ' quantity column, AppHost.AppHost.ReviewForm opens, owned by this form.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        sqltran.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If SearchBox.EditValue > 0 Then
                            AppHost.AppHost.ReviewForm.Show(Me)
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143509598)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        sqltran.Rollback()
                    End If

                Catch ex As Exception
                    ' Failures outside the row loop, including Commit itself, land here and
                    ' trigger a rollback.
                    sqltran.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143509251) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End Try
            Else
                ' The OleDb seed uses DataAccess2.ExecuteScalarInt with its own query head, again
                ' outside the transaction. A failure leaves lastCode at 0.
                If autoCodeCheck.Checked = True Then
                    Try
                        lastCode = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143509303) & codeDigitsEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                    Catch
                    End Try
                End If
                ' This branch opens its own connection from DataAccess2.ConnectionString. Every
                ' statement and OleDb find-or-add call goes through olecmd on one transaction, as
                ' in the SqlClient branch.
                Dim oleconn As New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                Dim olecmd As New OleDb.OleDbCommand
                If oleconn.State = ConnectionState.Closed Then
                    oleconn.Open()
                End If
                Dim oletran As OleDb.OleDbTransaction
                oletran = oleconn.BeginTransaction
                olecmd.Connection = oleconn
                olecmd.Transaction = oletran
                Dim am As Integer
                Try
                    If ItemsView.DataRowCount > 0 Then
                        ProgressBar1.Properties.Step = 1
                        ProgressBar1.Properties.PercentView = False
                        ProgressBar1.Properties.Maximum = ItemsView.DataRowCount
                        ProgressBar1.Properties.Minimum = 0
                        ProgressBar1.EditValue = 0
                        Try
                            For i As Integer = 0 To ItemsView.DataRowCount - 1
                                ' Reading, focusing, rejoining and splitting the row works exactly
                                ' as in the SqlClient branch, with the same edge cases for empty
                                ' rows and out-of-range column numbers.
                                rowno = (i + 1).ToString & TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))
                                ItemsView.FocusedRowHandle = i
                                ItemsView.MakeRowVisible(ItemsView.FocusedRowHandle)
                                Dim xval As String = String.Empty
                                Try
                                    For j As Integer = 0 To ItemsView.Columns.Count - 1
                                        xval += ItemsView.GetRowCellValue(i, ItemsView.Columns(j)) & CallerVerifier.GetString2(-1144028248)
                                    Next
                                    xval = xval.Remove(xval.Length - 1, 1)
                                Catch ex As Exception

                                End Try
                                If xval.Length > 0 Then
                                    _splitParts = xval.Split(CChar(separatorBox.Text))
                                    If trimCheck.Checked = True Then
                                        For z As Integer = 0 To _splitParts.Length - 1
                                            _splitParts(z) = _splitParts(z).Trim()
                                        Next
                                    End If
                                    ProgressBar1.PerformStep()
                                    ProgressBar1.Update()
                                    currentValueBox.Text = _splitParts(0)
                                    Refresh()
                                    ' The column list is built with the same fragments and
                                    ' conditions as in the SqlClient branch, so both branches send
                                    ' the same column order.
                                    xcmd = CallerVerifier.GetString2(-1143511310)
                                    If codeColumnEdit.EditValue > 0 Or autoCodeCheck.Checked = True Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511344)
                                    End If
                                    If descriptionColumnEdit.EditValue > 0 Or descriptionBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143509868)
                                    End If
                                    If categoryColumnEdit.EditValue > 0 Or categoryBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511395)
                                    End If
                                    If barcodeColumnEdit.EditValue > 0 Or barcodeBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511454)
                                    End If
                                    If emailColumnEdit.EditValue > 0 Or EmailBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511427)
                                    End If
                                    If brandColumnEdit.EditValue > 0 Or brandBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511480)
                                    End If
                                    xcmd = xcmd & CallerVerifier.GetString2(-1143511463)
                                    If phoneColumnEdit.EditValue > 0 Or PhoneBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511519)
                                    End If
                                    If addressColumnEdit.EditValue > 0 Or AddressBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511498)
                                    End If
                                    If nameColumnEdit.EditValue > 0 Or NameBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511548)
                                    End If
                                    If modelColumnEdit.EditValue > 0 Or modelBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511057)
                                    End If
                                    If colorColumnEdit.EditValue > 0 Or colorBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511041)
                                    End If
                                    If remarkColumnsBox.Text.Length > 0 And remarkColumnsBox.Text <> CallerVerifier.GetString2(-1144099316) Or remarkBox.Text.Length > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511076)
                                    End If
                                    If SearchBox.EditValue > 0 Then
                                        xcmd = xcmd & CallerVerifier.GetString2(-1143511124)
                                    End If
                                    ' The date is wrapped in different fixed fragments than in the
                                    ' SqlClient branch, and the same pair wraps the date in the
                                    ' quantity values below.
                                    xcmd2 = warehouseLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144506512)
                                    ' Auto codes advance and pad exactly as in the SqlClient
                                    ' branch.
                                    If autoCodeCheck.Checked = True Then
                                        lastCode = lastCode + 1
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & lastCode.ToString.PadLeft(CInt(codeDigitsEdit.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)
                                    ElseIf codeColumnEdit.EditValue > 0 Then
                                        ' A blank mapped code rolls back oletran and leaves the
                                        ' loop, discarding the earlier rows of this save.
                                        If _splitParts(codeColumnEdit.EditValue - 1).Trim() = String.Empty Then
                                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143511163)), HistoryView, Nothing, String.Empty, False)
                                            oletran.Rollback()
                                            Exit For
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(codeColumnEdit.EditValue - 1), 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144246835)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If descriptionColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(descriptionColumnEdit.EditValue - 1), 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            ' The empty-field fallback keeps the SqlClient limits:
                                            ' 100 for the text and 50 for its spelled form.
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(descriptionBox.Text, 100, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(descriptionBox.Text), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            ' A mapped description is limited to 50 characters
                                            ' here, where the SqlClient branch allows 100; the
                                            ' spelled form at 50 differs in the same way.
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(descriptionColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(_splitParts(descriptionColumnEdit.EditValue - 1)), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        ' Unmapped description text is limited to 50 characters
                                        ' here, compared with 100 in the SqlClient branch.
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(descriptionBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NumberToWords.SpellOutDigits(descriptionBox.Text), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                    End If
                                    ' Category through color keep the same limits and fallback
                                    ' pattern as the SqlClient branch.
                                    If categoryColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(categoryColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(categoryBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(categoryColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If categoryBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(categoryBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If barcodeColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(barcodeColumnEdit.EditValue - 1), 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(barcodeBox.Text, 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(barcodeColumnEdit.EditValue - 1), 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If barcodeBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(barcodeBox.Text, 12, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144106143)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If emailColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(emailColumnEdit.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(emailColumnEdit.EditValue - 1), 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If EmailBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(EmailBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328669)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If brandColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(brandColumnEdit.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(brandBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(brandColumnEdit.EditValue - 1), 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If brandBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(brandBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144181396)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' Unit resolution is the same as in the SqlClient branch but
                                    ' calls OleDbFindOrAddRecord on olecmd, so the entries it adds
                                    ' belong to oletran.
                                    If unitColumnEdit.EditValue > 0 Then
                                        If _splitParts(unitColumnEdit.EditValue - 1).Length = 0 Then
                                            If GridHelper.ValidateLookUpEdit(unitLookUp, String.Empty, False, False) Then
                                                xcmd2 = xcmd2 & unitLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                            End If
                                        Else
                                            xcmd2 = xcmd2 & OleDbFindOrAddRecord(olecmd, CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144328328), _splitParts(unitColumnEdit.EditValue - 1), 50, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144066343)
                                        End If
                                    Else
                                        If GridHelper.ValidateLookUpEdit(unitLookUp, String.Empty, False, False) Then
                                            xcmd2 = xcmd2 & unitLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                        End If
                                    End If
                                    ' Location matches the SqlClient rule, with a 200-character
                                    ' limit and the same table string.
                                    If locationColumnEdit.EditValue > 0 Then
                                        If _splitParts(locationColumnEdit.EditValue - 1).Length = 0 Then
                                            If GridHelper.ValidateLookUpEdit(locationLookUp, String.Empty, False, False) Then
                                                xcmd2 = xcmd2 & locationLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                            End If
                                        Else
                                            xcmd2 = xcmd2 & OleDbFindOrAddRecord(olecmd, CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144339952), _splitParts(locationColumnEdit.EditValue - 1), 200, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144066343)
                                        End If
                                    Else
                                        If GridHelper.ValidateLookUpEdit(locationLookUp, String.Empty, False, False) Then
                                            xcmd2 = xcmd2 & locationLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144185920)
                                        End If
                                    End If
                                    ' Phone, address, name, model and color below repeat the
                                    ' SqlClient limits of 20, 20, 15, 60 and 50.
                                    If phoneColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(phoneColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(phoneColumnEdit.EditValue - 1), 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If PhoneBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(PhoneBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333279)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If addressColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(addressColumnEdit.EditValue - 1), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(AddressBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(addressColumnEdit.EditValue - 1), 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If AddressBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(AddressBox.Text, 20, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333201)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If nameColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(nameColumnEdit.EditValue - 1), 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(nameColumnEdit.EditValue - 1), 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If NameBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NameBox.Text, 15, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144184595)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If modelColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(modelColumnEdit.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(modelBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(modelColumnEdit.EditValue - 1), 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If modelBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(modelBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144333101)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    If colorColumnEdit.EditValue > 0 Then
                                        If AppHelper.TruncateWithWarning(_splitParts(colorColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(colorBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(colorColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    Else
                                        If colorBox.Text.Length > 0 Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(colorBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328739)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If
                                    End If
                                    ' The remark merge behaves as in the SqlClient branch,
                                    ' including the throw when no listed number is in range.
                                    If remarkColumnsBox.Text.Length > 0 And remarkColumnsBox.Text <> CallerVerifier.GetString2(-1144099316) Then
                                        Dim arlr As String() = remarkColumnsBox.Text.Split(","c)
                                        Dim hslbb As String = String.Empty
                                        For lki As Integer = 0 To arlr.Length - 1
                                            If arlr(lki) - 1 < _splitParts.Length Then
                                                hslbb = hslbb & AppHelper.TruncateWithWarning(_splitParts(arlr(lki) - 1), 1000, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144066343)
                                            End If
                                        Next
                                        hslbb = hslbb.Substring(0, hslbb.Length - 1)
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & hslbb & CallerVerifier.GetString2(-1144016215)
                                    ElseIf remarkBox.Text.Length > 0 Then
                                        xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(remarkBox.Text, 1000, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                    End If
                                    ' Quantity parsing and rounding match the SqlClient branch.
                                    ' Only the fragments around the date and the fixed fragment
                                    ' after a non-negative number differ.
                                    Dim mbu As Decimal = 0
                                    If SearchBox.EditValue > 0 Then
                                        If _splitParts(SearchBox.EditValue - 1).Length = 0 Or Not IsNumeric(_splitParts(SearchBox.EditValue - 1)) Then
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1143510742) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144506512)
                                        Else
                                            mbu = Math.Round(Convert.ToDecimal(_splitParts(SearchBox.EditValue - 1).Replace("."c, ","c)), FormLauncher.QuantityPrecision)
                                            If mbu >= 0 Then
                                                xcmd2 = xcmd2 & AppHelper.NormalizeDecimalPoint(CStr(mbu)) & CallerVerifier.GetString2(-1143510746) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144506512)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144506462) & AppHelper.NormalizeDecimalPoint(CStr(mbu)) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(DateTimePicker1_4.Text) & CallerVerifier.GetString2(-1144506512)
                                            End If
                                        End If
                                    End If
                                    ' The one-character trim and join use the same head, middle
                                    ' and tail as the SqlClient branch.
                                    xcmd = xcmd.Substring(0, xcmd.Length - 1)
                                    xcmd2 = xcmd2.Substring(0, xcmd2.Length - 1)
                                    xcmd3 = CallerVerifier.GetString2(-1143509951) & xcmd & CallerVerifier.GetString2(-1144495455) & xcmd2 & CallerVerifier.GetString2(-1144100262)
                                    olecmd.CommandText = xcmd3
                                    olecmd.ExecuteNonQuery()
                                    ' The same follow-up query that OleDbFindOrAddRecord uses, so
                                    ' am comes from the row statement just run on this
                                    ' transaction.
                                    olecmd.CommandText = CallerVerifier.GetString2(-1144349263)
                                    am = CInt(olecmd.ExecuteScalar())
                                    ' The detail record, its values, the stage lookups and the
                                    ' link statement follow the SqlClient branch step for step.
                                    If detailCheck.Checked = True Then
                                        xcmd = CallerVerifier.GetString2(-1143509977)
                                        If detailNameColumnEdit.EditValue > 0 Or detailNameBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510884)
                                        End If
                                        If commentColumnEdit.EditValue > 0 Or CommentBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510941)
                                        End If
                                        If notesColumnEdit.EditValue > 0 Or NotesBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510926)
                                        End If
                                        If titleColumnEdit.EditValue > 0 Or TitleBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143511057)
                                        End If
                                        If stageColumnEdit.EditValue > 0 Or stageBox.Text.Length > 0 Then
                                            xcmd = xcmd & CallerVerifier.GetString2(-1143510970)
                                        End If

                                        xcmd2 = am.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(detailKeyBox.Text) & CallerVerifier.GetString2(-1144016215)
                                        If detailNameColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(detailNameColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(detailNameBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(detailNameColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(detailNameBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                        End If

                                        If commentColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(commentColumnEdit.EditValue - 1), 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(CommentBox.Text, 10, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(commentColumnEdit.EditValue - 1), 10, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            If CommentBox.Text.Length > 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(CommentBox.Text, 10, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        End If

                                        If notesColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(notesColumnEdit.EditValue - 1), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NotesBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(notesColumnEdit.EditValue - 1), 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            If NotesBox.Text.Length > 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(NotesBox.Text, 50, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144672855)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        End If

                                        If titleColumnEdit.EditValue > 0 Then
                                            If AppHelper.TruncateWithWarning(_splitParts(titleColumnEdit.EditValue - 1), 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty).Length = 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TitleBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            Else
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(_splitParts(titleColumnEdit.EditValue - 1), 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        Else
                                            If TitleBox.Text.Length > 0 Then
                                                xcmd2 = xcmd2 & CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(TitleBox.Text, 60, HistoryView, TranslationModule.Translate(CallerVerifier.GetString2(-1144328533)), HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowno) & CallerVerifier.GetString2(-1144016215)
                                            End If
                                        End If

                                        ' The stage type and stage value go through the OleDb
                                        ' helpers. A type that resolves to the fallback string
                                        ' still blocks adding a new stage.
                                        If stageColumnEdit.EditValue > 0 Or stageBox.Text.Length > 0 Then
                                            Dim sc As String
                                            If stageTypeColumnEdit.EditValue = 0 Then
                                                sc = stageTypeBox.Text
                                            Else
                                                If _splitParts(stageTypeColumnEdit.EditValue - 1).Length = 0 Then
                                                    sc = stageTypeBox.Text
                                                Else
                                                    sc = _splitParts(stageTypeColumnEdit.EditValue - 1)
                                                End If
                                            End If
                                            Dim psbb As String = OleDbFindOrAddRecord(olecmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), sc, 40, CallerVerifier.GetString2(-1144118350), rowno)
                                            Dim scp As String
                                            If stageColumnEdit.EditValue = 0 Then
                                                scp = stageBox.Text
                                            Else
                                                If _splitParts(stageColumnEdit.EditValue - 1).Length = 0 Then
                                                    scp = stageBox.Text
                                                Else
                                                    scp = _splitParts(stageColumnEdit.EditValue - 1)
                                                End If
                                            End If
                                            xcmd2 = xcmd2 & OleDbFindOrAddKeyedRecord(olecmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), scp, CallerVerifier.GetString2(-1144117347), psbb, 40, CallerVerifier.GetString2(-1144234784), rowno) & CallerVerifier.GetString2(-1144066343)
                                        End If

                                        xcmd = xcmd.Substring(0, xcmd.Length - 1)
                                        xcmd2 = xcmd2.Substring(0, xcmd2.Length - 1)
                                        xcmd3 = CallerVerifier.GetString2(-1143510003) & xcmd & CallerVerifier.GetString2(-1144495455) & xcmd2 & CallerVerifier.GetString2(-1144100262)
                                        olecmd.CommandText = xcmd3
                                        olecmd.ExecuteNonQuery()
                                        olecmd.CommandText = CallerVerifier.GetString2(-1144349263)
                                        ' um comes from the OleDb follow-up query and is linked to
                                        ' am by the last statement.
                                        Dim um As Integer = CInt(olecmd.ExecuteScalar())
                                        xcmd3 = CallerVerifier.GetString2(-1143509536) & um.ToString & CallerVerifier.GetString2(-1144132016) & am.ToString & CallerVerifier.GetString2(-1144100262)
                                        olecmd.CommandText = xcmd3
                                        olecmd.ExecuteNonQuery()
                                    End If

                                End If
                            Next
                        Catch ex As Exception
                            ' Loop failures are reported without ending the transaction, so the
                            ' commit prompt below still applies to the rows already written.
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1143509347) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        End Try
                    End If
                    ' Only Yes commits; after a commit with a mapped quantity column,
                    ' AppHost.AppHost.LocalReviewForm opens in place of the SqlClient branch's
                    ' review form.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        oletran.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If SearchBox.EditValue > 0 Then
                            AppHost.AppHost.LocalReviewForm.Show(Me)
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143509598)), TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        oletran.Rollback()
                    End If

                Catch ex As Exception
                    ' Errors outside the row loop, Commit included, roll back oletran.
                    oletran.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143509399) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End Try
            End If
        Catch ex As Exception
            ' Catches failures from the checks, the prompts or opening a connection. When Open
            ' throws, no transaction exists yet, so nothing is rolled back.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143509403) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
End Class
