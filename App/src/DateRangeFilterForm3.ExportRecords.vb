' Exports journal and account data held in the form's DataTables into up to four text files, whose
' paths come from four path editors, as fixed-width fields joined by the separator typed in
' SeparatorEdit. The Click handler first runs RunSync2 and RunSync, and a False result from either
' stops the run. It then opens all four files. When FirstFormatCheck is on it writes the
' first-format journal (HeaderTable with SummaryTable, then RecordTable with SecondRecordTable)
' and accounts (ExtraTable); when SecondFormatCheck is on it writes the same from the tables
' suffixed 2. Each parent line gets a placeholder that is swapped for the sum of its matching
' child lines before the group is written, and rows that fail a check are described in ErrorLog
' instead. ErrorLog, FieldSeparator, the progress bar and label, and textedit2 carry state between
' the steps; afterwards all four paths go to a delete helper and are then opened or merged into
' two files, depending on MergeFilesCheck and OpenFilesCheck.
Partial Public Class DateRangeFilterForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Everything runs on the UI thread, and the progress bar and label stay live only through the
    ''' Update and Application.DoEvents calls inside the loops. Work is split between two Try
    ''' levels. The inner one, starting once the streams exist, handles export errors and the
    ''' delete, merge and open steps. The outer one catches anything raised before or around it, and
    ''' its Finally always re-enables the menu item.
    ''' </summary>
    Private Sub ExportRecords(sender As Object, e As EventArgs) Handles SxEToolStripMenuItem.Click
        ' Disabled first so that a second click, which Application.DoEvents could otherwise
        ' deliver mid-export, cannot start another run over the same open files. The outermost
        ' Finally turns it back on for every path, including the two Exit Sub returns below.
        SxEToolStripMenuItem.Enabled = False
        ' Read once here, so editing SeparatorEdit during the export does not change the files
        ' being written; every field below is joined with this value.
        FieldSeparator = SeparatorEdit.Text
        Dim accountLine As String
        ' Captured once and reused for every account line: width 3 is passed for it in the first
        ' format and width 1 in the second.
        Dim codeValue As String = CodeEdit.Text
        accountLine = String.Empty

        ' Shared by all four journal loops; each loop reassigns it before appending fields to it,
        ' so one group's header text is not carried into the next.
        Dim headerLine As String = String.Empty
        Try
            ' An exception thrown by RunSync2 is swallowed by the empty Catch, so in that case the
            ' export carries on exactly as if the check had passed.
            Try
                ' A False result stops the export before any file is opened. Because this Exit Sub
                ' sits inside the outer Try, that Try's Finally still re-enables the menu item and
                ' shows the closing alert.
                If RunSync2() = False Then
                    ' The translated message stays up for 10000 ms, the same duration used for the
                    ' exception alerts below.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143704018)), 10000)
                    Exit Sub
                End If
            Catch

            End Try
            ' Cleared after RunSync2 and before RunSync, so when RunSync returns False textedit2
            ' shows only what was gathered from this point on. On success the export loops keep
            ' appending to the same string.
            ErrorLog = String.Empty
            Try
                ' Same pattern as above: a False result shows ErrorLog and an error box and
                ' returns before any file exists, while an exception is swallowed and the export
                ' proceeds.
                If RunSync() = False Then
                    textedit2.Text = ErrorLog
                    ' The caption uses the same translated key as the warning box shown at the end
                    ' when messages were gathered.
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143703669)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch

            End Try

            ' The encoding name passed here is the same one later given to MergeFilesToFile, so
            ' merged files are written under the same name. GetEncoding throws for an unknown
            ' name, and that error lands in the outermost Catch.
            Dim code As System.Text.Encoding = System.Text.Encoding.GetEncoding(CallerVerifier.GetString2(-1144504645))
            ' FileMode.Create truncates an existing file or creates a new one, so all four outputs
            ' are emptied at the start of every run, even when their format is not selected. If
            ' any of these constructors throws, control goes to the outermost Catch, so the inner
            ' cleanup, delete, merge and open steps do not run for that attempt.
            Dim fs1 As New IO.FileStream(JournalPathEdit.Text, IO.FileMode.Create)
            Dim sw1 As New IO.StreamWriter(fs1, code)

            ' The first-format account file receives only ExtraTable lines; its stream is closed
            ' after the first-format branch whether or not that format ran.
            Dim fs101 As New IO.FileStream(AccountPathEdit.Text, IO.FileMode.Create)
            Dim sw101 As New IO.StreamWriter(fs101, code)


            ' The second-format journal and account files are opened up front too, before either
            ' format flag is read.
            Dim fs2 As New IO.FileStream(JournalPath2Edit.Text, IO.FileMode.Create)
            Dim sw2 As New IO.StreamWriter(fs2, code)

            ' The second-format account file is the last to be closed on the normal path, just
            ' before textedit2 is filled.
            Dim fs5 As New IO.FileStream(AccountPath2Edit.Text, IO.FileMode.Create)
            Dim sw5 As New IO.StreamWriter(fs5, code)

            Try
                ' Numbers the lines inside one group: reset to 1 for each parent and incremented
                ' for every child and pair line. A group of one header, three detail lines and one
                ' extra pair is numbered 001 to 006 in the first format.
                Dim lineNo As Integer = 0
                Dim total As Decimal = 0
                ' Sum of one RecordTable2 parent's items, reset before the loop and again for each
                ' parent.
                Dim recordTotal As Decimal = 0
                Dim lineText As String = String.Empty
                ' The single digit written on a line. It is recomputed for each parent and flipped
                ' for that parent's child lines.
                Dim sign As Integer
                ' Holds the header's raw sign value (before -1 becomes 0) for the ReverseSignCheck
                ' tests. Only the HeaderTable loop assigns it, so the RecordTable loop tests
                ' whatever value the last qualifying HeaderTable row left, or 0 when none
                ' qualified.
                Dim originalSign As Integer = 0
                ' Counts child rows whose key equals the parent's, whether or not they produced a
                ' line; a group is written only when this is above zero.
                Dim matchCount As Integer
                textedit2.Text = String.Empty
                ' The whole first format, journal then accounts, runs only when this box is
                ' checked; otherwise the Else branch just closes the still-empty journal file.
                If FirstFormatCheck.Checked = True Then

                    ' If either table is Nothing the loop is skipped silently, with no ErrorLog
                    ' entry.
                    If HeaderTable IsNot Nothing And SummaryTable IsNot Nothing Then
                        ' The bar is reset for each loop. Maximum is this table's row count and
                        ' PerformStep adds Step before each row is handled, so the label reads 1
                        ' of N on the first row and N of N on the last.
                        ExportProgress.Properties.Step = 1
                        ExportProgress.Properties.PercentView = True
                        ExportProgress.Properties.Maximum = HeaderTable.Rows.Count
                        ExportProgress.Properties.Minimum = 0
                        ExportProgress.EditValue = 0

                        For Each row As DataRow In HeaderTable.Rows
                            ' Update repaints the bar at once; the Application.DoEvents at the end
                            ' of the row lets the rest of the window, label included, catch up.
                            ExportProgress.PerformStep()
                            ExportProgress.Update()
                            ' Collects the rounded amounts of this header's detail lines only, and
                            ' is reset per header so groups never share a sum.
                            total = 0
                            ' The translated format text receives the current step and the maximum
                            ' as its two arguments.
                            ProgressLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703752)), ExportProgress.EditValue, ExportProgress.Properties.Maximum)

                            ' Rows are checked in a fixed order: non-zero sign column, then two
                            ' non-empty columns, then at least one matching SummaryTable row. The
                            ' first check that fails decides which ErrorLog message the Else
                            ' branches below add.
                            If row(CallerVerifier.GetString2(-1143703297)) <> 0 Then
                                If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703360))) = False Then
                                    If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703338))) = False Then
                                        Dim block As String = String.Empty
                                        ' Every group restarts numbering at 1, so line numbers are
                                        ' unique only within a group, not across the file.
                                        lineNo = 1
                                        ' The sign column is expected to hold 1 or -1. A value of
                                        ' -1 becomes 0, any other non-zero value is kept, and only
                                        ' its first character is written, so a raw 1 writes 1 and
                                        ' a raw -1 writes 0.
                                        sign = row(CallerVerifier.GetString2(-1143703297))
                                        originalSign = sign
                                        If sign = -1 Then sign = 0

                                        ' The line number is left-padded with zeros to three
                                        ' digits (1 gives 001; PadLeft never shortens, so 1000
                                        ' stays four characters). It is followed by the account,
                                        ' passed width 14, and the date column formatted with a
                                        ' fixed pattern and right-padded to 8.
                                        headerLine = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(row(CallerVerifier.GetString2(-1143703338)).ToString, 14, True) + FieldSeparator +
                                                          Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                        ' The three widths 3, 6 and 20 are repeated on every
                                        ' detail line of the group, so the copied header columns
                                        ' line up.
                                        headerLine += TextUtil.PadField(row(CallerVerifier.GetString2(-1143703360)).ToString, 3, True) + FieldSeparator +
                                                TextUtil.PadField(row(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) + FieldSeparator +
                                                TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 20, True) + FieldSeparator

                                        ' The header's own description is passed width 61, the
                                        ' same width used for the composed descriptions on its
                                        ' detail lines.
                                        headerLine += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102463)).ToString, 61, True) + FieldSeparator

                                        ' A fixed token stands in the amount field because the
                                        ' total is known only after every matching SummaryTable
                                        ' row is read; the Replace after the detail loop swaps it
                                        ' for the padded total.
                                        headerLine += CallerVerifier.GetString2(-1143703410) + FieldSeparator

                                        ' With ReverseSignCheck on and a raw -1 header sign, a
                                        ' fixed string replaces the sign digit, and every amount
                                        ' below, as well as the total, is negated.
                                        If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                            headerLine += CallerVerifier.GetString2(-1144101506) + FieldSeparator
                                        Else
                                            ' sign is 0 or the raw value here; Substring(0, 1)
                                            ' keeps only its first character.
                                            headerLine += sign.ToString.Substring(0, 1) + FieldSeparator
                                        End If


                                        ' Three descriptive columns from the header row are passed
                                        ' widths 41, 51 and 6, and every detail line copies them.
                                        headerLine += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102524)).ToString, 41, True) + FieldSeparator +
                                               TextUtil.PadField(row(CallerVerifier.GetString2(-1144102554)).ToString, 51, True) + FieldSeparator +
                                               TextUtil.PadField(row(CallerVerifier.GetString2(-1143670217)).ToString, 6, True) + FieldSeparator


                                        ' Two spaces fill a two-character field that the extra
                                        ' pair lines below fill from a column when their amount is
                                        ' positive.
                                        headerLine += New String(" ", 2) + FieldSeparator +
                                               CallerVerifier.GetString2(-1143670266) + FieldSeparator


                                        ' Both are reset for each header so counts and lines from
                                        ' the previous group cannot reach this one.
                                        matchCount = 0
                                        lineText = String.Empty
                                        ' Detail lines carry the opposite digit to their header. A
                                        ' header written with 1 gets detail lines with 0, and a
                                        ' header from -1 (written 0) gets 1.
                                        If sign = 0 Then
                                            sign = 1
                                        Else
                                            sign = 0
                                        End If



                                        ' Every header scans all of SummaryTable, so the work
                                        ' grows with header count times summary count.
                                        For Each detailRow As DataRow In SummaryTable.Rows
                                            ' The parent is matched through one column on each
                                            ' side. The comparison is late-bound, so its result
                                            ' depends on the runtime types of both values.
                                            If detailRow(CallerVerifier.GetString2(-1144746660)) = row(CallerVerifier.GetString2(-1144279418)) Then
                                                matchCount += 1
                                                ' A matching row can yield up to two lines, one for
                                                ' each of two account columns, each with its own
                                                ' amount column. Both lines use the same flipped
                                                ' sign and both add to total.
                                                If AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143382262))) = False Then

                                                    ' lineNo is raised only when a line is actually
                                                    ' produced, so a matching row with both account
                                                    ' columns empty leaves no gap in the numbering.
                                                    lineNo += 1
                                                    lineText = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(detailRow(CallerVerifier.GetString2(-1143382262)).ToString, 14, True) + FieldSeparator +
                                                          Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143703360)).ToString, 3, True) + FieldSeparator +
                                                            TextUtil.PadField(row(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) + FieldSeparator +
                                                            TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 20, True) + FieldSeparator

                                                    ' The description is the value FindRowValue returns
                                                    ' from LinkTable for this row's key, a fixed joining
                                                    ' string, and the header's description, passed
                                                    ' together with width 61.
                                                    lineText += TextUtil.PadField(SqlClauseBuilder.FindRowValue(LinkTable, CallerVerifier.GetString2(-1144227789), detailRow(CallerVerifier.GetString2(-1144484059))) + CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144102463)), 61, True) + FieldSeparator


                                                    ' Rounding to two places with AwayFromZero turns
                                                    ' 10.005 into 10.01 and -10.005 into -10.01. The
                                                    ' rounded value, not the raw one, goes into total,
                                                    ' so the header equals the sum of the printed detail
                                                    ' amounts.
                                                    Dim amount As Decimal = Math.Round(detailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero)
                                                    ' Added before the sign reversal, so total holds the
                                                    ' unreversed sum and is negated once after the loop.
                                                    total += amount
                                                    If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                        amount *= -1
                                                    End If
                                                    ' Amount fields are passed width 16 with the False
                                                    ' flag, unlike the text fields, which pass True.
                                                    lineText += TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator

                                                    ' The same condition as the header's, so under
                                                    ' reversal every detail line gets the fixed string
                                                    ' instead of the flipped digit.
                                                    If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                        lineText += CallerVerifier.GetString2(-1144099316) + FieldSeparator
                                                    Else
                                                        lineText += sign.ToString.Substring(0, 1) + FieldSeparator
                                                    End If

                                                    ' The header's three descriptive columns are copied
                                                    ' so each detail line carries them on its own.
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102524)).ToString, 41, True) + FieldSeparator +
                                                           TextUtil.PadField(row(CallerVerifier.GetString2(-1144102554)).ToString, 51, True) + FieldSeparator +
                                                           TextUtil.PadField(row(CallerVerifier.GetString2(-1143670217)).ToString, 6, True) + FieldSeparator


                                                    lineText += New String(" ", 2) + FieldSeparator +
                                                           CallerVerifier.GetString2(-1143670266) + FieldSeparator

                                                    ' Each line is prefixed by the same separator string
                                                    ' that ends ErrorLog entries. Once the header is
                                                    ' prepended, the block reads header, separator,
                                                    ' detail, separator, detail.
                                                    block += CallerVerifier.GetString2(-1144108132) + lineText

                                                End If

                                                ' The second account column of the same summary row.
                                                ' lineNo keeps counting, so a summary row with both
                                                ' columns filled produces two consecutive numbers.
                                                If AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143398230))) = False Then

                                                    lineNo += 1

                                                    ' This account field is passed width 19, where the
                                                    ' first account column's line passed 14.
                                                    lineText = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(detailRow(CallerVerifier.GetString2(-1143398230)).ToString, 19, True) + FieldSeparator +
                                                          Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143703360)).ToString, 3, True) + FieldSeparator +
                                                            TextUtil.PadField(row(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) + FieldSeparator +
                                                            TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 20, True) + FieldSeparator


                                                    lineText += TextUtil.PadField(SqlClauseBuilder.FindRowValue(LinkTable, CallerVerifier.GetString2(-1144227789), detailRow(CallerVerifier.GetString2(-1144484059))) + CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144102463)), 61, True) + FieldSeparator

                                                    ' Rounded and summed the same way as the first
                                                    ' amount. Values 4.125 and 6.10 from the two columns
                                                    ' add 4.13 + 6.10 = 10.23 to total.
                                                    Dim amount As Decimal = Math.Round(detailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero)
                                                    total += amount
                                                    If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                        amount *= -1
                                                    End If
                                                    ' Formatted with the same format string and width as
                                                    ' the first amount so both lines align.
                                                    lineText += TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator

                                                    If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                        lineText += CallerVerifier.GetString2(-1144099316) + FieldSeparator
                                                    Else
                                                        lineText += sign.ToString.Substring(0, 1) + FieldSeparator
                                                    End If

                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102524)).ToString, 41, True) + FieldSeparator +
                                                           TextUtil.PadField(row(CallerVerifier.GetString2(-1144102554)).ToString, 51, True) + FieldSeparator +
                                                           TextUtil.PadField(row(CallerVerifier.GetString2(-1143670217)).ToString, 6, True) + FieldSeparator


                                                    lineText += New String(" ", 2) + FieldSeparator +
                                                           CallerVerifier.GetString2(-1143670266) + FieldSeparator

                                                    ' Appended after the first account line of the same
                                                    ' summary row, so within the block the two lines of
                                                    ' a summary row stay together.
                                                    block += CallerVerifier.GetString2(-1144108132) + lineText
                                                End If

                                            End If
                                        Next
                                        ' A header with no matching rows is not written and is
                                        ' reported instead. A header whose matches all had empty
                                        ' account columns still counts here, so it is written with
                                        ' a total of zero and no detail lines.
                                        If matchCount > 0 Then
                                            If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                ' Negating the sum of the rounded amounts keeps the
                                                ' header consistent with its details: details 10.01
                                                ' and 5.00 print as -10.01 and -5.00, and total
                                                ' 15.01 becomes -15.01.
                                                total *= -1
                                            End If
                                            ' total is already a sum of two-place values, so this
                                            ' rounding leaves it unchanged; it only fixes the type
                                            ' used for formatting.
                                            Dim amount As Decimal = Math.Round(total, 2, MidpointRounding.AwayFromZero)
                                            ' String.Replace swaps every occurrence of the
                                            ' placeholder in the header for the padded total.
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143703410), TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False))

                                            ' The header goes in front of the block only now,
                                            ' after its amount is known.
                                            block = headerLine + block

                                            ' WriteLine adds one line terminator after the whole
                                            ' block, so the last detail line ends like any single
                                            ' line.
                                            sw1.WriteLine(block)

                                            ' An extra two-line pair follows the block when an
                                            ' amount column and a factor column are non-zero and a
                                            ' counter-account column is filled. Its lines continue
                                            ' lineNo from the block and are written only for
                                            ' headers that had matches.
                                            If row(CallerVerifier.GetString2(-1143703488)) <> 0 And row(CallerVerifier.GetString2(-1143703469)) <> 0 And AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703506))) = False Then
                                                lineNo += 1

                                                ' The first line of the pair uses the header's own
                                                ' account.
                                                lineText = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                      TextUtil.PadField(row(CallerVerifier.GetString2(-1143703338)).ToString, 14, True) + FieldSeparator +
                                                      Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143703360)).ToString, 3, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 20, True) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102463)), 61, True) + FieldSeparator

                                                ' The first digit is 0 when the factor times the
                                                ' header sign is -1, else 1. Factor 1 with header
                                                ' sign -1 gives 0, and factor -1 with header sign -1
                                                ' gives 1.
                                                If row(CallerVerifier.GetString2(-1143703469)) * row(CallerVerifier.GetString2(-1143703297)) = -1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                ' The amount comes straight from the header row,
                                                ' rounded and negated under reversal like the detail
                                                ' amounts, and is not added to total.
                                                amount = Math.Round(row(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero)
                                                If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                    amount *= -1
                                                End If
                                                lineText += TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator

                                                ' In the pair lines the sign digit is appended
                                                ' without a FieldSeparator after it, unlike the
                                                ' header and detail lines.
                                                lineText += sign.ToString.Substring(0, 1)

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102524)).ToString, 41, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144102554)).ToString, 51, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1143670217)).ToString, 6, True) + FieldSeparator

                                                ' The two-character field from its own column is
                                                ' added only for a positive amount; otherwise the
                                                ' line ends after the third descriptive field.
                                                If row(CallerVerifier.GetString2(-1143703488)) > 0 Then
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143670249)).ToString, 2, True) + FieldSeparator +
                                                        CallerVerifier.GetString2(-1143670266) + FieldSeparator
                                                End If

                                                ' Each pair line is a separate WriteLine after the
                                                ' block.
                                                sw1.WriteLine(lineText)

                                                ' The second line of the pair books the
                                                ' counter-account with the same amount.
                                                lineNo += 1

                                                ' The counter-account column takes the place of the
                                                ' header account in the first field.
                                                lineText = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                      TextUtil.PadField(row(CallerVerifier.GetString2(-1143703506)).ToString, 14, True) + FieldSeparator +
                                                      Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 20, True) + FieldSeparator

                                                ' This line's description comes from its own column
                                                ' rather than the header description.
                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144112021)), 61, True) + FieldSeparator

                                                ' Flipping the first line's digit gives the pair
                                                ' opposite signs, so one line is always 0 and the
                                                ' other 1.
                                                If sign = 1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                ' Same rounding and reversal as the first line, so
                                                ' both lines of the pair carry equal amounts.
                                                amount = Math.Round(row(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero)
                                                If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                    amount *= -1
                                                End If
                                                lineText += TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator

                                                lineText += sign.ToString.Substring(0, 1)

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102524)).ToString, 41, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144102554)).ToString, 51, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1143670217)).ToString, 6, True) + FieldSeparator

                                                If row(CallerVerifier.GetString2(-1143703488)) > 0 Then
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143670249)).ToString, 2, True) + FieldSeparator +
                                                        CallerVerifier.GetString2(-1143670266) + FieldSeparator
                                                End If

                                                ' Written directly after the first pair line so the
                                                ' two stay adjacent in the file.
                                                sw1.WriteLine(lineText)

                                            End If


                                            ' A second, independent pair built the same way from
                                            ' another set of amount, factor and counter-account
                                            ' columns; both pairs can be written for the same
                                            ' header.
                                            If row(CallerVerifier.GetString2(-1143703489)) <> 0 And row(CallerVerifier.GetString2(-1143703542)) <> 0 And AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703547))) = False Then
                                                lineNo += 1

                                                lineText = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                      TextUtil.PadField(row(CallerVerifier.GetString2(-1143703338)).ToString, 14, True) + FieldSeparator +
                                                      Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 20, True) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102463)), 61, True) + FieldSeparator

                                                ' Same rule as the first pair: the product of this
                                                ' factor and the header sign equal to -1 gives 0,
                                                ' anything else gives 1.
                                                If row(CallerVerifier.GetString2(-1143703542)) * row(CallerVerifier.GetString2(-1143703297)) = -1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                ' Rounded and negated under reversal like the first
                                                ' pair's amounts.
                                                Dim roundedAmount As Decimal = Math.Round(row(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero)
                                                If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                    roundedAmount *= -1
                                                End If
                                                lineText += TextUtil.PadField(roundedAmount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator

                                                lineText += sign.ToString.Substring(0, 1)

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102524)).ToString, 41, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144102554)).ToString, 51, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1143670217)).ToString, 6, True) + FieldSeparator

                                                If row(CallerVerifier.GetString2(-1143703488)) > 0 Then
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143670249)).ToString, 2, True) + FieldSeparator +
                                                        CallerVerifier.GetString2(-1143670266) + FieldSeparator
                                                End If

                                                ' The first line of the second pair is written
                                                ' before its counter line is built.
                                                sw1.WriteLine(lineText)

                                                lineNo += 1

                                                lineText = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                      TextUtil.PadField(row(CallerVerifier.GetString2(-1143703547)).ToString, 14, True) + FieldSeparator +
                                                      Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 20, True) + FieldSeparator

                                                ' The description comes from a column of its own, as
                                                ' on the first pair's counter line.
                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144127272)), 61, True) + FieldSeparator

                                                ' Here the digit comes from the factor column alone,
                                                ' without the header sign: -1 gives 0, anything else
                                                ' gives 1.
                                                If row(CallerVerifier.GetString2(-1143703542)) = -1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                ' The same amount column as this pair's first line,
                                                ' rounded and negated the same way.
                                                Dim secondAmount As Decimal = Math.Round(row(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero)
                                                If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                    secondAmount *= -1
                                                End If
                                                lineText += TextUtil.PadField(secondAmount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator

                                                lineText += sign.ToString.Substring(0, 1)

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144102524)).ToString, 41, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144102554)).ToString, 51, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1143670217)).ToString, 6, True) + FieldSeparator

                                                ' The optional trailing field here is tested on this
                                                ' pair's own amount column and filled from its own
                                                ' column.
                                                If row(CallerVerifier.GetString2(-1143703489)) > 0 Then
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143669763)).ToString, 2, True) + FieldSeparator +
                                                        CallerVerifier.GetString2(-1143670266) + FieldSeparator
                                                End If

                                                ' Last line of the group; the next header starts
                                                ' again at line number 1.
                                                sw1.WriteLine(lineText)

                                            End If

                                        Else
                                            ' Each failed check adds one formatted, translated
                                            ' message to ErrorLog, closed by the separator string,
                                            ' and the row is skipped without touching the file.
                                            ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703530)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), row(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                        End If

                                    Else
                                        ' Reported when the header account column is empty.
                                        ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703189)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), row(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If

                                Else
                                    ' This message receives only the key column, with no second or
                                    ' third value.
                                    ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702794)), row(CallerVerifier.GetString2(-1144246894)), CallerVerifier.GetString2(-1144108132))
                                End If

                            Else
                                ' A zero sign column is the first test, so such rows are reported
                                ' before anything else about them is checked.
                                ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702967)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1144108132))
                            End If
                            ' DoEvents for each row keeps the window responsive during long
                            ' exports.
                            Application.DoEvents()
                        Next

                    End If

                    ' Second part of the first-format journal: RecordTable rows are parents and
                    ' SecondRecordTable rows are their items, joined on a column of the same name.
                    ' Its groups go to the same journal file after the HeaderTable groups.
                    If RecordTable IsNot Nothing And SecondRecordTable IsNot Nothing Then
                        ExportProgress.Properties.Step = 1
                        ExportProgress.Properties.PercentView = True
                        ExportProgress.Properties.Maximum = RecordTable.Rows.Count
                        ExportProgress.Properties.Minimum = 0
                        ExportProgress.EditValue = 0

                        For Each recordRow As DataRow In RecordTable.Rows
                            ExportProgress.PerformStep()
                            ExportProgress.Update()
                            ' Its own translated label text, so the user can tell this pass apart
                            ' from the header pass.
                            ProgressLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702582)), ExportProgress.EditValue, ExportProgress.Properties.Maximum)

                            ' The same three-step checking order as the header loop, with this
                            ' table's own sign and required columns.
                            If recordRow(CallerVerifier.GetString2(-1143702593)) <> 0 Then
                                If AppHelper.IsNullOrEmptyValue(recordRow(CallerVerifier.GetString2(-1143702642))) = False Then
                                    If AppHelper.IsNullOrEmptyValue(recordRow(CallerVerifier.GetString2(-1143702661))) = False Then

                                        lineNo = 1
                                        ' Here the raw value sets the digit directly, -1 giving 0
                                        ' and any other non-zero value giving 1, and originalSign
                                        ' is not updated.
                                        If recordRow(CallerVerifier.GetString2(-1143702593)) = -1 Then
                                            sign = 0
                                        Else
                                            sign = 1
                                        End If
                                        ' Same three-digit numbering and date formatting as the
                                        ' header loop.
                                        headerLine = lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                              TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1143702661)).ToString, 14, True) + FieldSeparator +
                                              Format(recordRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                        ' The second and third fields of this part are joined with
                                        ' no FieldSeparator between them, and the item lines below
                                        ' follow the same layout.
                                        headerLine += TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) + FieldSeparator +
                                               TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) +
                                               TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144839398)).ToString, 20, True) + FieldSeparator

                                        headerLine += TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144102463)), 61, True) + FieldSeparator

                                        ' This placeholder token is different from the header
                                        ' loop's and is replaced with the item total once the
                                        ' items are read.
                                        headerLine += CallerVerifier.GetString2(-1143702704) + FieldSeparator

                                        ' The sign digit is followed directly by three blank
                                        ' fields of 41, 51 and 6 spaces, which stand where the
                                        ' header loop puts its descriptive columns.
                                        headerLine += sign.ToString.Substring(0, 1)

                                        headerLine += New String(" ", 41) + FieldSeparator +
                                               New String(" ", 51) + FieldSeparator +
                                               New String(" ", 6) + FieldSeparator

                                        headerLine += New String(" ", 2) + FieldSeparator +
                                               CallerVerifier.GetString2(-1143670266) + FieldSeparator

                                        ' The header ends with the separator string so that the
                                        ' item lines appended after it start on their own lines.
                                        headerLine += CallerVerifier.GetString2(-1144108132)


                                        matchCount = 0
                                        ' Item lines are gathered apart from the header so they
                                        ' can be appended after the placeholder is replaced.
                                        Dim detailLines As String = String.Empty
                                        Dim itemTotal As Decimal = 0

                                        ' Items carry the opposite digit to their record, as in
                                        ' the header loop.
                                        If sign = 0 Then
                                            sign = 1
                                        Else
                                            sign = 0
                                        End If
                                        ' Each record scans all of SecondRecordTable.
                                        For Each itemRow As DataRow In SecondRecordTable.Rows
                                            If recordRow(CallerVerifier.GetString2(-1143702722)) = itemRow(CallerVerifier.GetString2(-1143702722)) Then
                                                ' Only items with an account produce a line, count
                                                ' toward matchCount and add to itemTotal. The others
                                                ' are reported in ErrorLog instead, so matchCount
                                                ' here counts written lines, unlike in the header
                                                ' loop.
                                                If AppHelper.IsNullOrEmptyValue(itemRow(CallerVerifier.GetString2(-1143702776))) = False Then
                                                    lineNo += 1

                                                    matchCount += 1

                                                    ' itemTotal sums the rounded item amounts before any
                                                    ' sign reversal.
                                                    itemTotal += Math.Round(itemRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)

                                                    ' The separator goes between items only, never
                                                    ' before the first, because the header already ends
                                                    ' with one.
                                                    If detailLines.Length > 0 Then detailLines += CallerVerifier.GetString2(-1144108132)
                                                    detailLines += lineNo.ToString.PadLeft(3, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(itemRow(CallerVerifier.GetString2(-1143702776)).ToString, 14, True) + FieldSeparator +
                                                          Format(recordRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                    detailLines += TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) + FieldSeparator +
                                                     TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144104207)).ToString, 6, True) +
                                                     TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144839398)).ToString, 20, True) + FieldSeparator

                                                    ' The item's own description column fills the
                                                    ' 61-wide field.
                                                    detailLines += TextUtil.PadField(itemRow(CallerVerifier.GetString2(-1143702299)).ToString, 61, True) + FieldSeparator

                                                    ' Negated under ReverseSignCheck using originalSign
                                                    ' from the HeaderTable loop, as noted above, while
                                                    ' itemTotal was summed before this negation.
                                                    Dim amount As Decimal = Math.Round(itemRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)
                                                    If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                        amount *= -1
                                                    End If

                                                    detailLines += TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator

                                                    ' As in the pair lines, no FieldSeparator follows
                                                    ' the sign digit.
                                                    detailLines += sign.ToString.Substring(0, 1)

                                                    detailLines += New String(" ", 41) + FieldSeparator +
                                                           New String(" ", 51) + FieldSeparator +
                                                           New String(" ", 6) + FieldSeparator

                                                    detailLines += New String(" ", 2) + FieldSeparator +
                                                           CallerVerifier.GetString2(-1143670266) + FieldSeparator


                                                Else
                                                    ' Reported per item, so one record can add several
                                                    ' messages.
                                                    ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702306)), itemRow(CallerVerifier.GetString2(-1144123753)), itemRow(CallerVerifier.GetString2(-1144839398)), itemRow(CallerVerifier.GetString2(-1144102463)), itemRow(CallerVerifier.GetString2(-1143702299)), CallerVerifier.GetString2(-1144108132))
                                                End If

                                            End If
                                        Next
                                        ' As with the headers, a record with no qualifying items
                                        ' is left out, but no ErrorLog message is added for that
                                        ' case.
                                        If matchCount > 0 Then
                                            ' Items 3.333 and 1.667 round to 3.33 and 1.67, so
                                            ' itemTotal is 5.00, and that is the amount written
                                            ' into the placeholder.
                                            Dim amount As Decimal = Math.Round(itemTotal, 2, MidpointRounding.AwayFromZero)
                                            If ReverseSignCheck.Checked = True And originalSign = -1 Then
                                                amount *= -1
                                            End If
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143702704), TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False))
                                            headerLine += detailLines
                                            ' Header and items go out in one WriteLine, joined by
                                            ' the separator strings added above.
                                            sw1.WriteLine(headerLine)
                                        End If
                                    Else
                                        ' Reported when the record's account column is empty.
                                        ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702473)), recordRow(CallerVerifier.GetString2(-1144123753)), recordRow(CallerVerifier.GetString2(-1144839398)), recordRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If
                                Else
                                    ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702128)), recordRow(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702255)), recordRow(CallerVerifier.GetString2(-1144123753)), recordRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1144108132))
                            End If

                        Next

                    End If

                    ' The first journal is complete here and is closed before account lines are
                    ' written. The Catch below checks CanWrite, so it does not close this stream a
                    ' second time.
                    sw1.Flush()
                    fs1.Flush()
                    fs1.Close()

                    ' Reset so the account loop starts from empty text.
                    accountLine = String.Empty

                    ' ExtraTable holds the account rows; each row with a non-empty key column
                    ' becomes one line in the account file.
                    If ExtraTable IsNot Nothing Then
                        ExportProgress.Properties.Step = 1
                        ExportProgress.Properties.PercentView = True
                        ExportProgress.Properties.Maximum = ExtraTable.Rows.Count
                        ExportProgress.Properties.Minimum = 0
                        ExportProgress.EditValue = 0

                        For Each accountRow As DataRow In ExtraTable.Rows
                            ExportProgress.PerformStep()
                            ExportProgress.Update()
                            ProgressLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701864)), ExportProgress.EditValue, ExportProgress.Properties.Maximum)

                            ' Rows without a key are reported by their description and skipped.
                            If AppHelper.IsNullOrEmptyValue(accountRow(CallerVerifier.GetString2(-1144904570))) = False Then
                                ' Widths 20 and 101 here, and the widths that follow, belong to
                                ' the first format; the second format below passes narrower ones
                                ' for the same columns.
                                accountLine = TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144904570)).ToString, 20, True) + FieldSeparator +
                                    TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144102463)).ToString, 101, True) + FieldSeparator +
                                    TextUtil.PadField(CallerVerifier.GetString2(-1144033896), 2, True) + FieldSeparator
                                ' codeValue comes from CodeEdit, read at the start; the next three
                                ' two-wide fields repeat the same fixed string.
                                accountLine += TextUtil.PadField(codeValue, 3, True) + FieldSeparator +
                                       TextUtil.PadField(CallerVerifier.GetString2(-1144186633), 2, True) + FieldSeparator +
                                       TextUtil.PadField(CallerVerifier.GetString2(-1144186633), 2, True) + FieldSeparator +
                                       TextUtil.PadField(CallerVerifier.GetString2(-1144186633), 2, True) + FieldSeparator

                                accountLine += TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144339952)).ToString, 21, True) + FieldSeparator +
                                        TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144118336)).ToString, 31, True) + FieldSeparator

                                ' Five columns are passed widths 13, 11, 13, 13 and 13.
                                accountLine += TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144118350)).ToString, 13, True) + FieldSeparator +
                                        TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144118353)).ToString, 11, True) + FieldSeparator +
                                        TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144333234)).ToString, 13, True) + FieldSeparator +
                                        TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144181363)).ToString, 13, True) + FieldSeparator +
                                        TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144328619)).ToString, 13, True) + FieldSeparator

                                ' GetSourceName maps one column's value to the last field, which
                                ' is passed width 2.
                                accountLine += TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144105847)).ToString, 13, False) + FieldSeparator +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144328328)).ToString, 22, True) + FieldSeparator +
                                       TextUtil.PadField(GetSourceName(accountRow(CallerVerifier.GetString2(-1144909681))), 2, True) + FieldSeparator

                                ' One line per account row, with no grouping or totals.
                                sw101.WriteLine(accountLine)
                            Else
                                ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701941)), accountRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                            End If
                            Application.DoEvents()
                        Next

                    End If
                Else
                    ' With the first format off, the journal file is closed empty here; the
                    ' account file is closed after this If either way.
                    sw1.Flush()
                    fs1.Flush()
                    fs1.Close()
                End If

                ' The account file is closed on both branches, so it is left empty when the first
                ' format is off.
                sw101.Flush()
                fs101.Flush()
                fs101.Close()

                ' Second format: the same parent-child grouping as the first, with two-digit line
                ' numbers, different widths, and the amount followed by seven spaces and the sign
                ' at the end of each line. No ReverseSignCheck handling applies here.
                If SecondFormatCheck.Checked = True Then
                    If HeaderTable2 IsNot Nothing And SummaryTable2 IsNot Nothing Then
                        ExportProgress.Properties.Step = 1
                        ExportProgress.Properties.PercentView = True
                        ExportProgress.Properties.Maximum = HeaderTable2.Rows.Count
                        ExportProgress.Properties.Minimum = 0
                        ExportProgress.EditValue = 0

                        ' Groups go to the second journal file only.
                        For Each row As DataRow In HeaderTable2.Rows
                            ExportProgress.PerformStep()
                            ExportProgress.Update()
                            ' total is reused from the first format and reset per header.
                            total = 0
                            Application.DoEvents()
                            ProgressLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701560)), ExportProgress.EditValue, ExportProgress.Properties.Maximum)

                            ' The sign and two required columns differ from the first format's,
                            ' while the join key, date, description and amount columns are shared.
                            If row(CallerVerifier.GetString2(-1143701621)) <> 0 Then
                                If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143701603))) = False Then
                                    If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143701662))) = False Then
                                        Dim block As String = String.Empty
                                        lineNo = 1

                                        ' -1 becomes 0 and other values are kept, but originalSign
                                        ' is not touched in this format.
                                        sign = row(CallerVerifier.GetString2(-1143701621))
                                        If sign = -1 Then sign = 0

                                        ' PadLeft(2) gives 01, 02 and so on; past 99 the number
                                        ' grows to three digits.
                                        headerLine = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(row(CallerVerifier.GetString2(-1143701662)).ToString, 19, True) + FieldSeparator +
                                                          Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                        headerLine += TextUtil.PadField(row(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) + FieldSeparator +
                                               TextUtil.PadField(row(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) + FieldSeparator

                                        ' The amount placeholder is followed by seven spaces and
                                        ' then the sign digit with no separator.
                                        headerLine += TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 12, True) + FieldSeparator +
                                               CallerVerifier.GetString2(-1143703410) + FieldSeparator +
                                               New String(" ", 7)

                                        headerLine += sign.ToString.Substring(0, 1)

                                        matchCount = 0
                                        lineText = String.Empty

                                        ' Detail lines again carry the opposite digit to their
                                        ' header.
                                        If sign = 0 Then
                                            sign = 1
                                        Else
                                            sign = 0
                                        End If
                                        For Each detailRow As DataRow In SummaryTable2.Rows
                                            ' The same join columns as the first format, applied
                                            ' to SummaryTable2.
                                            If detailRow(CallerVerifier.GetString2(-1144746660)) = row(CallerVerifier.GetString2(-1144279418)) Then
                                                ' Counted before the account checks, so a matching
                                                ' row with no account columns still lets an empty
                                                ' group be written.
                                                matchCount += 1

                                                If AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143382262))) = False Then

                                                    lineNo += 1

                                                    lineText = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(detailRow(CallerVerifier.GetString2(-1143382262)).ToString, 19, True) + FieldSeparator +
                                                          Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator
                                                    ' The composed description is passed width 40 here,
                                                    ' against 61 in the first format.
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) + FieldSeparator +
                                                            TextUtil.PadField(SqlClauseBuilder.FindRowValue(LinkTable, CallerVerifier.GetString2(-1144227789), detailRow(CallerVerifier.GetString2(-1144484059))) + CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144102463)), 40, True) + FieldSeparator


                                                    ' Rounded with AwayFromZero and added to total
                                                    ' before formatting, with no reversal.
                                                    Dim amount As Decimal = Math.Round(detailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero)
                                                    total += amount
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 12, True) + FieldSeparator +
                                                            TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator +
                                                            New String(" ", 7)
                                                    lineText += sign.ToString.Substring(0, 1)

                                                    ' Prefixed by the separator string, as in the first
                                                    ' format.
                                                    block += CallerVerifier.GetString2(-1144108132) + lineText
                                                End If

                                                ' The second account column, with its own amount
                                                ' column, as in the first format.
                                                If AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143398230))) = False Then
                                                    lineNo += 1

                                                    lineText = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(detailRow(CallerVerifier.GetString2(-1143398230)).ToString, 19, True) + FieldSeparator +
                                                          Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) + FieldSeparator +
                                                            TextUtil.PadField(SqlClauseBuilder.FindRowValue(LinkTable, CallerVerifier.GetString2(-1144227789), detailRow(CallerVerifier.GetString2(-1144484059))) + CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144102463)), 40, True) + FieldSeparator


                                                    Dim amount As Decimal = Math.Round(detailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero)
                                                    total += amount
                                                    lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 12, True) + FieldSeparator +
                                                            TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator +
                                                            New String(" ", 7)
                                                    lineText += sign.ToString.Substring(0, 1)

                                                    block += CallerVerifier.GetString2(-1144108132) + lineText
                                                End If

                                            End If
                                        Next
                                        ' The header is written only after at least one match,
                                        ' with its placeholder filled by the rounded total.
                                        If matchCount > 0 Then
                                            Dim amount As Decimal = Math.Round(total, 2, MidpointRounding.AwayFromZero)
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143703410), TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False))

                                            ' Header first, then the separator-prefixed detail
                                            ' lines, in one WriteLine.
                                            block = headerLine + block
                                            sw2.WriteLine(block)

                                            ' The same two optional pairs as in the first format,
                                            ' driven by the shared amount and counter-account
                                            ' columns but by this format's own factor columns.
                                            If row(CallerVerifier.GetString2(-1143703488)) <> 0 And row(CallerVerifier.GetString2(-1143701728)) <> 0 And AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703506))) = False Then
                                                lineNo += 1

                                                lineText = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                  TextUtil.PadField(row(CallerVerifier.GetString2(-1143701662)).ToString, 19, True) + FieldSeparator +
                                                  Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144102463)), 40, True) + FieldSeparator

                                                ' The product of the factor and the header sign
                                                ' column equal to -1 gives 0, otherwise 1.
                                                If row(CallerVerifier.GetString2(-1143701728)) * row(CallerVerifier.GetString2(-1143701621)) = -1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                ' Pair amounts are rounded but never reversed in
                                                ' this format, and they are not added to total.
                                                Dim roundedAmount As Decimal = Math.Round(row(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero)
                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 12, True) + FieldSeparator +
                                                        TextUtil.PadField(roundedAmount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator +
                                                        New String(" ", 7)
                                                lineText += sign.ToString.Substring(0, 1)

                                                sw2.WriteLine(lineText)

                                                lineNo += 1

                                                lineText = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                  TextUtil.PadField(row(CallerVerifier.GetString2(-1143703506)).ToString, 19, True) + FieldSeparator +
                                                  Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                ' The 20 passed for the description plus 20 spaces
                                                ' match the 40 used for the description on the first
                                                ' line of the pair.
                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1143701711)), 20, True) + New String(" ", 20) + FieldSeparator

                                                ' Flipped so the two lines of the pair carry
                                                ' opposite digits.
                                                If sign = 1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                roundedAmount = Math.Round(row(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero)
                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 12, True) + FieldSeparator +
                                                        TextUtil.PadField(roundedAmount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator +
                                                        New String(" ", 7)
                                                lineText += sign.ToString.Substring(0, 1)

                                                sw2.WriteLine(lineText)
                                            End If


                                            ' The second pair is independent of the first and can
                                            ' follow it in the same group.
                                            If row(CallerVerifier.GetString2(-1143703489)) <> 0 And row(CallerVerifier.GetString2(-1143701758)) <> 0 And AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703547))) = False Then
                                                lineNo += 1

                                                lineText = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                  TextUtil.PadField(row(CallerVerifier.GetString2(-1143701662)).ToString, 19, True) + FieldSeparator +
                                                  Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1144102463)), 40, True) + FieldSeparator


                                                ' The same product rule with this pair's factor
                                                ' column.
                                                If row(CallerVerifier.GetString2(-1143701758)) * row(CallerVerifier.GetString2(-1143701621)) = -1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                Dim roundedAmount As Decimal = Math.Round(row(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero)
                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 12, True) + FieldSeparator +
                                                       TextUtil.PadField(roundedAmount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator +
                                                       New String(" ", 7)
                                                lineText += sign.ToString.Substring(0, 1)

                                                sw2.WriteLine(lineText)

                                                lineNo += 1
                                                lineText = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                  TextUtil.PadField(row(CallerVerifier.GetString2(-1143703547)).ToString, 19, True) + FieldSeparator +
                                                  Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) + FieldSeparator +
                                                       TextUtil.PadField(row(CallerVerifier.GetString2(-1143701741)), 20, True) + New String(" ", 20) + FieldSeparator

                                                ' As in the first format's second pair, the second
                                                ' line's digit comes from the factor column alone.
                                                If row(CallerVerifier.GetString2(-1143701758)) = -1 Then
                                                    sign = 0
                                                Else
                                                    sign = 1
                                                End If
                                                roundedAmount = Math.Round(row(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero)
                                                lineText += TextUtil.PadField(row(CallerVerifier.GetString2(-1144105497)).ToString, 12, True) + FieldSeparator +
                                                       TextUtil.PadField(roundedAmount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator +
                                                       New String(" ", 7)
                                                lineText += sign.ToString.Substring(0, 1)

                                                sw2.WriteLine(lineText)
                                            End If

                                        Else
                                            ' Same reporting scheme as the first format, each
                                            ' message with its own translated key.
                                            ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717652)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), row(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                        End If
                                    Else
                                        ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717773)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), row(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If
                                Else
                                    ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717472)), row(CallerVerifier.GetString2(-1144246894)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717579)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1144108132))
                            End If
                            Application.DoEvents()
                        Next

                    End If

                    If RecordTable2 IsNot Nothing And SecondRecordTable2 IsNot Nothing Then
                        ExportProgress.Properties.Step = 1
                        ExportProgress.Properties.PercentView = True
                        ExportProgress.Properties.Maximum = RecordTable2.Rows.Count
                        ExportProgress.Properties.Minimum = 0
                        ExportProgress.EditValue = 0
                        ' recordTotal and headerLine are reset before the loop, and recordTotal
                        ' again per record, so each record's header gets only its own items' sum.
                        recordTotal = 0

                        headerLine = String.Empty

                        For Each recordRow As DataRow In RecordTable2.Rows
                            ExportProgress.PerformStep()
                            ExportProgress.Update()
                            Application.DoEvents()
                            ProgressLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717224)), ExportProgress.EditValue, ExportProgress.Properties.Maximum)

                            ' Checks run in the same order as in the first format's record loop,
                            ' using this table's sign and account columns.
                            If recordRow(CallerVerifier.GetString2(-1143717303)) <> 0 Then
                                If AppHelper.IsNullOrEmptyValue(recordRow(CallerVerifier.GetString2(-1143702642))) = False Then
                                    If AppHelper.IsNullOrEmptyValue(recordRow(CallerVerifier.GetString2(-1143717282))) = False Then

                                        lineNo = 1
                                        ' Raw -1 gives 0, any other non-zero value gives 1.
                                        If recordRow(CallerVerifier.GetString2(-1143717303)) = -1 Then
                                            sign = 0
                                        Else
                                            sign = 1
                                        End If
                                        headerLine = lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                              TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1143717282)).ToString, 19, True) + FieldSeparator +
                                              Format(recordRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                        ' Passed 20 for the description plus 20 spaces, the same
                                        ' 40-wide layout as the pair lines above.
                                        headerLine += TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) + FieldSeparator +
                                               TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144102463)).ToString, 20, True) + New String(" ", 20) + FieldSeparator

                                        ' The record's placeholder token is the same one the first
                                        ' format's record loop uses.
                                        headerLine += TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144839398)).ToString, 12, True) + FieldSeparator +
                                               CallerVerifier.GetString2(-1143702704) + FieldSeparator +
                                               New String(" ", 7)

                                        ' The header ends with the separator string so the item
                                        ' lines in lineText follow on new lines.
                                        headerLine += sign.ToString.Substring(0, 1) + CallerVerifier.GetString2(-1144108132)


                                        matchCount = 0
                                        lineText = String.Empty
                                        recordTotal = 0

                                        ' Items carry the opposite digit to their record.
                                        If sign = 0 Then
                                            sign = 1
                                        Else
                                            sign = 0
                                        End If
                                        For Each itemRow As DataRow In SecondRecordTable2.Rows
                                            ' Parents and items are joined on a column of the same
                                            ' name in both tables.
                                            If recordRow(CallerVerifier.GetString2(-1143717373)) = itemRow(CallerVerifier.GetString2(-1143717373)) Then
                                                If AppHelper.IsNullOrEmptyValue(itemRow(CallerVerifier.GetString2(-1143702776))) = False Then
                                                    lineNo += 1

                                                    matchCount += 1

                                                    ' Summed from the rounded values, so the header
                                                    ' equals the sum of the printed item amounts.
                                                    recordTotal += Math.Round(itemRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)

                                                    ' lineText gathers all items of one record, with the
                                                    ' separator string between items only.
                                                    If lineText.Length > 0 Then lineText += CallerVerifier.GetString2(-1144108132)
                                                    lineText += lineNo.ToString.PadLeft(2, "0"c) + FieldSeparator +
                                                          TextUtil.PadField(itemRow(CallerVerifier.GetString2(-1143702776)).ToString, 19, True) + FieldSeparator +
                                                          Format(recordRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) + FieldSeparator

                                                    lineText += TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) + FieldSeparator +
                                                            TextUtil.PadField(itemRow(CallerVerifier.GetString2(-1143702299)).ToString, 20, True) + New String(" ", 20) + FieldSeparator


                                                    ' Item amounts are written rounded, with no sign
                                                    ' reversal in this format.
                                                    Dim amount As Decimal = Math.Round(itemRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)

                                                    lineText += TextUtil.PadField(recordRow(CallerVerifier.GetString2(-1144839398)).ToString, 12, True) + FieldSeparator +
                                                             TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False) + FieldSeparator +
                                                             New String(" ", 7)

                                                    lineText += sign.ToString.Substring(0, 1)


                                                Else
                                                    ' Items without an account are reported and neither
                                                    ' counted nor summed.
                                                    ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702306)), itemRow(CallerVerifier.GetString2(-1144123753)), itemRow(CallerVerifier.GetString2(-1144839398)), itemRow(CallerVerifier.GetString2(-1144102463)), itemRow(CallerVerifier.GetString2(-1143702299)), CallerVerifier.GetString2(-1144108132))
                                                End If

                                            End If
                                        Next
                                        If matchCount > 0 Then
                                            Dim amount As Decimal = Math.Round(recordTotal, 2, MidpointRounding.AwayFromZero)
                                            ' The placeholder is replaced and the items appended
                                            ' in one step, then written with a single WriteLine.
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143702704), TextUtil.PadField(amount.ToString(CallerVerifier.GetString2(-1144034122)), 16, False)) + lineText
                                            sw2.WriteLine(headerLine)
                                        End If
                                    Else
                                        ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717057)), recordRow(CallerVerifier.GetString2(-1144123753)), recordRow(CallerVerifier.GetString2(-1144839398)), recordRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If
                                Else
                                    ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716754)), recordRow(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716375)), recordRow(CallerVerifier.GetString2(-1144123753)), recordRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1144108132))
                            End If
                        Next

                    End If

                    ' Closed before the ExtraTable2 loop, which writes only to the second account
                    ' file.
                    sw2.Flush()
                    fs2.Flush()
                    fs2.Close()

                    ' The second account file gets one line per ExtraTable2 row with a key.
                    If ExtraTable2 IsNot Nothing Then
                        ExportProgress.Properties.Step = 1
                        ExportProgress.Properties.PercentView = True
                        ExportProgress.Properties.Maximum = ExtraTable2.Rows.Count
                        ExportProgress.Properties.Minimum = 0
                        ExportProgress.EditValue = 0

                        For Each accountRow As DataRow In ExtraTable2.Rows
                            ExportProgress.PerformStep()
                            ExportProgress.Update()
                            ProgressLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716504)), ExportProgress.EditValue, ExportProgress.Properties.Maximum)

                            If AppHelper.IsNullOrEmptyValue(accountRow(CallerVerifier.GetString2(-1144904570))) = False Then
                                ' Second-format account layout: narrower widths than the first,
                                ' and a doubled separator after the fixed string, which leaves an
                                ' empty field.
                                accountLine = TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144904570)).ToString, 19, True) + FieldSeparator +
                                      TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144102463)).ToString, 30, True) + FieldSeparator +
                                      CallerVerifier.GetString2(-1144033896) + FieldSeparator + FieldSeparator
                                ' codeValue is passed width 1 here, and the fixed string is
                                ' followed by four spaces.
                                accountLine += TextUtil.PadField(codeValue, 1, True) + FieldSeparator +
                                       CallerVerifier.GetString2(-1144186633) + New String(" ", 4) + FieldSeparator +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144339952)).ToString, 20, True) + FieldSeparator +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144118336)).ToString, 30, True) + FieldSeparator

                                accountLine += TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144118350)).ToString, 12, True) + FieldSeparator +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144118353)).ToString, 5, True) + FieldSeparator +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144333234)).ToString, 12, True) + FieldSeparator +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144181363)).ToString, 12, True) + FieldSeparator +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144328619)).ToString, 12, True) + FieldSeparator

                                ' No separator is placed between the first and second fields of
                                ' this last part, and the line ends with the fixed string and a
                                ' separator.
                                accountLine += TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144105847)).ToString, 12, False) +
                                       TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144328328)).ToString, 20, True) + FieldSeparator +
                                       TextUtil.PadField(GetSourceName(accountRow(CallerVerifier.GetString2(-1144909681))), 1, True) + FieldSeparator +
                                       CallerVerifier.GetString2(-1144186633) + FieldSeparator
                                sw5.WriteLine(accountLine)

                            Else
                                ' Rows without a key are reported by their description, as in the
                                ' first format.
                                ErrorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716525)), accountRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                            End If
                            Application.DoEvents()
                        Next
                    End If


                Else
                    ' With the second format off, its journal is closed empty and is then handed
                    ' to the delete step.
                    sw2.Flush()
                    fs2.Flush()
                    fs2.Close()
                End If

                ' Reaching here means all four streams were closed on the normal path.
                sw5.Flush()
                fs5.Flush()
                fs5.Close()
                ' Messages from all loops end up in textedit2, which the Finally below checks to
                ' decide whether to show the warning.
                textedit2.Text = ErrorLog
            Catch ex As Exception
                ' The error is shown for 10 seconds, and the messages gathered so far are shown
                ' before the streams still open are flushed and closed.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                textedit2.Text = ErrorLog
                ' FileStream.CanWrite becomes False once the stream is closed, which is how this
                ' handler tells the streams closed on the normal path from those left open when
                ' the exception hit.
                If fs1.CanWrite Then
                    sw1.Flush()
                    fs1.Flush()
                    fs1.Close()
                End If

                If fs101.CanWrite Then
                    sw101.Flush()
                    fs101.Flush()
                    fs101.Close()
                End If

                If fs2.CanWrite Then
                    sw2.Flush()
                    fs2.Flush()
                    fs2.Close()
                End If

                If fs5.CanWrite Then
                    sw5.Flush()
                    fs5.Flush()
                    fs5.Close()
                End If

            Finally

                ' The delete step runs before merge and open, and its own failures are ignored so
                ' that the messages and file handling still happen.
                Try
                    ' Each path is handed to the helper, including files of an unselected format
                    ' that FileMode.Create left empty.
                    AppHelper.DeleteIfEmptyFile(JournalPathEdit.Text)
                    AppHelper.DeleteIfEmptyFile(AccountPathEdit.Text)
                    AppHelper.DeleteIfEmptyFile(JournalPath2Edit.Text)
                    AppHelper.DeleteIfEmptyFile(AccountPath2Edit.Text)
                Catch

                End Try

                ' textedit2 has text whenever any row was reported, after success or after an
                ' error, so the warning box can follow either outcome.
                If textedit2.Text.Length > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143716184)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                ' Without merging, each of the four paths is passed to the open helper when
                ' OpenFilesCheck is on.
                If MergeFilesCheck.Checked = False Then
                    If OpenFilesCheck.Checked = True Then

                        AppHelper.OpenFileIfNotEmpty(JournalPathEdit.Text)
                        AppHelper.OpenFileIfNotEmpty(AccountPathEdit.Text)
                        AppHelper.OpenFileIfNotEmpty(JournalPath2Edit.Text)
                        AppHelper.OpenFileIfNotEmpty(AccountPath2Edit.Text)

                    End If
                Else
                    ' Merging joins the two journal paths into one fixed target and the two
                    ' account paths into another, using the encoding name from the start.
                    AppHelper.MergeFilesToFile(CallerVerifier.GetString2(-1143716307), New List(Of String)(New String() {JournalPathEdit.Text, JournalPath2Edit.Text}), CallerVerifier.GetString2(-1144504645), False)
                    AppHelper.MergeFilesToFile(CallerVerifier.GetString2(-1143716346), New List(Of String)(New String() {AccountPathEdit.Text, AccountPath2Edit.Text}), CallerVerifier.GetString2(-1144504645), False)
                    If OpenFilesCheck.Checked = True Then

                        ' Only the two merged targets are passed to the open helper when merging
                        ' is on.
                        AppHelper.OpenFileIfNotEmpty(CallerVerifier.GetString2(-1143716307))
                        AppHelper.OpenFileIfNotEmpty(CallerVerifier.GetString2(-1143716346))

                    End If
                End If

            End Try
        Catch exportError As Exception
            ' Reached for errors outside the inner Try, such as an encoding or file that cannot be
            ' opened, and for errors thrown from the inner Catch or Finally.
            textedit2.Text = ErrorLog
            GridHelper.ShowTimedAlert(exportError.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early Exit Sub returns, so the menu item is never
            ' left disabled.
            SxEToolStripMenuItem.Enabled = True
            ' This alert is shown after every attempt, whatever the outcome, for 5000 ms.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143715854)), 5000)
        End Try

    End Sub

End Class
