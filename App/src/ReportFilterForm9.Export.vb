' Builds four delimited text files from cached DataTables on this partial form and writes them to
' the paths in TextField10, TextField24, TextField40 and TextField37. ExportClick runs
' ImportSelectedData and ImportRecords first, then creates all four files. It fills them section
' by section from head/detail table pairs, gated by the OptionCheck51 and OptionCheck53
' checkboxes. Per-row problems are collected in the shared _errorText and shown in NotesField22.
' Every section drives ProgressBar13 and CaptionLabel12, and most call Application.DoEvents. Once
' writing ends, each path goes through DeleteIfEmptyFile and the files are opened as they are or
' merged into two combined files.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ReportFilterForm9
    Inherits XtraForm

    ''' <summary>
    ''' Handles ActionButton15 clicks and runs the whole export in one pass. The order of steps is
    ''' fixed: both imports must finish before any file is created, and all four FileStreams are
    ''' created together so every closing path can reach them. Each StreamWriter is flushed before
    ''' its FileStream is closed, because the writer keeps text in its own buffer and closing the
    ''' stream alone would drop it. An early exit before the streams are created leaves existing
    ''' files as they were, and the outer Finally still runs.
    ''' </summary>
    Private Sub ExportClick(sender As Object, e As EventArgs) Handles ActionButton15.Click

        ' The loops call Application.DoEvents, which also handles pending clicks. With the button
        ' disabled, a second click cannot start a nested export while the four files are open. The
        ' outer Finally turns the button back on for every path, including the early Exit Sub
        ' branches.
        ActionButton15.Enabled = False

        ' The TextField44 text is placed after nearly every column of every record in all four
        ' files, so it serves as the field delimiter. It is read once here, so later edits to the
        ' field during DoEvents do not change the delimiter within a run.
        _formTitle = TextField44.Text

        Dim itemLine As String
        Dim lineNumber As Integer
        Dim headerLine As String
        Dim noteHeader As String
        Dim noteLines As String
        Dim customerLine As String
        Dim stateFlag As Integer
        Dim matchCount As Integer
        Dim ruleState As Integer
        Dim totalQty As Decimal
        Dim noteQty As Decimal
        Dim ordersStream As System.IO.FileStream
        Dim rulesStream As System.IO.FileStream
        Dim customersStream As System.IO.FileStream
        Dim ruleCustomersStream As System.IO.FileStream
        Dim ordersWriter As System.IO.StreamWriter
        Dim rulesWriter As System.IO.StreamWriter
        Dim fileEncoding As System.Text.Encoding
        Dim customersWriter As System.IO.StreamWriter
        Dim ruleCustomersWriter As System.IO.StreamWriter
        Dim orderState As Integer
        ' The two text field values fill the 2-character second column of the two customer-style
        ' files. customerCda goes to rows of _dataTableCache8 and listCustomerCda to rows of
        ' _dataTableCache16. Like the delimiter, both are read once before any DoEvents call.
        Dim customerCda As String = TextField48.Text
        Dim listCustomerCda As String = TextField46.Text

        ' The two builders start empty; each section reassigns them for every head row before
        ' appending to them.
        itemLine = String.Empty
        headerLine = String.Empty

        Try

            Try
                ' When ImportSelectedData returns False, a translated message is shown in a timed
                ' alert and the click ends before any file is created. An exception from it is
                ' only shown as an alert, and the method goes on to ImportRecords.
                If Not ImportSelectedData() Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143704018)), 10000)
                    Exit Sub
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try

            ' _errorText is shared with ImportRecords. It is cleared here so that call collects
            ' only this run's messages, and every export section below appends its per-row
            ' messages to the same text.
            _errorText = String.Empty

            Try
                ' A False result shows the collected import messages and stops. An exception
                ' thrown by ImportRecords is shown, and the export stops.
                If Not ImportRecords() Then
                    NotesField22.Text = _errorText
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143703669)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
                Exit Sub
            End Try

            ' The same encoding name is passed to MergeFilesToFile in the Finally block, so
            ' merging works with the encoding the four files were written in.
            fileEncoding = System.Text.Encoding.GetEncoding(CallerVerifier.GetString2(-1144504645))

            ' FileMode.Create empties an existing file or creates a new one, so all four files are
            ' truncated here even when their section's checkbox is off. Those files stay empty and
            ' are passed to DeleteIfEmptyFile at the end. A failure while creating one of the
            ' streams happens outside the inner Try, so the outermost Catch closes the streams
            ' that were already opened.
            ordersStream = New System.IO.FileStream(TextField10.Text, System.IO.FileMode.Create)
            ordersWriter = New System.IO.StreamWriter(ordersStream, fileEncoding)

            customersStream = New System.IO.FileStream(TextField24.Text, System.IO.FileMode.Create)
            customersWriter = New System.IO.StreamWriter(customersStream, fileEncoding)

            rulesStream = New System.IO.FileStream(TextField40.Text, System.IO.FileMode.Create)
            rulesWriter = New System.IO.StreamWriter(rulesStream, fileEncoding)

            ruleCustomersStream = New System.IO.FileStream(TextField37.Text, System.IO.FileMode.Create)
            ruleCustomersWriter = New System.IO.StreamWriter(ruleCustomersStream, fileEncoding)

            Try
                ' The counters, totals and notes box are reset before any writing. NotesField22 is
                ' refilled from _errorText when the run ends, and the Finally block warns when it
                ' is not empty.
                lineNumber = 0
                totalQty = 0
                noteQty = 0
                customerLine = String.Empty
                NotesField22.Text = String.Empty

                ' OptionCheck51 gates everything written to the TextField10 and TextField24 files.
                ' That covers head/detail lines from _dataTableCache1 and _dataTableCache4,
                ' grouped records from _dataTableCache6 and _dataTableCache7, and customer rows
                ' from _dataTableCache8. When it is off, the Else branch only closes the
                ' still-empty ordersStream.
                If OptionCheck51.Checked Then

                    ' Both the head table and the detail table must exist. If either is Nothing,
                    ' this section is skipped and no message is added.
                    If _dataTableCache1 IsNot Nothing And _dataTableCache4 IsNot Nothing Then

                        ' dimensiona la progress bar
                        ProgressBar13.Properties.Step = 1
                        ' The bar is rescaled for each section: Maximum becomes that section's row
                        ' count and EditValue restarts at 0. PerformStep runs before a row is
                        ' handled, so the caption shows the number of the current row out of the
                        ' total, for example 3 of 10.
                        ProgressBar13.Properties.PercentView = True
                        ProgressBar13.Properties.Maximum = _dataTableCache1.Rows.Count
                        ProgressBar13.Properties.Minimum = 0
                        ProgressBar13.EditValue = 0

                        ' Each head row scans all of _dataTableCache4 for its details, so the work
                        ' grows with the product of the two row counts. A row that fails one of
                        ' the checks below adds one message to _errorText and writes nothing.
                        For Each headRow As DataRow In _dataTableCache1.Rows

                            ' incrementa la progress bar di 1
                            ProgressBar13.PerformStep()
                            ProgressBar13.Update()

                            ' totalQty belongs to one head row. It restarts here and sums the
                            ' quantities of the detail lines written for that row.
                            totalQty = 0

                            ' riporta il n° di record letti
                            CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703752)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)

                            ' Checks run in this order, each with its own message in the matching
                            ' Else branch. The state column must be nonzero, the 2-character
                            ' column must be filled, the 20-character code column must be filled,
                            ' and at least one detail row must match.
                            If headRow(CallerVerifier.GetString2(-1143703297)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(headRow(CallerVerifier.GetString2(-1143703360))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(headRow(CallerVerifier.GetString2(-1143703338))) Then

                                        ' lineNumber restarts for each head row. Detail lines are
                                        ' numbered from 1, and the header takes the number after
                                        ' the last line written for it.
                                        lineNumber = 0
                                        ' orderState keeps the raw state for the OptionCheck57
                                        ' tests, while stateFlag turns -1 into 0 so its first
                                        ' character can serve as the flag digit. For example, a
                                        ' state of 1 gives header flag 1. A state of -1 gives flag
                                        ' 0, or the alternative literal when OptionCheck57 is
                                        ' checked.
                                        stateFlag = CInt(headRow(CallerVerifier.GetString2(-1143703297)))
                                        orderState = stateFlag
                                        If stateFlag = -1 Then
                                            stateFlag = 0
                                        End If

                                        ' The header is built before its details but written after
                                        ' them. Its leading literal is later swapped by Replace
                                        ' for the line number, and the literal in its quantity
                                        ' column for the total. Columns follow the layout shared
                                        ' by every line in the first and third files: line number,
                                        ' 20-character code, formatted column padded to 8,
                                        ' 2-character column, 40-character description,
                                        ' 8-character column, 20-character quantity, 1-character
                                        ' flag, then fixed literals and blanks. Only headers end
                                        ' with an extra 10-character column.
                                        headerLine = CallerVerifier.GetString2(-1144117188) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703338)).ToString, 20, True) & _formTitle & Format(headRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                        headerLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _formTitle
                                        headerLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & CallerVerifier.GetString2(-1143703410) & _formTitle
                                        ' With OptionCheck57 checked and a raw state of -1, the
                                        ' flag column gets a fixed literal instead of a digit, and
                                        ' the total of the same header is negated further down.
                                        If OptionCheck57.Checked And orderState = -1 Then
                                            headerLine &= CallerVerifier.GetString2(-1144101506) & _formTitle
                                        Else
                                            headerLine &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                        End If
                                        ' The literal and blank runs of 20, 4 and 20 characters
                                        ' are repeated in every line builder of the first and
                                        ' third files. A change to this tail has to be made in
                                        ' each builder to keep the columns aligned.
                                        headerLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                        headerLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143728089)).ToString, 10, True)

                                        ' matchCount counts matching detail rows before the
                                        ' OptionCheck58 filter. A header is therefore still
                                        ' completed when every matching detail was filtered out,
                                        ' and its total is then 0.
                                        matchCount = 0
                                        itemLine = String.Empty

                                        ' inverte lo stato
                                        If stateFlag = 0 Then
                                            stateFlag = 1
                                        Else
                                            stateFlag = 0
                                        End If

                                        ' After the flip just above, detail lines carry the
                                        ' opposite flag of their header. A head state of 1 writes
                                        ' header flag 1 and detail flags 0; a state of -1 writes
                                        ' header flag 0 and detail flags 1.
                                        For Each detailRow As DataRow In _dataTableCache4.Rows

                                            ' A detail row belongs to the head row when its key
                                            ' column equals the head row's key column. The same
                                            ' pair of key columns links _dataTableCache10 and
                                            ' _dataTableCache13 in the rules section.
                                            If detailRow(CallerVerifier.GetString2(-1144746660)) = headRow(CallerVerifier.GetString2(-1144279418)) Then

                                                matchCount += 1

                                                ' With OptionCheck58 checked, a detail row whose
                                                ' first quantity column is 0 is skipped whole. That
                                                ' includes the line for its second code, even if the
                                                ' second quantity is not 0.
                                                If Not (OptionCheck58.Checked And detailRow(CallerVerifier.GetString2(-1143703405)) = 0) Then

                                                    ' A detail row can produce up to two lines: one for
                                                    ' this code column with the first quantity column,
                                                    ' and one for the second code column with the second
                                                    ' quantity column. A matching row with both codes
                                                    ' empty is counted in matchCount but writes nothing.
                                                    If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143382262))) Then

                                                        lineNumber += 1

                                                        ' The formatted column and the 2-character column
                                                        ' are copied from the head row, so every line of one
                                                        ' head row shares them.
                                                        itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(detailRow(CallerVerifier.GetString2(-1143382262)).ToString, 20, True) & _formTitle & Format(headRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                        ' The description is the value
                                                        ' SqlClauseBuilder.FindRowValue returns from
                                                        ' _dataTableCache5 for the detail's lookup column.
                                                        ' It is joined by a literal to the head row's
                                                        ' description column, and the result is fitted to 40
                                                        ' characters.
                                                        itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(SqlClauseBuilder.FindRowValue(_dataTableCache5, CallerVerifier.GetString2(-1144227789), detailRow(CallerVerifier.GetString2(-1144484059))) & CallerVerifier.GetString2(-1144120496) & headRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle
                                                        ' Each quantity is rounded to 2 decimals away from
                                                        ' zero before it is added, and the same rounded
                                                        ' value is written. The header total therefore
                                                        ' equals the sum of the printed detail quantities.
                                                        ' For example, 2.344 and 1.004 print as 2.34 and
                                                        ' 1.00 and give a total of 3.34, whereas rounding
                                                        ' the raw sum 3.348 would give 3.35.
                                                        totalQty += Math.Round(detailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero)
                                                        ' In every builder, the last argument of FitToWidth
                                                        ' is True for text columns and False for the numeric
                                                        ' quantity and amount columns.
                                                        itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(detailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                        ' stateFlag is 0 or 1 at this point, so Substring(0,
                                                        ' 1) writes that single digit as the flag column.
                                                        itemLine &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                                        itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                        itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                        ' Detail lines are written as soon as they are
                                                        ' built. Their header is written after all of them,
                                                        ' once its number and total are known.
                                                        ordersWriter.WriteLine(itemLine)

                                                    End If

                                                    ' The second code column gives a line of the same
                                                    ' shape, numbered next, with the second quantity
                                                    ' column in the 20-character quantity field.
                                                    If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143398230))) Then

                                                        lineNumber += 1

                                                        itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(detailRow(CallerVerifier.GetString2(-1143398230)).ToString, 20, True) & _formTitle & Format(headRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                        itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(SqlClauseBuilder.FindRowValue(_dataTableCache5, CallerVerifier.GetString2(-1144227789), detailRow(CallerVerifier.GetString2(-1144484059))) & CallerVerifier.GetString2(-1144120496) & headRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle
                                                        ' The second quantity is summed into the same
                                                        ' totalQty, so the header total covers both lines of
                                                        ' every detail row.
                                                        totalQty += Math.Round(detailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero)
                                                        itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(detailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                        itemLine &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                                        itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                        itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                        ordersWriter.WriteLine(itemLine)

                                                    End If

                                                End If

                                            End If

                                        Next

                                        If matchCount > 0 Then

                                            lineNumber += 1
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1144117188), lineNumber.ToString.PadRight(2, " "c))

                                            If OptionCheck57.Checked And orderState = -1 Then
                                                ' The sign is changed after the detail lines were
                                                ' written, so they keep their own signs while the
                                                ' header shows the negated sum, for example 3.34
                                                ' becomes -3.34.
                                                totalQty = totalQty * -1
                                            End If

                                            ' The rounded total fills the 20-character quantity
                                            ' column through the same FitToWidth call used for
                                            ' numeric columns.
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143703410), TextUtil.FitToWidth(Math.Round(totalQty, 2, MidpointRounding.AwayFromZero), 20, False))

                                            ' With OptionCheck58 checked, a header whose total is
                                            ' 0 is not written. Detail lines already written for
                                            ' that head row stay in the file.
                                            If Not (OptionCheck58.Checked And totalQty = 0) Then ordersWriter.WriteLine(headerLine)

                                            ' An extra pair of lines follows when the head row has
                                            ' a nonzero amount, a nonzero factor and a filled
                                            ' second code. Both lines take their numbers after the
                                            ' header and carry the same rounded amount. The amount
                                            ' is not added to totalQty, because the header total
                                            ' is already in the file by now.
                                            If headRow(CallerVerifier.GetString2(-1143703488)) <> 0 And headRow(CallerVerifier.GetString2(-1143703469)) <> 0 And Not AppHelper.IsNullOrEmptyValue(headRow(CallerVerifier.GetString2(-1143703506))) Then

                                                lineNumber += 1

                                                ' The first line of the pair repeats the head row's
                                                ' own code and description, with the same column
                                                ' layout as the detail lines.
                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703338)).ToString, 20, True) & _formTitle & Format(headRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle

                                                ' The raw state is read from the row again because
                                                ' stateFlag has already been mapped and flipped. The
                                                ' flag is 0 when factor times state is -1, otherwise
                                                ' 1. For example, factor 1 with state -1 gives 0,
                                                ' factor -1 with state -1 gives 1, and factor 1 with
                                                ' state 1 gives 1.
                                                If headRow(CallerVerifier.GetString2(-1143703469)) * headRow(CallerVerifier.GetString2(-1143703297)) = -1 Then
                                                    stateFlag = 0
                                                Else
                                                    stateFlag = 1
                                                End If

                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(headRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                itemLine &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                ordersWriter.WriteLine(itemLine)

                                                lineNumber += 1

                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703506)).ToString, 20, True) & _formTitle & Format(headRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                ' The second line uses the second code. Its
                                                ' description joins another head column, a literal
                                                ' and the head description, fitted to 39 characters
                                                ' plus one space, so the column is still 40
                                                ' characters wide.
                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144112021)) & CallerVerifier.GetString2(-1144118488) & headRow(CallerVerifier.GetString2(-1144102463)), 39, True) & New String(" "c, 1) & _formTitle

                                                ' The second line always gets the opposite flag of
                                                ' the first, so this pair is written as 0 and 1 or
                                                ' as 1 and 0.
                                                If stateFlag = 1 Then
                                                    stateFlag = 0
                                                Else
                                                    stateFlag = 1
                                                End If

                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(headRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                itemLine &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                ordersWriter.WriteLine(itemLine)

                                            End If

                                            ' A second optional pair uses its own amount, factor
                                            ' and code columns and follows the first pair with
                                            ' continuing numbers. Both pairs can appear for one
                                            ' head row, which gives up to four lines after the
                                            ' header.
                                            If headRow(CallerVerifier.GetString2(-1143703489)) <> 0 And headRow(CallerVerifier.GetString2(-1143703542)) <> 0 And Not AppHelper.IsNullOrEmptyValue(headRow(CallerVerifier.GetString2(-1143703547))) Then

                                                lineNumber += 1

                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703338)).ToString, 20, True) & _formTitle & Format(headRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle

                                                ' The rule matches the first pair: factor times raw
                                                ' state equal to -1 gives flag 0, anything else
                                                ' gives 1.
                                                If headRow(CallerVerifier.GetString2(-1143703542)) * headRow(CallerVerifier.GetString2(-1143703297)) = -1 Then
                                                    stateFlag = 0
                                                Else
                                                    stateFlag = 1
                                                End If

                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(headRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                itemLine &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                ordersWriter.WriteLine(itemLine)

                                                lineNumber += 1

                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703547)).ToString, 20, True) & _formTitle & Format(headRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                ' The description joins a different head column than
                                                ' the first pair uses, again fitted to 39 characters
                                                ' plus one space.
                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1143703360)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144127272)) & CallerVerifier.GetString2(-1144118488) & headRow(CallerVerifier.GetString2(-1144102463)), 39, True) & New String(" "c, 1) & _formTitle

                                                ' Here the second line's flag depends only on the
                                                ' factor: -1 gives 0, any other value gives 1. For
                                                ' example, factor -1 with state -1 writes 1 on the
                                                ' first line and 0 here, while factor -1 with state
                                                ' 1 writes 0 on both lines.
                                                If headRow(CallerVerifier.GetString2(-1143703542)) = -1 Then
                                                    stateFlag = 0
                                                Else
                                                    stateFlag = 1
                                                End If

                                                itemLine &= TextUtil.FitToWidth(headRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(headRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                itemLine &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                ordersWriter.WriteLine(itemLine)

                                            End If

                                        Else

                                            ' This is reached when a head row passed every check
                                            ' but no detail row matched it. Like every message in
                                            ' this method, it is a translated format string whose
                                            ' last argument is the value that also separates
                                            ' joined grouped lines, so messages stay apart in
                                            ' NotesField22.
                                            _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703530)), headRow(CallerVerifier.GetString2(-1144246894)), headRow(CallerVerifier.GetString2(-1144105497)), headRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                                        End If

                                    Else

                                        ' The code column was empty, so this head row and all of
                                        ' its details are skipped.
                                        _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703189)), headRow(CallerVerifier.GetString2(-1144246894)), headRow(CallerVerifier.GetString2(-1144105497)), headRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                                    End If

                                Else

                                    ' The 2-character column was empty. Only one head column goes
                                    ' into this message, because the others may be what is
                                    ' missing.
                                    _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702794)), headRow(CallerVerifier.GetString2(-1144246894)), CallerVerifier.GetString2(-1144108132))

                                End If

                            Else

                                ' A state of 0 leaves the flag undefined, so the row is reported
                                ' and skipped before any other check.
                                _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702967)), headRow(CallerVerifier.GetString2(-1144246894)), headRow(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1144108132))

                            End If

                            ' DoEvents lets the form process its messages between head rows. This
                            ' is why the button was disabled at the start.
                            Application.DoEvents()

                        Next

                    End If

                    ' Grouped records from _dataTableCache6 and _dataTableCache7 go into the same
                    ' TextField10 file, after all head/detail lines. This section uses its own
                    ' state, code, key and quantity columns. It ignores OptionCheck57 and
                    ' OptionCheck58 and does not call DoEvents.
                    If _dataTableCache6 IsNot Nothing And _dataTableCache7 IsNot Nothing Then

                        ' dimensiona la progress bar
                        ProgressBar13.Properties.Step = 1
                        ProgressBar13.Properties.PercentView = True
                        ProgressBar13.Properties.Maximum = _dataTableCache6.Rows.Count
                        ProgressBar13.Properties.Minimum = 0
                        ProgressBar13.EditValue = 0

                        For Each noteRow As DataRow In _dataTableCache6.Rows

                            ' incrementa la progress bar di 1
                            ProgressBar13.PerformStep()
                            ProgressBar13.Update()

                            ' riporta il n° di record letti
                            CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702582)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)

                            ' Checks run in the same order as in the first section, each with its
                            ' own message: nonzero state, filled 2-character column, then filled
                            ' code.
                            If noteRow(CallerVerifier.GetString2(-1143702593)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(noteRow(CallerVerifier.GetString2(-1143702642))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(noteRow(CallerVerifier.GetString2(-1143702661))) Then

                                        lineNumber = 1

                                        ' The flag comes straight from the raw state: -1 gives 0,
                                        ' any other nonzero value gives 1. The flip below then
                                        ' gives the detail lines the opposite digit.
                                        If noteRow(CallerVerifier.GetString2(-1143702593)) = -1 Then
                                            stateFlag = 0
                                        Else
                                            stateFlag = 1
                                        End If

                                        ' The header's quantity column holds a literal that
                                        ' Replace later swaps for the summed quantity. The header
                                        ' ends with the separator value, so the detail lines
                                        ' appended later do not run into it.
                                        noteHeader = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(noteRow(CallerVerifier.GetString2(-1143702661)).ToString, 20, True) & _formTitle & Format(noteRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                        noteHeader &= TextUtil.FitToWidth(noteRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(noteRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _formTitle
                                        noteHeader &= TextUtil.FitToWidth(noteRow(CallerVerifier.GetString2(-1144839398)).ToString, 8, True) & _formTitle & CallerVerifier.GetString2(-1143702704) & _formTitle
                                        noteHeader &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                        noteHeader &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                        noteHeader &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle & TextUtil.FitToWidth(noteRow(CallerVerifier.GetString2(-1143728089)).ToString, 10, True) & CallerVerifier.GetString2(-1144108132)

                                        ' noteLines and noteQty collect one grouped record. The
                                        ' header and its lines are written together only once the
                                        ' sum is known.
                                        matchCount = 0
                                        noteLines = String.Empty
                                        noteQty = 0

                                        ' inverte lo stato
                                        If stateFlag = 0 Then
                                            stateFlag = 1
                                        Else
                                            stateFlag = 0
                                        End If

                                        ' Each grouped record scans all of _dataTableCache7. The
                                        ' header and detail tables are matched on a key column
                                        ' with the same name in both.
                                        For Each noteDetailRow As DataRow In _dataTableCache7.Rows

                                            If noteRow(CallerVerifier.GetString2(-1143702722)) = noteDetailRow(CallerVerifier.GetString2(-1143702722)) Then
                                                ' A matching detail with an empty code adds a
                                                ' message naming four of its columns. It is neither
                                                ' counted nor numbered, so later lines keep
                                                ' consecutive numbers.
                                                If Not AppHelper.IsNullOrEmptyValue(noteDetailRow(CallerVerifier.GetString2(-1143702776))) Then

                                                    lineNumber += 1
                                                    matchCount += 1
                                                    ' As in the first section, each quantity is rounded
                                                    ' before it is summed, so the header shows the sum
                                                    ' of the printed values.
                                                    noteQty += Math.Round(noteDetailRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)
                                                    ' The separator goes only between lines, so the
                                                    ' joined text has none after its last line. The
                                                    ' WriteLine that writes the record supplies the
                                                    ' final line ending.
                                                    If noteLines.Length > 0 Then noteLines &= CallerVerifier.GetString2(-1144108132)

                                                    noteLines &= lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(noteDetailRow(CallerVerifier.GetString2(-1143702776)).ToString, 20, True) & _formTitle & Format(noteRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                    ' The description joins the detail's own description
                                                    ' column, a literal and the header's description,
                                                    ' fitted to 40 characters.
                                                    noteLines &= TextUtil.FitToWidth(noteRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(noteDetailRow(CallerVerifier.GetString2(-1143702299)).ToString & CallerVerifier.GetString2(-1144118488) & noteRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _formTitle
                                                    noteLines &= TextUtil.FitToWidth(noteRow(CallerVerifier.GetString2(-1144839398)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(noteDetailRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                    noteLines &= stateFlag.ToString.Substring(0, 1) & _formTitle
                                                    noteLines &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                    noteLines &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle

                                                Else

                                                    _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702306)), noteDetailRow(CallerVerifier.GetString2(-1144123753)), noteDetailRow(CallerVerifier.GetString2(-1144839398)), noteDetailRow(CallerVerifier.GetString2(-1144102463)), noteDetailRow(CallerVerifier.GetString2(-1143702299)), CallerVerifier.GetString2(-1144108132))

                                                End If
                                            End If

                                        Next

                                        ' A grouped record with no usable detail writes nothing.
                                        ' Only details with empty codes were reported in the loop,
                                        ' and no separate message is added for the record itself.
                                        If matchCount > 0 Then
                                            ' The header and all its lines, each on a line of
                                            ' its own, are joined into one string and written by
                                            ' a single WriteLine.
                                            noteHeader = noteHeader.Replace(CallerVerifier.GetString2(-1143702704), TextUtil.FitToWidth(Math.Round(noteQty, 2, MidpointRounding.AwayFromZero).ToString, 20, False)) & noteLines
                                            ordersWriter.WriteLine(noteHeader)
                                        End If

                                    Else

                                        _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702473)), noteRow(CallerVerifier.GetString2(-1144123753)), noteRow(CallerVerifier.GetString2(-1144839398)), noteRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                                    End If

                                Else

                                    _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702128)), noteRow(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1144108132))

                                End If

                            Else

                                _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702255)), noteRow(CallerVerifier.GetString2(-1144123753)), noteRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1144108132))

                            End If

                        Next

                    End If

                    ' The TextField10 file is finished once both of its sections are done, so it
                    ' is closed before the customer pass. In the Catch below, CanWrite is False
                    ' for a closed FileStream, so a closed file is not flushed again.
                    ordersWriter.Flush()
                    ordersStream.Flush()
                    ordersStream.Close()

                    ' customerLine is rebuilt from scratch for each customer row.
                    customerLine = String.Empty

                    ' Customer rows need only _dataTableCache8 and are written to the TextField24
                    ' file. There is no state check and no head/detail matching.
                    If _dataTableCache8 IsNot Nothing Then

                        ' dimensiona la progress bar
                        ProgressBar13.Properties.Step = 1
                        ProgressBar13.Properties.PercentView = True
                        ProgressBar13.Properties.Maximum = _dataTableCache8.Rows.Count
                        ProgressBar13.Properties.Minimum = 0
                        ProgressBar13.EditValue = 0

                        For Each customerRow As DataRow In _dataTableCache8.Rows

                            ' incrementa la progress bar di 1
                            ProgressBar13.PerformStep()
                            ProgressBar13.Update()

                            ' riporta il n° di record letti
                            CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701864)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)

                            ' A customer row needs a filled first column. Otherwise a message
                            ' built from its description column is added and the row is skipped.
                            If Not AppHelper.IsNullOrEmptyValue(customerRow(CallerVerifier.GetString2(-1144904570))) Then

                                ' The record starts with the 20-character code, the customerCda
                                ' value fitted to 2 characters, a fixed literal and 30 characters
                                ' of the description column. Unlike the order lines, there is no
                                ' line number.
                                customerLine = TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144904570)).ToString, 20, True) & _formTitle & TextUtil.FitToWidth(customerCda, 2, True) & _formTitle & CallerVerifier.GetString2(-1144099316) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144102463)).ToString, 30, True) & _formTitle
                                ' NewLine sequences in this column are replaced by a literal
                                ' before the 18-character cut, so a multi-line value cannot split
                                ' the record over two lines. The 26-character column, 4 blanks and
                                ' a 30-character column follow.
                                customerLine &= TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144933159)).ToString.Replace(Environment.NewLine, CallerVerifier.GetString2(-1144066343)), 18, True) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144118336)).ToString, 26, True) & _formTitle & New String(" "c, 4) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144118350)).ToString, 30, True) & _formTitle
                                ' Widths continue as 8, 30 and 12 characters, followed by 14
                                ' blanks. Any change to a width shifts every later column for
                                ' whatever reads these files.
                                customerLine &= TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144118353)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144339952)).ToString, 30, True) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144105847)).ToString, 12, True) & _formTitle & New String(" "c, 14) & _formTitle
                                ' Two of these columns are cut to a single character, and every
                                ' column, the last one included, is followed by the delimiter.
                                customerLine &= TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144328328)).ToString, 12, True) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144909681)).ToString, 1, True) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144293758)).ToString, 1, True) & _formTitle
                                customerLine &= TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144333234)).ToString, 12, True) & _formTitle & TextUtil.FitToWidth(customerRow(CallerVerifier.GetString2(-1144328619)).ToString, 12, True) & _formTitle
                                customersWriter.WriteLine(customerLine)

                            Else

                                _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701941)), customerRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                            End If

                            Application.DoEvents()

                        Next

                    End If

                Else

                    ' With OptionCheck51 off, only the TextField10 stream is closed here. The
                    ' TextField24 stream is closed just after, on both branches, so both files
                    ' stay empty and are handled by DeleteIfEmptyFile.
                    ordersWriter.Flush()
                    ordersStream.Flush()
                    ordersStream.Close()

                End If

                ' This close runs whether or not OptionCheck51 is checked, so the customer file is
                ' finished before the rules sections start.
                customersWriter.Flush()
                customersStream.Flush()
                customersStream.Close()

                ' OptionCheck53 gates the TextField40 and TextField37 files in the same way
                ' OptionCheck51 gates the first two.
                If OptionCheck53.Checked Then

                    ' Rule head and detail tables must both exist. If either is Nothing, this
                    ' section is skipped without a message.
                    If _dataTableCache10 IsNot Nothing And _dataTableCache13 IsNot Nothing Then

                        ' dimensiona la progress bar
                        ProgressBar13.Properties.Step = 1
                        ProgressBar13.Properties.PercentView = True
                        ProgressBar13.Properties.Maximum = _dataTableCache10.Rows.Count
                        ProgressBar13.Properties.Minimum = 0
                        ProgressBar13.EditValue = 0

                        ' This mirrors the first section but writes to rulesWriter. It has no
                        ' OptionCheck57 or OptionCheck58 handling, and its header quantity comes
                        ' from the rule row itself.
                        For Each ruleRow As DataRow In _dataTableCache10.Rows

                            ' incrementa la progress bar di 1
                            ProgressBar13.PerformStep()
                            ProgressBar13.Update()

                            ' totalQty restarts per rule row and sums the written detail
                            ' quantities. The header already carries the row's own amount.
                            totalQty = 0

                            ' Here DoEvents runs before each rule row is checked, whereas most
                            ' other loops call it after the row.
                            Application.DoEvents()
                            CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143701560)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)

                            ' The checks and their order match the first section: nonzero state,
                            ' filled 2-character column, filled code, then at least one matching
                            ' detail, each with its own message.
                            If ruleRow(CallerVerifier.GetString2(-1143701621)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(ruleRow(CallerVerifier.GetString2(-1143701603))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(ruleRow(CallerVerifier.GetString2(-1143701662))) Then

                                        ' lineNumber restarts, and ruleState turns -1 into 0
                                        ' exactly as stateFlag does.
                                        lineNumber = 0
                                        ruleState = CInt(ruleRow(CallerVerifier.GetString2(-1143701621)))
                                        If ruleState = -1 Then
                                            ruleState = 0
                                        End If

                                        ' The leading literal is swapped for the line number once
                                        ' the details are written, as in the first section.
                                        headerLine = CallerVerifier.GetString2(-1144117188) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701662)).ToString, 20, True) & _formTitle & Format(ruleRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                        headerLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144102463)).ToString, 40, True) & _formTitle
                                        ' The quantity column is filled at this point with the
                                        ' rule row's own amount, rounded to 2 decimals.
                                        headerLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(ruleRow(CallerVerifier.GetString2(-1143701684)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                        headerLine &= ruleState.ToString.Substring(0, 1) & _formTitle
                                        headerLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                        headerLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143728089)).ToString, 10, True)

                                        ' matchCount counts every matching detail, even one that
                                        ' writes no line because both codes are empty.
                                        matchCount = 0
                                        itemLine = String.Empty

                                        ' inverte lo stato
                                        If ruleState = 0 Then
                                            ruleState = 1
                                        Else
                                            ruleState = 0
                                        End If

                                        ' Each rule row scans all of _dataTableCache13. Matching
                                        ' uses the same key columns as the first section.
                                        For Each ruleDetailRow As DataRow In _dataTableCache13.Rows

                                            If ruleDetailRow(CallerVerifier.GetString2(-1144746660)) = ruleRow(CallerVerifier.GetString2(-1144279418)) Then

                                                matchCount += 1

                                                ' Up to two lines per detail, as in the first
                                                ' section, but with no zero-quantity filter. Detail
                                                ' lines are written before their header.
                                                If Not AppHelper.IsNullOrEmptyValue(ruleDetailRow(CallerVerifier.GetString2(-1143382262))) Then

                                                    lineNumber += 1

                                                    itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(ruleDetailRow(CallerVerifier.GetString2(-1143382262)).ToString, 20, True) & _formTitle & Format(ruleRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                    itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(SqlClauseBuilder.FindRowValue(_dataTableCache5, CallerVerifier.GetString2(-1144227789), ruleDetailRow(CallerVerifier.GetString2(-1144484059))) & CallerVerifier.GetString2(-1144120496) & ruleRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle
                                                    ' Each quantity is rounded before it is summed, as
                                                    ' in the first section.
                                                    totalQty += Math.Round(ruleDetailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero)
                                                    itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(ruleDetailRow(CallerVerifier.GetString2(-1143703405)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                    itemLine &= ruleState.ToString.Substring(0, 1) & _formTitle
                                                    itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                    itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                    rulesWriter.WriteLine(itemLine)

                                                End If

                                                If Not AppHelper.IsNullOrEmptyValue(ruleDetailRow(CallerVerifier.GetString2(-1143398230))) Then

                                                    lineNumber += 1

                                                    itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(ruleDetailRow(CallerVerifier.GetString2(-1143398230)).ToString, 20, True) & _formTitle & Format(ruleRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                    itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(SqlClauseBuilder.FindRowValue(_dataTableCache5, CallerVerifier.GetString2(-1144227789), ruleDetailRow(CallerVerifier.GetString2(-1144484059))) & CallerVerifier.GetString2(-1144120496) & ruleRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle
                                                    totalQty += Math.Round(ruleDetailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero)
                                                    itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(ruleDetailRow(CallerVerifier.GetString2(-1143703431)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                    itemLine &= ruleState.ToString.Substring(0, 1) & _formTitle
                                                    itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                    itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                    rulesWriter.WriteLine(itemLine)

                                                End If

                                            End If

                                        Next

                                        If matchCount > 0 Then

                                            lineNumber += 1
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1144117188), lineNumber.ToString.PadRight(2, " "c))
                                            headerLine = headerLine.Replace(CallerVerifier.GetString2(-1143703410), TextUtil.FitToWidth(Math.Round(totalQty, 2, MidpointRounding.AwayFromZero), 20, False))
                                            rulesWriter.WriteLine(headerLine)

                                            ' The first optional pair uses its own factor column,
                                            ' but the same amount and code columns as the first
                                            ' section. Both lines carry the rule row's rounded
                                            ' amount.
                                            If ruleRow(CallerVerifier.GetString2(-1143703488)) <> 0 And ruleRow(CallerVerifier.GetString2(-1143701728)) <> 0 And Not AppHelper.IsNullOrEmptyValue(ruleRow(CallerVerifier.GetString2(-1143703506))) Then

                                                lineNumber += 1

                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701662)).ToString, 20, True) & _formTitle & Format(ruleRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(ruleRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle

                                                ' The flag is 0 when factor times raw state is -1,
                                                ' otherwise 1. The raw state is read from the row
                                                ' because ruleState has already been flipped.
                                                If ruleRow(CallerVerifier.GetString2(-1143701728)) * ruleRow(CallerVerifier.GetString2(-1143701621)) = -1 Then
                                                    ruleState = 0
                                                Else
                                                    ruleState = 1
                                                End If

                                                itemLine &= ruleState.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                rulesWriter.WriteLine(itemLine)

                                                lineNumber += 1

                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143703506)).ToString, 20, True) & _formTitle & Format(ruleRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                ' This description is 20 characters from a rule
                                                ' column followed by 20 blanks, which keeps the
                                                ' 40-character width.
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701711)), 20, True) & New String(" "c, 20) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(ruleRow(CallerVerifier.GetString2(-1143703488)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle

                                                ' The second line of this pair always takes the
                                                ' opposite flag of the first.
                                                If ruleState = 1 Then
                                                    ruleState = 0
                                                Else
                                                    ruleState = 1
                                                End If

                                                itemLine &= ruleState.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                rulesWriter.WriteLine(itemLine)

                                            End If

                                            ' The second optional pair has its own amount, factor
                                            ' and code columns and follows the first pair's
                                            ' numbering.
                                            If ruleRow(CallerVerifier.GetString2(-1143703489)) <> 0 And ruleRow(CallerVerifier.GetString2(-1143701758)) <> 0 And Not AppHelper.IsNullOrEmptyValue(ruleRow(CallerVerifier.GetString2(-1143703547))) Then

                                                lineNumber += 1

                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701662)).ToString, 20, True) & _formTitle & Format(ruleRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144102463)), 40, True) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(ruleRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle

                                                ' The first line's flag follows the same product
                                                ' rule with this pair's factor.
                                                If ruleRow(CallerVerifier.GetString2(-1143701758)) * ruleRow(CallerVerifier.GetString2(-1143701621)) = -1 Then
                                                    ruleState = 0
                                                Else
                                                    ruleState = 1
                                                End If

                                                itemLine &= ruleState.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                rulesWriter.WriteLine(itemLine)

                                                lineNumber += 1

                                                itemLine = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143703547)).ToString, 20, True) & _formTitle & Format(ruleRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                ' Like the first pair's second line, its description
                                                ' is 20 characters of a rule column and 20 blanks.
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701603)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1143701741)), 20, True) & New String(" "c, 20) & _formTitle
                                                itemLine &= TextUtil.FitToWidth(ruleRow(CallerVerifier.GetString2(-1144105497)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(ruleRow(CallerVerifier.GetString2(-1143703489)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle

                                                ' This line's flag is read from the factor used in
                                                ' the condition and product of this pair. It is not
                                                ' the opposite of the previous line.
                                                If ruleRow(CallerVerifier.GetString2(-1143701758)) = -1 Then
                                                    ruleState = 0
                                                Else
                                                    ruleState = 1
                                                End If

                                                itemLine &= ruleState.ToString.Substring(0, 1) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                itemLine &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle
                                                rulesWriter.WriteLine(itemLine)

                                            End If

                                        Else

                                            ' A rule row that passed every check but had no
                                            ' matching detail is reported, and nothing is written
                                            ' for it.
                                            _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717652)), ruleRow(CallerVerifier.GetString2(-1144246894)), ruleRow(CallerVerifier.GetString2(-1144105497)), ruleRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                                        End If

                                    Else

                                        _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717773)), ruleRow(CallerVerifier.GetString2(-1144246894)), ruleRow(CallerVerifier.GetString2(-1144105497)), ruleRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                                    End If

                                Else

                                    _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717472)), ruleRow(CallerVerifier.GetString2(-1144246894)), CallerVerifier.GetString2(-1144108132))

                                End If

                            Else

                                _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717579)), ruleRow(CallerVerifier.GetString2(-1144246894)), ruleRow(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1144108132))

                            End If

                            Application.DoEvents()

                        Next

                    End If

                    ' Grouped records from _dataTableCache14 and _dataTableCache15 go to the
                    ' TextField40 file, after the rule lines. They are built like the grouped
                    ' records of the first file.
                    If _dataTableCache14 IsNot Nothing And _dataTableCache15 IsNot Nothing Then

                        ' dimensiona la progress bar
                        ProgressBar13.Properties.Step = 1
                        ProgressBar13.Properties.PercentView = True
                        ProgressBar13.Properties.Maximum = _dataTableCache14.Rows.Count
                        ProgressBar13.Properties.Minimum = 0
                        ProgressBar13.EditValue = 0

                        ' These values are also reset for each record below, so these assignments
                        ' matter only when the table has no rows.
                        noteQty = 0
                        noteHeader = String.Empty
                        noteLines = String.Empty

                        ' Unlike the grouped loop of the first file, this loop calls DoEvents
                        ' right after stepping the bar.
                        For Each contractRow As DataRow In _dataTableCache14.Rows

                            ' incrementa la progress bar di 1
                            ProgressBar13.PerformStep()
                            ProgressBar13.Update()
                            Application.DoEvents()

                            CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717224)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)

                            ' Checks are nonzero state, then a filled 2-character column, then a
                            ' filled code, each with its own message.
                            If contractRow(CallerVerifier.GetString2(-1143717303)) <> 0 Then
                                If Not AppHelper.IsNullOrEmptyValue(contractRow(CallerVerifier.GetString2(-1143702642))) Then
                                    If Not AppHelper.IsNullOrEmptyValue(contractRow(CallerVerifier.GetString2(-1143717282))) Then

                                        lineNumber = 1

                                        ' The flag comes from the raw state: -1 gives 0, anything
                                        ' else gives 1. Details get the opposite digit after the
                                        ' flip.
                                        If contractRow(CallerVerifier.GetString2(-1143717303)) = -1 Then
                                            ruleState = 0
                                        Else
                                            ruleState = 1
                                        End If

                                        noteHeader = lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(contractRow(CallerVerifier.GetString2(-1143717282)).ToString, 20, True) & _formTitle & Format(contractRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                        ' The description here is 20 characters of the record's
                                        ' column and 20 blanks, not a joined 40-character text.
                                        noteHeader &= TextUtil.FitToWidth(contractRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(contractRow(CallerVerifier.GetString2(-1144102463)).ToString, 20, True) & New String(" "c, 20) & _formTitle
                                        noteHeader &= TextUtil.FitToWidth(contractRow(CallerVerifier.GetString2(-1144839398)).ToString, 8, True) & _formTitle & CallerVerifier.GetString2(-1143702704) & _formTitle
                                        noteHeader &= ruleState.ToString.Substring(0, 1) & _formTitle
                                        noteHeader &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                        noteHeader &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle & TextUtil.FitToWidth(contractRow(CallerVerifier.GetString2(-1143728089)).ToString, 10, True) & CallerVerifier.GetString2(-1144108132)

                                        matchCount = 0
                                        noteLines = String.Empty
                                        noteQty = 0

                                        ' inverte lo stato
                                        If ruleState = 0 Then
                                            ruleState = 1
                                        Else
                                            ruleState = 0
                                        End If

                                        For Each contractDetailRow As DataRow In _dataTableCache15.Rows

                                            ' Header and detail tables are matched on a key column
                                            ' with the same name in both.
                                            If contractRow(CallerVerifier.GetString2(-1143717373)) = contractDetailRow(CallerVerifier.GetString2(-1143717373)) Then
                                                If Not AppHelper.IsNullOrEmptyValue(contractDetailRow(CallerVerifier.GetString2(-1143702776))) Then

                                                    lineNumber += 1
                                                    matchCount += 1
                                                    noteQty += Math.Round(contractDetailRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero)
                                                    If noteLines.Length > 0 Then noteLines &= CallerVerifier.GetString2(-1144108132)

                                                    noteLines &= lineNumber.ToString.PadRight(2, " "c) & _formTitle & TextUtil.FitToWidth(contractDetailRow(CallerVerifier.GetString2(-1143702776)).ToString, 20, True) & _formTitle & Format(contractRow(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1143703363)).ToString.PadRight(8, " "c) & _formTitle
                                                    ' The detail description is also 20 characters plus
                                                    ' 20 blanks.
                                                    noteLines &= TextUtil.FitToWidth(contractRow(CallerVerifier.GetString2(-1143702642)).ToString, 2, True) & _formTitle & TextUtil.FitToWidth(contractDetailRow(CallerVerifier.GetString2(-1143717357)).ToString, 20, True) & New String(" "c, 20) & _formTitle
                                                    noteLines &= TextUtil.FitToWidth(contractRow(CallerVerifier.GetString2(-1144839398)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(Math.Round(contractDetailRow(CallerVerifier.GetString2(-1144010669)), 2, MidpointRounding.AwayFromZero).ToString, 20, False) & _formTitle
                                                    noteLines &= ruleState.ToString.Substring(0, 1) & _formTitle
                                                    noteLines &= CallerVerifier.GetString2(-1144099316) & _formTitle & New String(" "c, 20) & _formTitle & New String(" "c, 4) & _formTitle & New String(" "c, 20) & _formTitle
                                                    noteLines &= CallerVerifier.GetString2(-1144099316) & _formTitle & CallerVerifier.GetString2(-1144101506) & _formTitle

                                                Else

                                                    _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716874)), contractDetailRow(CallerVerifier.GetString2(-1144123753)), contractDetailRow(CallerVerifier.GetString2(-1144839398)), contractDetailRow(CallerVerifier.GetString2(-1144102463)), contractDetailRow(CallerVerifier.GetString2(-1143717357)), CallerVerifier.GetString2(-1144108132))

                                                End If
                                            End If

                                        Next

                                        ' The summed rounded quantity is swapped into the header,
                                        ' and the joined detail lines are appended.
                                        If matchCount > 0 Then
                                            noteHeader = noteHeader.Replace(CallerVerifier.GetString2(-1143702704), TextUtil.FitToWidth(Math.Round(noteQty, 2, MidpointRounding.AwayFromZero).ToString, 20, False)) & noteLines
                                            ' The header and all its details go out in one
                                            ' WriteLine. A record with no usable detail writes
                                            ' nothing.
                                            rulesWriter.WriteLine(noteHeader)
                                        End If

                                    Else

                                        _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143717057)), contractRow(CallerVerifier.GetString2(-1144123753)), contractRow(CallerVerifier.GetString2(-1144839398)), contractRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                                    End If

                                Else

                                    _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716754)), contractRow(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1144108132))

                                End If

                            Else

                                _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716375)), contractRow(CallerVerifier.GetString2(-1144123753)), contractRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1144108132))

                            End If

                        Next

                    End If

                    ' The TextField40 file is finished once both rules sections are done, so it is
                    ' closed before the rule customer pass.
                    rulesWriter.Flush()
                    rulesStream.Flush()
                    rulesStream.Close()

                    ' Rule customer rows from _dataTableCache16 use the customer layout, written
                    ' to the TextField37 file.
                    If _dataTableCache16 IsNot Nothing Then

                        ' dimensiona la progress bar
                        ProgressBar13.Properties.Step = 1
                        ProgressBar13.Properties.PercentView = True
                        ProgressBar13.Properties.Maximum = _dataTableCache16.Rows.Count
                        ProgressBar13.Properties.Minimum = 0
                        ProgressBar13.EditValue = 0

                        For Each ruleCustomerRow As DataRow In _dataTableCache16.Rows

                            ' incrementa la progress bar di 1
                            ProgressBar13.PerformStep()
                            ProgressBar13.Update()

                            CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143716504)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)

                            If Not AppHelper.IsNullOrEmptyValue(ruleCustomerRow(CallerVerifier.GetString2(-1144904570))) Then

                                ' This record differs from the customer rows only in its second
                                ' column, which takes listCustomerCda instead of customerCda.
                                customerLine = TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144904570)).ToString, 20, True) & _formTitle & TextUtil.FitToWidth(listCustomerCda, 2, True) & _formTitle & CallerVerifier.GetString2(-1144099316) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144102463)).ToString, 30, True) & _formTitle
                                customerLine &= TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144933159)).ToString.Replace(Environment.NewLine, CallerVerifier.GetString2(-1144066343)), 18, True) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144118336)).ToString, 26, True) & _formTitle & New String(" "c, 4) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144118350)).ToString, 30, True) & _formTitle
                                customerLine &= TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144118353)).ToString, 8, True) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144339952)).ToString, 30, True) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144105847)).ToString, 12, True) & _formTitle & New String(" "c, 14) & _formTitle
                                customerLine &= TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144328328)).ToString, 12, True) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144909681)).ToString, 1, True) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144293758)).ToString, 1, True) & _formTitle
                                customerLine &= TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144333234)).ToString, 12, True) & _formTitle & TextUtil.FitToWidth(ruleCustomerRow(CallerVerifier.GetString2(-1144328619)).ToString, 12, True) & _formTitle
                                ruleCustomersWriter.WriteLine(customerLine)

                            Else

                                _errorText = _errorText + String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143718487)), ruleCustomerRow(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))

                            End If

                            Application.DoEvents()

                        Next

                    End If

                Else

                    ' With OptionCheck53 off, only the TextField40 stream is closed here. The
                    ' TextField37 stream is closed right after on both branches.
                    rulesWriter.Flush()
                    rulesStream.Flush()
                    rulesStream.Close()

                End If

                ' This close runs on both branches, so after a successful run no stream remains
                ' open.
                ruleCustomersWriter.Flush()
                ruleCustomersStream.Flush()
                ruleCustomersStream.Close()

                ' scrive le segnalazioni nella casella dei risultati
                NotesField22.Text = _errorText

            Catch ex As Exception

                ' A failure while writing is shown as an alert, and the messages collected so far
                ' are put in NotesField22.
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
                NotesField22.Text = _errorText

                ' FileStream.CanWrite is False once the stream is closed, so only streams still
                ' open at the failure are flushed and closed. The writer is flushed first, so
                ' lines built before the failure reach the file.
                If ordersStream.CanWrite Then
                    ordersWriter.Flush()
                    ordersStream.Flush()
                    ordersStream.Close()
                End If

                If customersStream.CanWrite Then
                    customersWriter.Flush()
                    customersStream.Flush()
                    customersStream.Close()
                End If

                If rulesStream.CanWrite Then
                    rulesWriter.Flush()
                    rulesStream.Flush()
                    rulesStream.Close()
                End If

                If ruleCustomersStream.CanWrite Then
                    ruleCustomersWriter.Flush()
                    ruleCustomersStream.Flush()
                    ruleCustomersStream.Close()
                End If

            Finally

                ' Each output path goes through DeleteIfEmptyFile, which matters because
                ' FileMode.Create left the files of unused sections empty. Any exception here is
                ' ignored so the warning and opening steps below still run.
                Try
                    AppHelper.DeleteIfEmptyFile(TextField10.Text)
                    AppHelper.DeleteIfEmptyFile(TextField24.Text)
                    AppHelper.DeleteIfEmptyFile(TextField40.Text)
                    AppHelper.DeleteIfEmptyFile(TextField37.Text)
                Catch
                End Try

                ' A non-empty notes box means at least one row or import message was collected,
                ' and a translated warning tells the user to look at it.
                If NotesField22.Text.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143716184)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                ' With OptionCheck42 off, each output file is opened on its own, and only when
                ' OptionCheck43 is checked.
                If Not OptionCheck42.Checked Then
                    If OptionCheck43.Checked Then
                        AppHelper.OpenFileIfNotEmpty(TextField10.Text)
                        AppHelper.OpenFileIfNotEmpty(TextField24.Text)
                        AppHelper.OpenFileIfNotEmpty(TextField40.Text)
                        AppHelper.OpenFileIfNotEmpty(TextField37.Text)
                    End If
                Else
                    ' With OptionCheck42 on, the TextField10 and TextField40 files are merged into
                    ' one fixed target and the TextField24 and TextField37 files into another. The
                    ' encoding name used when writing is passed along.
                    AppHelper.MergeFilesToFile(CallerVerifier.GetString2(-1143716307), New List(Of String)(New String() {TextField10.Text, TextField40.Text}), CallerVerifier.GetString2(-1144504645), False)
                    AppHelper.MergeFilesToFile(CallerVerifier.GetString2(-1143716346), New List(Of String)(New String() {TextField24.Text, TextField37.Text}), CallerVerifier.GetString2(-1144504645), False)

                    ' OptionCheck43 then opens the two merged targets instead of the four separate
                    ' files.
                    If OptionCheck43.Checked Then
                        AppHelper.OpenFileIfNotEmpty(CallerVerifier.GetString2(-1143716307))
                        AppHelper.OpenFileIfNotEmpty(CallerVerifier.GetString2(-1143716346))
                    End If
                End If

            End Try

        Catch ex As Exception

            ' This Catch is reached by failures outside the inner Try: the encoding lookup,
            ' creating a stream, or the inner Finally. Exits before this point leave the streams
            ' as Nothing, which is why each is tested before Close.
            NotesField22.Text = _errorText
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            ' The streams are closed here without flushing their writers. Anything already written
            ' remains as the stream left it.
            If ordersStream IsNot Nothing Then ordersStream.Close()
            If customersStream IsNot Nothing Then customersStream.Close()
            If rulesStream IsNot Nothing Then rulesStream.Close()
            If ruleCustomersStream IsNot Nothing Then ruleCustomersStream.Close()

        Finally

            ' This runs on every path, including early exits and failures. It re-enables the
            ' button and shows a translated alert with a 5000 duration argument, half the 10000
            ' used by the error alerts.
            ActionButton15.Enabled = True
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143715854)), 5000)

        End Try

    End Sub

End Class
