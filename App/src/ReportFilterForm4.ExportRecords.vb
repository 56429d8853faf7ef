' Exports the form's loaded data tables into two fixed-width text files from a single button
' handler. Posting-style lines built from the header, summary, account and balance tables go to
' one writer, and contact lines go to a second writer. Control first runs a table-loading step and
' a synchronising step, then opens both files. It walks the left tables and then the right tables
' in a fixed order, and finally closes the files, removes empty outputs and reports. The shared
' state is _defaultFilter, which gathers one message per rejected row, _fallbackTitle, which
' separates every field, and one record counter that runs through all posting sections of both
' sides.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ReportFilterForm4
    Inherits XtraForm

    ''' <summary>
    ''' Exports the two business areas into two fixed-width text files: posting lines go to the file
    ''' named in PathEdit, partner lines to the file named in UserNameEdit. AutoStartCheck turns the
    ''' left area on and AdvancedCheck the right one. A row that fails a check is not written; a
    ''' message for it is appended to _defaultFilter, and NotesMemo shows that text at the end.
    ''' </summary>
    Private Sub ExportRecords(sender As Object, e As EventArgs) Handles StopButton.Click
        ' The loops below call Application.DoEvents, which lets the form process clicks
        ' mid-export. Disabling the button first keeps a second click from starting another export
        ' into the same two files. The outer Finally turns it back on for every way out of this
        ' handler, including the early Exit Sub returns.
        StopButton.Enabled = False
        ' SavePathEdit's text is read once here and then placed between every padded field of
        ' every line in both files, so it works as the field separator. Editing the box while the
        ' export runs has no effect, because only this copy is used. An empty box makes the fields
        ' run together with no gap.
        _fallbackTitle = SavePathEdit.Text
        Dim lineText As String = String.Empty
        Dim headerRow As DataRow
        Dim rightHeaderRow As DataRow
        Dim headerLine As String = String.Empty
        Dim accountLine As String
        Dim accountDetailLine As String
        Dim accountRow As DataRow
        Dim rightAccountRow As DataRow
        Dim mainWriter As IO.StreamWriter
        Dim sign As Integer
        Dim detailCount As Integer
        Dim contactRow As DataRow
        Dim rightContactRow As DataRow
        Dim detailRow As DataRow
        Dim accountDetailRow As DataRow
        Dim rightDetailRow As DataRow
        Dim rightBalanceRow As DataRow
        Dim rightSign As Integer
        Dim mainStream As IO.FileStream
        Dim contactStream As IO.FileStream
        Dim accountTotal As Decimal
        Dim contactWriter As IO.StreamWriter
        Dim fileEncoding As System.Text.Encoding
        ' The contact sections use these copies of the two type codes, taken before any processing
        ' starts. The posting sections read PortEdit.Text and TimeoutEdit.Text directly each time
        ' they build a line.
        Dim leftTypeCode As String = PortEdit.Text
        Dim rightTypeCode As String = TimeoutEdit.Text
        Try
            Try
                ' A False result shows a translated alert for 10 seconds and leaves before any
                ' file is touched. The empty Catch swallows any exception from the load step, so
                ' the export then carries on with whatever tables the form already holds. Exit Sub
                ' inside this Try still runs the outer Finally, which re-enables StopButton and
                ' shows the closing alert.
                If Not LoadAndSyncTables() Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143704018)), 10000)
                    Exit Sub
                End If
            Catch
            End Try
            ' The message buffer is cleared after loading and before synchronising, so text from
            ' an earlier run never reaches NotesMemo. Every rejected row below appends one
            ' formatted message to it.
            _defaultFilter = String.Empty
            Try
                ' Like the load step, an exception thrown inside SynchronizeTables is swallowed by
                ' the empty Catch. Only an explicit False return stops the export here.
                If Not SynchronizeTables() Then
                    ' If synchronising fails, NotesMemo shows what _defaultFilter holds at this
                    ' point, which starts from the reset above. No file has been opened yet.
                    NotesMemo.Text = _defaultFilter
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143703669)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch
            End Try

            ' The encoding is resolved by name once and shared by both writers, so the two output
            ' files use the same character encoding. Encoding.GetEncoding throws for a name it
            ' doesn't know, and that exception reaches the outer Catch before either file is
            ' created.
            fileEncoding = System.Text.Encoding.GetEncoding(CallerVerifier.GetString2(-1144504645))
            ' FileMode.Create makes a new file or truncates an existing one at this path. Both
            ' outputs are therefore emptied at this point, even when no row will qualify later.
            ' The inner Finally passes both paths to DeleteIfEmptyFile for that case.
            mainStream = New IO.FileStream(PathEdit.Text, IO.FileMode.Create)
            mainWriter = New IO.StreamWriter(mainStream, fileEncoding)
            ' Both files are opened before any section runs, so the contact file is created even
            ' when only posting rows exist, and the other way round.
            contactStream = New IO.FileStream(UserNameEdit.Text, IO.FileMode.Create)
            contactWriter = New IO.StreamWriter(contactStream, fileEncoding)
            ' On success, the end of this block flushes and closes both streams. On an exception,
            ' the Catch shows the error, publishes the messages gathered so far and closes the
            ' streams. The Finally then tidies the files and shows the prompts in either case.
            Try
                ' recordNo goes up once for every header or account row on both sides, before that
                ' row is checked. A rejected row therefore still uses up a number. The counter is
                ' never reset between sections. Example: 3 left header rows and 2 left account
                ' rows give the accounts records 4 and 5, and the first right header row continues
                ' at 6. Contact rows don't use it.
                Dim recordNo As Integer = 0
                Dim detailTotal As Decimal = 0
                accountTotal = 0
                Dim contactLine As String = String.Empty

                ' Clearing the memo keeps last run's messages off screen while the export runs.
                ' Its final text is set from _defaultFilter at the end of the Try or in one of the
                ' Catch blocks.
                NotesMemo.Text = String.Empty
                recordNo = 0

                If AutoStartCheck.Checked Then
                    ' The header section runs only when both the header table and the summary
                    ' table exist. If either one is Nothing, the whole section is skipped and none
                    ' of its rows consume record numbers. Both tests are plain Nothing checks, so
                    ' the non-short-circuit And does no harm here.
                    If LeftHeaderTable IsNot Nothing And LeftSummaryTable IsNot Nothing Then

                        ' Each section resets the progress bar to step 1, sets Maximum to its own
                        ' row count and sets the value to 0. PerformStep runs before a row is
                        ' processed, so the status text counts from 1. Example: with 40 header
                        ' rows, the first status reads 1 of 40 and the last reads 40 of 40. The
                        ' next section starts the bar from zero again.
                        ImportProgress.Properties.Step = 1
                        ImportProgress.Properties.PercentView = True
                        ImportProgress.Properties.Maximum = LeftHeaderTable.Rows.Count
                        ImportProgress.Properties.Minimum = 0
                        ImportProgress.EditValue = 0

                        For Each headerRow In LeftHeaderTable.Rows
                            ' Update repaints the bar at once. Without it, the new value would
                            ' only show when the message loop next runs, at the DoEvents call at
                            ' the end of the row.
                            ImportProgress.PerformStep()
                            ImportProgress.Update()
                            ' The total is reset for each header, so the amount written into a
                            ' header line covers only the detail lines of that header.
                            detailTotal = 0
                            StatusLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703752)), ImportProgress.EditValue, ImportProgress.Properties.Maximum)
                            recordNo = recordNo + 1

                            ' Each header row passes three nested tests: its sign column is
                            ' nonzero, and two of its text columns are non-empty. Failing any one
                            ' of them skips the header and all of its detail lines, and appends
                            ' the translated message for that test, found in the matching Else
                            ' branch further down.
                            If headerRow(CallerVerifier.GetString2(-1143703297)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(headerRow(CallerVerifier.GetString2(-1143703360))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(headerRow(CallerVerifier.GetString2(-1143703338))) Then
                                        ' The raw value of the sign column is kept. The column
                                        ' tests below only tell -1 apart from every other value.
                                        sign = headerRow(CallerVerifier.GetString2(-1143703297))

                                        ' Every posting line shares one layout. The fields, in
                                        ' order, are: the DelayEdit code at width 2, the record
                                        ' number at width 9, and a column formatted with
                                        ' AccountEdit's format string and right-padded to 8. Then
                                        ' come the ThresholdEdit code at 2, fields at 30, 3, 7, 2,
                                        ' 40, 13 and 15, the PortEdit code at 1, and two 14-wide
                                        ' amount columns. With each field at its width, that is
                                        ' 160 characters plus 13 separators. PadRight only widens,
                                        ' so formatted text longer than 8 characters lengthens the
                                        ' line.
                                        headerLine = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(headerRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                        headerLine = headerLine & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143703338)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143718714)).ToString, 3, True) & _fallbackTitle
                                        headerLine = headerLine & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                        headerLine = headerLine & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                        ' The header's amount slot holds a marker string from the
                                        ' same call used in the Replace after the detail loop. It
                                        ' goes into the first amount column when the sign is -1
                                        ' and into the second otherwise. The other column is 14
                                        ' spaces. The real total is unknown until every detail row
                                        ' has been summed.
                                        If sign = -1 Then
                                            headerLine = headerLine & CallerVerifier.GetString2(-1143703410) & _fallbackTitle & New String(" "c, 14)
                                        Else
                                            headerLine = headerLine & New String(" "c, 14) & _fallbackTitle & CallerVerifier.GetString2(-1143703410)
                                        End If
                                        detailCount = 0
                                        lineText = String.Empty
                                        ' The sign is flipped, so detail lines land in the column
                                        ' opposite the header. Example: header sign -1 puts the
                                        ' header in the first column, sign becomes 1, and details
                                        ' go in the second column. Header sign 1 puts the header
                                        ' in the second column and the details in the first. Any
                                        ' value other than -1, such as 2, acts like 1 here.
                                        If sign = -1 Then sign = 1 Else sign = -1
                                        ' The whole summary table is scanned once per header and
                                        ' matched on a summary key column against a header key
                                        ' column. The work grows with header rows times summary
                                        ' rows, and summary rows that match no header are never
                                        ' written.
                                        For Each detailRow In LeftSummaryTable.Rows
                                            If detailRow(CallerVerifier.GetString2(-1144746660)) = headerRow(CallerVerifier.GetString2(-1144279418)) Then
                                                ' A matching row is counted before its text columns
                                                ' are checked. A match with both text columns empty
                                                ' still allows the header to be written, but with no
                                                ' detail lines and nothing added to the total.
                                                detailCount = detailCount + 1
                                                ' Each matching summary row can give up to two
                                                ' lines: one from the first text and amount pair,
                                                ' and one from the second. Each is written only when
                                                ' its text column is non-empty. Lines go to the file
                                                ' at once, so in the main file the detail lines of a
                                                ' header come before the header line itself.
                                                If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143382262))) Then
                                                    lineText = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(headerRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(detailRow(CallerVerifier.GetString2(-1143382262)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143718714)).ToString, 3, True) & _fallbackTitle
                                                    ' On these detail lines, the 40-wide description is
                                                    ' built from three parts. The first is the value
                                                    ' that SqlClauseBuilder.FindRowValue returns from
                                                    ' LeftReferenceTable for the summary row's key,
                                                    ' converted with CInt. Then come a fixed string and
                                                    ' the header's description. The padding applies to
                                                    ' the joined text. A key that CInt can't convert
                                                    ' throws and ends the export in the inner Catch.
                                                    lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(SqlClauseBuilder.FindRowValue(LeftReferenceTable, CallerVerifier.GetString2(-1144227789), CInt(detailRow(CallerVerifier.GetString2(-1144484059)))) & CallerVerifier.GetString2(-1144120496) & headerRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                    If sign = -1 Then
                                                        ' The amount is rounded to two places away from zero
                                                        ' before it is printed, and the same rounded value
                                                        ' is added to the total. The header therefore shows
                                                        ' the sum of the printed amounts. For Decimal
                                                        ' values, 10.005 and 2.125 print as 10.01 and 2.13
                                                        ' and give a total of 12.14, where rounding the raw
                                                        ' sum would give 12.13.
                                                        lineText = lineText & TextUtil.PadField(Math.Round(detailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                    Else
                                                        lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(detailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                    End If
                                                    detailTotal = detailTotal + Math.Round(detailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero)
                                                    mainWriter.WriteLine(lineText)
                                                End If
                                                If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143398230))) Then
                                                    lineText = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(headerRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(detailRow(CallerVerifier.GetString2(-1143398230)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143718714)).ToString, 3, True) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(SqlClauseBuilder.FindRowValue(LeftReferenceTable, CallerVerifier.GetString2(-1144227789), CInt(detailRow(CallerVerifier.GetString2(-1144484059)))) & CallerVerifier.GetString2(-1144120496) & headerRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                    If sign = -1 Then
                                                        lineText = lineText & TextUtil.PadField(Math.Round(detailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                    Else
                                                        lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(detailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                    End If
                                                    detailTotal = detailTotal + Math.Round(detailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero)
                                                    mainWriter.WriteLine(lineText)
                                                End If
                                            End If
                                        Next
                                        ' A header is written only when at least one summary row
                                        ' matched it; otherwise a message is added instead.
                                        ' Replace swaps the marker for the total padded to 14, so
                                        ' the header's amount ends up in the column chosen before
                                        ' the detail loop. The header line is written after its
                                        ' own detail lines.
                                        If detailCount > 0 Then
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143703410), TextUtil.PadField(CStr(Math.Round(detailTotal, 2, MidpointRounding.AwayFromZero)), 14, False))
                                            mainWriter.WriteLine(headerLine)
                                            ' This is an optional pair of extra lines. It is
                                            ' written when two numeric header columns are nonzero
                                            ' and a third text column is non-empty. Both lines
                                            ' carry the same rounded header amount and keep this
                                            ' header's record number. These amounts are not added
                                            ' to the detail total, so they never change the header
                                            ' line.
                                            If headerRow(CallerVerifier.GetString2(-1143703488)) <> 0 And headerRow(CallerVerifier.GetString2(-1143703469)) <> 0 And Not AppHelper.IsNullOrEmptyValue(headerRow(CallerVerifier.GetString2(-1143703506))) Then
                                                lineText = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(headerRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143703338)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143718714)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                ' The amount column comes from a header column
                                                ' multiplied by the header sign. A product of -1
                                                ' puts the first line's amount in the first column,
                                                ' and the second line's test, which checks for 1,
                                                ' then puts its amount in the second. A product of 1
                                                ' reverses the two. Example: a column value of 1
                                                ' with a header sign of -1 gives -1.
                                                If headerRow(CallerVerifier.GetString2(-1143703469)) * headerRow(CallerVerifier.GetString2(-1143703297)) = -1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)

                                                lineText = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(headerRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                ' The second line of the pair puts the header's
                                                ' other text column into the 30-wide slot and a
                                                ' different description column into the 40-wide
                                                ' slot. The header's numeric, reference and 15-wide
                                                ' fields stay the same.
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143703506)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143718714)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144112021)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                If headerRow(CallerVerifier.GetString2(-1143703469)) * headerRow(CallerVerifier.GetString2(-1143703297)) = 1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)
                                            End If

                                            ' This is a second, independent pair built from
                                            ' another set of header columns with the same rules. A
                                            ' written header can therefore be followed by zero,
                                            ' two or four extra lines, all after the header line.
                                            If headerRow(CallerVerifier.GetString2(-1143703489)) <> 0 And headerRow(CallerVerifier.GetString2(-1143703542)) <> 0 And Not AppHelper.IsNullOrEmptyValue(headerRow(CallerVerifier.GetString2(-1143703547))) Then
                                                lineText = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(headerRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143703338)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143718714)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                If headerRow(CallerVerifier.GetString2(-1143703542)) * headerRow(CallerVerifier.GetString2(-1143703297)) = -1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)

                                                lineText = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(headerRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143703547)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1143718714)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144127272)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(headerRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                If headerRow(CallerVerifier.GetString2(-1143703542)) * headerRow(CallerVerifier.GetString2(-1143703297)) = 1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(headerRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)
                                            End If
                                        Else
                                            ' This message is added when no summary row matched
                                            ' the header. It lists three header values, and like
                                            ' every message it ends with the string returned by
                                            ' the same trailing call. Nothing for this header
                                            ' reaches the file.
                                            _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703530)), headerRow(CallerVerifier.GetString2(-1144246894)), headerRow(CallerVerifier.GetString2(-1144105497)), headerRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                        End If
                                    Else
                                        ' This is the message for a header that has a nonzero sign
                                        ' but an empty second text column.
                                        _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703189)), headerRow(CallerVerifier.GetString2(-1144246894)), headerRow(CallerVerifier.GetString2(-1144105497)), headerRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If
                                Else
                                    ' This is the message for a header whose first text column is
                                    ' empty. Only the header's 13-wide value is included in the
                                    ' text.
                                    _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702794)), headerRow(CallerVerifier.GetString2(-1144246894)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ' This is the message for a header whose sign column is zero. The
                                ' progress bar and recordNo have already moved on for this row.
                                _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702967)), headerRow(CallerVerifier.GetString2(-1144246894)), headerRow(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1144108132))
                            End If
                            ' Pumping the message loop once per header keeps the form painting and
                            ' responsive. StopButton stays disabled, so that can't start a second
                            ' export.
                            Application.DoEvents()
                        Next
                    End If

                    ' Account section. Each account row is written together with its matching rows
                    ' from LeftBalanceTable, and record numbers continue from the header
                    ' section.
                    If LeftAccountTable IsNot Nothing And LeftBalanceTable IsNot Nothing Then

                        ImportProgress.Properties.Step = 1
                        ImportProgress.Properties.PercentView = True
                        ImportProgress.Properties.Maximum = LeftAccountTable.Rows.Count
                        ImportProgress.Properties.Minimum = 0
                        ImportProgress.EditValue = 0

                        ' The account loop shares recordNo with the header section. Unlike the
                        ' header loop, it never calls Application.DoEvents, so the form only
                        ' repaints through the progress bar's Update while it runs.
                        For Each accountRow In LeftAccountTable.Rows
                            ImportProgress.PerformStep()
                            ImportProgress.Update()
                            StatusLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702582)), ImportProgress.EditValue, ImportProgress.Properties.Maximum)
                            recordNo = recordNo + 1

                            ' These are the same three nested tests as for headers, using the
                            ' account table's own sign and text columns. A failure adds the
                            ' matching message from the Else branches below, and the row still
                            ' uses up a record number.
                            If accountRow(CallerVerifier.GetString2(-1143702593)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(accountRow(CallerVerifier.GetString2(-1143702642))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(accountRow(CallerVerifier.GetString2(-1143702661))) Then
                                        ' Unlike the header section, the sign is normalised here.
                                        ' Only -1 stays -1, and every other nonzero value becomes
                                        ' 1. It is then flipped a few lines below so the balance
                                        ' amounts sit in the column opposite the account total.
                                        If accountRow(CallerVerifier.GetString2(-1143702593)) = -1 Then sign = -1 Else sign = 1
                                        ' This uses the same column layout as the header lines but
                                        ' fills the 3-, 7-, 13- and 15-wide fields from the
                                        ' account table's columns. The amount slot uses a
                                        ' different marker string from the header section's, and
                                        ' the Replace after the balance loop looks for that one.
                                        accountLine = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(accountRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                        accountLine = accountLine & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1143702661)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1143718742)).ToString, 3, True) & _fallbackTitle
                                        accountLine = accountLine & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144839398)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                        accountLine = accountLine & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144123753)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1143718724)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                        If sign = -1 Then
                                            accountLine = accountLine & CallerVerifier.GetString2(-1143702704) & _fallbackTitle & New String(" "c, 14)
                                        Else
                                            accountLine = accountLine & New String(" "c, 14) & _fallbackTitle & CallerVerifier.GetString2(-1143702704)
                                        End If
                                        detailCount = 0
                                        accountDetailLine = String.Empty
                                        ' The count, the total and the detail text are reset for
                                        ' each account, so nothing from the previous account
                                        ' reaches this one.
                                        accountTotal = 0
                                        If sign = -1 Then sign = 1 Else sign = -1
                                        For Each accountDetailRow In LeftBalanceTable.Rows
                                            ' Balance rows are matched to the account on a column
                                            ' with the same name in both tables. The full balance
                                            ' table is scanned for every account row.
                                            If accountRow(CallerVerifier.GetString2(-1143702722)) = accountDetailRow(CallerVerifier.GetString2(-1143702722)) Then
                                                ' Only matching balance rows with a non-empty text
                                                ' column are counted and added to the total. A
                                                ' matching row with that column empty adds a message
                                                ' built from its own values. It doesn't stop the
                                                ' account from being written if another row
                                                ' qualified.
                                                If Not AppHelper.IsNullOrEmptyValue(accountDetailRow(CallerVerifier.GetString2(-1143702776))) Then
                                                    detailCount = detailCount + 1
                                                    accountTotal = accountTotal + Math.Round(accountDetailRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)
                                                    accountDetailLine = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(accountRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                    accountDetailLine = accountDetailLine & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(accountDetailRow(CallerVerifier.GetString2(-1143702776)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1143718742)).ToString, 3, True) & _fallbackTitle
                                                    ' The 40-wide description on balance lines is a
                                                    ' balance field padded to 20 followed by 20 spaces.
                                                    ' This keeps the next field in the same position as
                                                    ' on the other posting lines.
                                                    accountDetailLine = accountDetailLine & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144839398)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(accountDetailRow(CallerVerifier.GetString2(-1143702299)).ToString, 20, True) & New String(" "c, 20) & _fallbackTitle
                                                    accountDetailLine = accountDetailLine & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1144123753)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(accountRow(CallerVerifier.GetString2(-1143718724)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                    If sign = -1 Then
                                                        accountDetailLine = accountDetailLine & TextUtil.PadField(Math.Round(accountDetailRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                    Else
                                                        accountDetailLine = accountDetailLine & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(accountDetailRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                    End If
                                                Else
                                                    _defaultFilter += CallerVerifier.GetString2(-1143718784) & accountDetailRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144120496) & accountDetailRow(CallerVerifier.GetString2(-1144839398)) & CallerVerifier.GetString2(-1144120496) & accountDetailRow(CallerVerifier.GetString2(-1144102463)) & CallerVerifier.GetString2(-1144120496) & accountDetailRow(CallerVerifier.GetString2(-1143702299)) & CallerVerifier.GetString2(-1143718809) & CallerVerifier.GetString2(-1144108132)
                                                End If
                                            End If
                                        Next
                                        ' When at least one balance row counted, the marker is
                                        ' replaced by the rounded total. The balance text is then
                                        ' joined on with the string that ends every message, and
                                        ' both go out in a single WriteLine. When none counted,
                                        ' nothing is written and no message is added for the
                                        ' account itself.
                                        If detailCount > 0 Then
                                            accountLine = accountLine.Replace(CallerVerifier.GetString2(-1143702704), TextUtil.PadField(Math.Round(accountTotal, 2, MidpointRounding.AwayFromZero).ToString, 14, False)) & CallerVerifier.GetString2(-1144108132) & accountDetailLine
                                            mainWriter.WriteLine(accountLine)
                                        End If
                                    Else
                                        ' This message is for an account whose sign is nonzero but
                                        ' whose second text column is empty. It carries three
                                        ' account values.
                                        _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702473)), accountRow(CallerVerifier.GetString2(-1144123753)), accountRow(CallerVerifier.GetString2(-1144839398)), accountRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If
                                Else
                                    _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702128)), accountRow(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ' This message is for an account whose sign column is zero.
                                _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702255)), accountRow(CallerVerifier.GetString2(-1144123753)), accountRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1144108132))
                            End If
                        Next
                    End If

                    contactLine = String.Empty
                    ' The contact section needs only its own table. It doesn't touch recordNo, and
                    ' its lines go to the second file.
                    If LeftContactTable IsNot Nothing Then
                        ImportProgress.Properties.Step = 1
                        ImportProgress.Properties.PercentView = True
                        ImportProgress.Properties.Maximum = LeftContactTable.Rows.Count
                        ImportProgress.Properties.Minimum = 0
                        ImportProgress.EditValue = 0

                        For Each contactRow In LeftContactTable.Rows
                            ImportProgress.PerformStep()
                            ImportProgress.Update()

                            ' The status template is filled with the progress value and maximum,
                            ' just like the posting sections. Each section passes its own
                            ' translated template.
                            StatusLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701864)), ImportProgress.EditValue, ImportProgress.Properties.Maximum)

                            ' A contact row is written only when its key text column is non-empty.
                            ' Otherwise a message with the row's 40-wide value is added.
                            If Not AppHelper.IsNullOrEmptyValue(contactRow(CallerVerifier.GetString2(-1144904570))) Then
                                ' The contact layout is: fields at widths 40, 15 and 30, a rounded
                                ' amount padded to 5, then 13, 4, 40, 1, 30, 5 and 15. After those
                                ' come NormalizeOrDefault's result padded to 1, the same result
                                ' unpadded, and the type code taken from PortEdit at the start.
                                ' The unpadded field has no fixed width, so later fields shift
                                ' with its length.
                                contactLine = TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144904570)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(Math.Round(contactRow(CallerVerifier.GetString2(-1144123361)), 2, MidpointRounding.AwayFromZero).ToString, 5, False) & _fallbackTitle
                                contactLine = contactLine & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144105847)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1143718910)).ToString, 4, True) & _fallbackTitle & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144118336)).ToString, 40, True) & _fallbackTitle
                                contactLine = contactLine & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144293758)).ToString, 1, True) & _fallbackTitle & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144118350)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144118353)).ToString, 5, True) & _fallbackTitle
                                contactLine = contactLine & TextUtil.PadField(contactRow(CallerVerifier.GetString2(-1144333234)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(NormalizeOrDefault(contactRow(CallerVerifier.GetString2(-1144909681)).ToString), 1, True) & _fallbackTitle & NormalizeOrDefault(contactRow(CallerVerifier.GetString2(-1144909681)).ToString) & _fallbackTitle & TextUtil.PadField(leftTypeCode, 1, True) & _fallbackTitle

                                contactWriter.WriteLine(contactLine)
                            Else
                                _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701941)), contactRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                            End If
                            ' Pumping messages per contact row keeps the form responsive during
                            ' long contact tables.
                            Application.DoEvents()
                        Next
                    End If
                End If

                ' The right side runs after the left and shares the writers, recordNo and the
                ' message buffer with it. When both boxes are checked, every right-side line in
                ' each file comes after all the left-side lines.
                If AdvancedCheck.Checked Then
                    ' Like the left side, this section needs both the header and summary tables to
                    ' be present.
                    If RightHeaderTable IsNot Nothing And RightSummaryTable IsNot Nothing Then

                        ImportProgress.Properties.Step = 1
                        ImportProgress.Properties.PercentView = True
                        ImportProgress.Properties.Maximum = RightHeaderTable.Rows.Count
                        ImportProgress.Properties.Minimum = 0
                        ImportProgress.EditValue = 0

                        ' This mirrors the left header loop, with these differences. The first
                        ' field comes from RetryEdit, the 1-wide code from TimeoutEdit, and the
                        ' sign, 3-wide and 15-wide fields from right-side columns. Detail lines
                        ' use the header's own description directly, with no reference-table
                        ' lookup. Messages are pumped both early and late in each row.
                        For Each rightHeaderRow In RightHeaderTable.Rows
                            ImportProgress.PerformStep()
                            ImportProgress.Update()
                            detailTotal = 0
                            Application.DoEvents()

                            StatusLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701560)), ImportProgress.EditValue, ImportProgress.Properties.Maximum)
                            recordNo = recordNo + 1

                            If rightHeaderRow(CallerVerifier.GetString2(-1143701621)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(rightHeaderRow(CallerVerifier.GetString2(-1143701603))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(rightHeaderRow(CallerVerifier.GetString2(-1143701662))) Then
                                        ' The raw sign value is kept, as on the left. Only -1
                                        ' gives the first amount column to the header, and the
                                        ' flip after the marker is placed sends the details to the
                                        ' other column.
                                        rightSign = rightHeaderRow(CallerVerifier.GetString2(-1143701621))
                                        headerLine = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightHeaderRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                        headerLine = headerLine & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143701662)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718895)).ToString, 3, True) & _fallbackTitle
                                        headerLine = headerLine & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                        headerLine = headerLine & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(TimeoutEdit.Text, 1, True) & _fallbackTitle
                                        If rightSign = -1 Then
                                            headerLine = headerLine & CallerVerifier.GetString2(-1143703410) & _fallbackTitle & New String(" "c, 14)
                                        Else
                                            headerLine = headerLine & New String(" "c, 14) & _fallbackTitle & CallerVerifier.GetString2(-1143703410)
                                        End If
                                        detailCount = 0
                                        lineText = String.Empty
                                        If rightSign = -1 Then rightSign = 1 Else rightSign = -1
                                        For Each rightDetailRow In RightSummaryTable.Rows
                                            ' A matching summary row is counted before its text
                                            ' columns are checked. A header can therefore be
                                            ' written even when none of its matches produced a
                                            ' detail line.
                                            If rightDetailRow(CallerVerifier.GetString2(-1144746660)) = rightHeaderRow(CallerVerifier.GetString2(-1144279418)) Then
                                                detailCount = detailCount + 1
                                                If Not AppHelper.IsNullOrEmptyValue(rightDetailRow(CallerVerifier.GetString2(-1143382262))) Then
                                                    lineText = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightHeaderRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightDetailRow(CallerVerifier.GetString2(-1143382262)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718895)).ToString, 3, True) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(TimeoutEdit.Text, 1, True) & _fallbackTitle
                                                    If rightSign = -1 Then
                                                        lineText = lineText & TextUtil.PadField(Math.Round(rightDetailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                    Else
                                                        lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(rightDetailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                    End If
                                                    ' The header total again sums the amounts as rounded
                                                    ' and printed. The same rounding happens once more
                                                    ' when the total replaces the marker after the loop.
                                                    detailTotal = detailTotal + Math.Round(rightDetailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero)
                                                    mainWriter.WriteLine(lineText)
                                                End If
                                                If Not AppHelper.IsNullOrEmptyValue(rightDetailRow(CallerVerifier.GetString2(-1143398230))) Then
                                                    lineText = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightHeaderRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightDetailRow(CallerVerifier.GetString2(-1143398230)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718895)).ToString, 3, True) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                    lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(TimeoutEdit.Text, 1, True) & _fallbackTitle
                                                    If rightSign = -1 Then
                                                        lineText = lineText & TextUtil.PadField(Math.Round(rightDetailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                    Else
                                                        lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(rightDetailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                    End If
                                                    detailTotal = detailTotal + Math.Round(rightDetailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero)
                                                    mainWriter.WriteLine(lineText)
                                                End If
                                            End If
                                        Next
                                        If detailCount > 0 Then
                                            ' The same marker string as the left header section is
                                            ' replaced with the total padded to 14. The header
                                            ' line is then written after its detail lines.
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143703410), TextUtil.PadField(CStr(Math.Round(detailTotal, 2, MidpointRounding.AwayFromZero)), 14, False))
                                            mainWriter.WriteLine(headerLine)
                                            ' The extra pairs use the same amount and text columns
                                            ' as the left side, but their placement uses
                                            ' right-side numeric columns multiplied by the right
                                            ' header's sign. The two lines of a pair still land in
                                            ' opposite columns when that product is 1 or -1.
                                            If rightHeaderRow(CallerVerifier.GetString2(-1143703488)) <> 0 And rightHeaderRow(CallerVerifier.GetString2(-1143701728)) <> 0 And Not AppHelper.IsNullOrEmptyValue(rightHeaderRow(CallerVerifier.GetString2(-1143703506))) Then
                                                lineText = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightHeaderRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143701662)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718895)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(TimeoutEdit.Text, 1, True) & _fallbackTitle
                                                If rightHeaderRow(CallerVerifier.GetString2(-1143701728)) * rightHeaderRow(CallerVerifier.GetString2(-1143701621)) = -1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)

                                                lineText = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightHeaderRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143703506)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718895)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(TimeoutEdit.Text, 1, True) & _fallbackTitle
                                                If rightHeaderRow(CallerVerifier.GetString2(-1143701728)) * rightHeaderRow(CallerVerifier.GetString2(-1143701621)) = 1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)
                                            End If

                                            ' This is the second optional pair for right headers.
                                            ' It is independent of the first, so zero, two or four
                                            ' extra lines can follow a written header.
                                            If rightHeaderRow(CallerVerifier.GetString2(-1143703489)) <> 0 And rightHeaderRow(CallerVerifier.GetString2(-1143701758)) <> 0 And Not AppHelper.IsNullOrEmptyValue(rightHeaderRow(CallerVerifier.GetString2(-1143703547))) Then
                                                lineText = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightHeaderRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143701662)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718895)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(TimeoutEdit.Text, 1, True) & _fallbackTitle
                                                If rightHeaderRow(CallerVerifier.GetString2(-1143701758)) * rightHeaderRow(CallerVerifier.GetString2(-1143701621)) = -1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)

                                                lineText = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightHeaderRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143703547)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718895)).ToString, 3, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144105497)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                                lineText = lineText & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1144246894)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightHeaderRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(TimeoutEdit.Text, 1, True) & _fallbackTitle
                                                If rightHeaderRow(CallerVerifier.GetString2(-1143701758)) * rightHeaderRow(CallerVerifier.GetString2(-1143701621)) = 1 Then
                                                    lineText = lineText & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                Else
                                                    lineText = lineText & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(rightHeaderRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                End If
                                                mainWriter.WriteLine(lineText)
                                            End If
                                        Else
                                            ' This message is for a right header with no matching
                                            ' summary row. Its detail lines were never written,
                                            ' because no summary row matched.
                                            _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717652)), rightHeaderRow(CallerVerifier.GetString2(-1144246894)), rightHeaderRow(CallerVerifier.GetString2(-1144105497)), rightHeaderRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                        End If
                                    Else
                                        _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717773)), rightHeaderRow(CallerVerifier.GetString2(-1144246894)), rightHeaderRow(CallerVerifier.GetString2(-1144105497)), rightHeaderRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If
                                Else
                                    ' This message is for a right header whose first text column
                                    ' is empty.
                                    _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717472)), rightHeaderRow(CallerVerifier.GetString2(-1144246894)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ' This message is for a right header whose sign column is zero.
                                _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717579)), rightHeaderRow(CallerVerifier.GetString2(-1144246894)), rightHeaderRow(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1144108132))
                            End If
                            Application.DoEvents()
                        Next
                    End If

                    ' Right account processing needs both tables. The total and the two line
                    ' buffers are cleared once here and again for every account row inside the
                    ' loop.
                    If RightAccountTable IsNot Nothing And RightBalanceTable IsNot Nothing Then
                        ImportProgress.Properties.Step = 1
                        ImportProgress.Properties.PercentView = True
                        ImportProgress.Properties.Maximum = RightAccountTable.Rows.Count
                        ImportProgress.Properties.Minimum = 0
                        ImportProgress.EditValue = 0
                        accountTotal = 0
                        accountLine = String.Empty
                        accountDetailLine = String.Empty

                        For Each rightAccountRow In RightAccountTable.Rows
                            ImportProgress.PerformStep()
                            ImportProgress.Update()
                            Application.DoEvents()

                            StatusLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717224)), ImportProgress.EditValue, ImportProgress.Properties.Maximum)
                            recordNo = recordNo + 1

                            ' These are the same three nested tests as the left accounts, using
                            ' right-side sign and text columns. Rejected rows add messages and
                            ' still advance recordNo.
                            If rightAccountRow(CallerVerifier.GetString2(-1143717303)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(rightAccountRow(CallerVerifier.GetString2(-1143702642))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(rightAccountRow(CallerVerifier.GetString2(-1143717282))) Then
                                        ' The sign is normalised to -1 or 1 and then flipped after
                                        ' the account line's amount slot is placed, as in the left
                                        ' account loop.
                                        If rightAccountRow(CallerVerifier.GetString2(-1143717303)) = -1 Then rightSign = -1 Else rightSign = 1
                                        accountLine = TextUtil.PadField(RetryEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightAccountRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                        accountLine = accountLine & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1143717282)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1143718454)).ToString, 3, True) & _fallbackTitle
                                        accountLine = accountLine & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1144839398)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle
                                        accountLine = accountLine & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1144123753)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                        If rightSign = -1 Then
                                            accountLine = accountLine & CallerVerifier.GetString2(-1143702704) & _fallbackTitle & New String(" "c, 14)
                                        Else
                                            accountLine = accountLine & New String(" "c, 14) & _fallbackTitle & CallerVerifier.GetString2(-1143702704)
                                        End If
                                        detailCount = 0
                                        accountDetailLine = String.Empty
                                        accountTotal = 0
                                        If rightSign = -1 Then rightSign = 1 Else rightSign = -1
                                        For Each rightBalanceRow In RightBalanceTable.Rows
                                            ' Balance rows are matched on a column with the same
                                            ' name in both right-side tables. Only matching rows
                                            ' with a non-empty text column add to the total.
                                            If rightAccountRow(CallerVerifier.GetString2(-1143717373)) = rightBalanceRow(CallerVerifier.GetString2(-1143717373)) Then
                                                If Not AppHelper.IsNullOrEmptyValue(rightBalanceRow(CallerVerifier.GetString2(-1143702776))) Then
                                                    detailCount = detailCount + 1
                                                    accountTotal = accountTotal + Math.Round(rightBalanceRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)
                                                    accountDetailLine = TextUtil.PadField(DelayEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(recordNo.ToString, 9, True) & _fallbackTitle & Format(rightAccountRow(CallerVerifier.GetString2(-1144099425)), AccountEdit.Text).ToString.PadRight(8, " "c) & _fallbackTitle
                                                    accountDetailLine = accountDetailLine & TextUtil.PadField(ThresholdEdit.Text, 2, True) & _fallbackTitle & TextUtil.PadField(rightBalanceRow(CallerVerifier.GetString2(-1143702776)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1143718454)).ToString, 3, True) & _fallbackTitle
                                                    accountDetailLine = accountDetailLine & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1144839398)).ToString, 7, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1144104207)).ToString, 2, True) & _fallbackTitle & TextUtil.PadField(rightBalanceRow(CallerVerifier.GetString2(-1143717357)).ToString, 20, True) & New String(" "c, 20) & _fallbackTitle
                                                    accountDetailLine = accountDetailLine & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1144123753)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightAccountRow(CallerVerifier.GetString2(-1143718428)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(PortEdit.Text, 1, True) & _fallbackTitle
                                                    If rightSign = -1 Then
                                                        accountDetailLine = accountDetailLine & TextUtil.PadField(Math.Round(rightBalanceRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero).ToString, 14, False) & _fallbackTitle & New String(" "c, 14)
                                                    Else
                                                        accountDetailLine = accountDetailLine & New String(" "c, 14) & _fallbackTitle & TextUtil.PadField(Math.Round(rightBalanceRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero).ToString, 14, False)
                                                    End If
                                                Else
                                                    ' This message for a balance row with an empty text
                                                    ' column uses a format string that is not passed
                                                    ' through TranslationModule.Translate. Its text
                                                    ' appears in NotesMemo exactly as that call returns
                                                    ' it.
                                                    _defaultFilter = _defaultFilter & String.Format(CallerVerifier.GetString2(-1143716874), rightBalanceRow(CallerVerifier.GetString2(-1144123753)), rightBalanceRow(CallerVerifier.GetString2(-1144839398)), rightBalanceRow(CallerVerifier.GetString2(-1144102463)), rightBalanceRow(CallerVerifier.GetString2(-1143717357)), CallerVerifier.GetString2(-1144108132))
                                                End If
                                            End If
                                        Next
                                        ' The account is written only when at least one balance
                                        ' row counted. Otherwise it is silently skipped, like on
                                        ' the left.
                                        If detailCount > 0 Then
                                            accountLine = accountLine.Replace(CallerVerifier.GetString2(-1143702704), TextUtil.PadField(Math.Round(accountTotal, 2, MidpointRounding.AwayFromZero).ToString, 20, False)) & accountDetailLine
                                            mainWriter.WriteLine(accountLine)
                                        End If
                                    Else
                                        ' This message is for a right account whose sign is
                                        ' nonzero but whose second text column is empty.
                                        _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717057)), rightAccountRow(CallerVerifier.GetString2(-1144123753)), rightAccountRow(CallerVerifier.GetString2(-1144839398)), rightAccountRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                    End If
                                Else
                                    _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716754)), rightAccountRow(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ' This message is for a right account whose sign column is zero.
                                _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716375)), rightAccountRow(CallerVerifier.GetString2(-1144123753)), rightAccountRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1144108132))
                            End If
                        Next
                    End If

                    ' Right contacts go to the same contact file after any left contacts and don't
                    ' advance recordNo.
                    If RightContactTable IsNot Nothing Then
                        ImportProgress.Properties.Step = 1
                        ImportProgress.Properties.PercentView = True
                        ImportProgress.Properties.Maximum = RightContactTable.Rows.Count
                        ImportProgress.Properties.Minimum = 0
                        ImportProgress.EditValue = 0

                        For Each rightContactRow In RightContactTable.Rows
                            ImportProgress.PerformStep()
                            ImportProgress.Update()

                            StatusLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716504)), ImportProgress.EditValue, ImportProgress.Properties.Maximum)

                            If Not AppHelper.IsNullOrEmptyValue(rightContactRow(CallerVerifier.GetString2(-1144904570))) Then
                                ' This uses the left contact layout, except that the amount field
                                ' is replaced by a fixed string from the call, joined in unpadded.
                                contactLine = TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _fallbackTitle & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144124964)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144904570)).ToString, 30, True) & _fallbackTitle & CallerVerifier.GetString2(-1143718435) & _fallbackTitle
                                contactLine = contactLine & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144105847)).ToString, 13, True) & _fallbackTitle & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1143718910)).ToString, 4, True) & _fallbackTitle & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144118336)).ToString, 40, True) & _fallbackTitle
                                contactLine = contactLine & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144293758)).ToString, 1, True) & _fallbackTitle & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144118350)).ToString, 30, True) & _fallbackTitle & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144118353)).ToString, 5, True) & _fallbackTitle
                                ' The type code at the end is the TimeoutEdit value captured at
                                ' the start of the handler, not the PortEdit one used on the left.
                                contactLine = contactLine & TextUtil.PadField(rightContactRow(CallerVerifier.GetString2(-1144333234)).ToString, 15, True) & _fallbackTitle & TextUtil.PadField(NormalizeOrDefault(rightContactRow(CallerVerifier.GetString2(-1144909681)).ToString), 1, True) & _fallbackTitle & NormalizeOrDefault(rightContactRow(CallerVerifier.GetString2(-1144909681)).ToString) & _fallbackTitle & TextUtil.PadField(rightTypeCode, 1, True) & _fallbackTitle

                                contactWriter.WriteLine(contactLine)
                            Else
                                _defaultFilter = _defaultFilter & String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143718487)), rightContactRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                            End If
                            Application.DoEvents()
                        Next
                    End If
                End If
                ' Each writer is flushed before its stream is closed. This moves the writer's
                ' buffered text into the FileStream, which would lose it if the stream were closed
                ' first. Closing the stream releases the file so it can be tested or opened in the
                ' Finally.
                mainWriter.Flush()
                mainStream.Flush()
                mainStream.Close()
                contactWriter.Flush()
                contactStream.Flush()
                contactStream.Close()

                ' On success, NotesMemo shows every message gathered across all sections. The
                ' Finally checks whether that text is empty to decide on the warning.
                NotesMemo.Text = _defaultFilter
            Catch ex As Exception
                ' On a failure inside the export, the error text shows for 10 seconds and the
                ' messages gathered up to the failing row reach NotesMemo. The streams are then
                ' flushed and closed, so every line written before the failure stays in the files.
                ' An exception thrown here goes to the outer Catch.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                NotesMemo.Text = _defaultFilter
                mainWriter.Flush()
                mainStream.Flush()
                mainStream.Close()
                contactWriter.Flush()
                contactStream.Flush()
                contactStream.Close()
            Finally
                Try
                    ' Both output paths are passed to DeleteIfEmptyFile after success or failure,
                    ' and any exception from that is ignored. Example: exporting only a side with
                    ' no qualifying contact rows leaves the contact file empty at this point.
                    AppHelper.DeleteIfEmptyFile(PathEdit.Text)
                    AppHelper.DeleteIfEmptyFile(UserNameEdit.Text)
                Catch
                End Try

                ' The warning box appears whenever NotesMemo holds text, which means at least one
                ' row was rejected or an earlier step set the memo.
                If NotesMemo.Text.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143716184)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                ' With EnableCheck ticked, both output paths are handed to OpenFileIfNotEmpty
                ' after the tidy-up above.
                If EnableCheck.Checked Then
                    AppHelper.OpenFileIfNotEmpty(PathEdit.Text)
                    AppHelper.OpenFileIfNotEmpty(UserNameEdit.Text)
                End If
            End Try
        Catch ex As Exception
            ' This Catch receives failures that the inner blocks don't handle, such as an unknown
            ' encoding name or a file that can't be created. It also receives exceptions raised
            ' inside the inner Catch or Finally. The memo shows whatever messages existed at that
            ' moment.
            NotesMemo.Text = _defaultFilter
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This Finally runs on every exit path, including both early Exit Sub returns and any
            ' exception. StopButton therefore always becomes usable again, and the translated
            ' closing alert always shows for 5 seconds whatever the outcome.
            StopButton.Enabled = True
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143715854)), 5000)
        End Try
    End Sub

End Class
