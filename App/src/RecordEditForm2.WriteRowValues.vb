' Fills the first row of the "dv" table of a DataSet with key fields, four slot groups and money
' columns scaled by a factor, then turns that row and two other tables into one delimited string
' driven by a stored template. WriteRowValues takes its key fields either from scalar queries on
' RecordId or from other columns of the same row. It sorts the entries of ItemCodes, ItemLabels
' and ItemAmounts into four slots by a looked-up slot number, and writes each slot under column
' names built from SlotSuffix1 to SlotSuffix4. BuildCodeString reads many of the columns
' WriteRowValues writes, so it sees current values only after WriteRowValues has run. Both report
' failures through GridHelper alerts; WriteRowValues rethrows, while BuildCodeString returns an
' empty string.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub WriteRowValues(ByVal ds As DataSet, ByVal fromDatabase As Boolean)
        Try
            Dim i As Short
            ' Multiplier for every money column below; it is stored back into "da" and scales each
            ' signed and absolute amount.
            Dim factor As Integer
            ' And evaluates both sides, so RecordId must not be Nothing here even when
            ' fromDatabase is False. With fromDatabase True but an empty RecordId, the row-copy
            ' branch runs instead.
            If fromDatabase And RecordId.Length > 0 Then
                ' Each field is read with its own scalar query on the same key. A failing query
                ' cancels the open edit, and the Catch shows an alert and passes the error on.
                factor = DataAccess2.ExecuteScalarInt("SELECT da FROM dv WHERE bq = '" & Replace(RecordId, "'", "''") & "' AND co = " & ReportContext.PrintJobRunner.ccal)
                With ds.Tables("dv").Rows(0)
                    .BeginEdit()
                    .Item("bq") = DataAccess2.ExecuteScalarString("SELECT bq FROM dv WHERE bq = '" & Replace(RecordId, "'", "''") & "' AND co = " & ReportContext.PrintJobRunner.ccal)
                    .Item("da") = factor
                    .Item("aj") = DataAccess2.ExecuteScalarString("SELECT aj FROM dv WHERE bq = '" & Replace(RecordId, "'", "''") & "' AND co = " & ReportContext.PrintJobRunner.ccal)
                    .Item("bz") = DataAccess2.ExecuteScalarString("SELECT bz FROM dv WHERE bq = '" & Replace(RecordId, "'", "''") & "' AND co = " & ReportContext.PrintJobRunner.ccal)
                    .EndEdit()
                End With
            Else
                ' In the row-copy path the key columns are refilled from cct, cfd and ccu of the
                ' same row, and "da" must already hold a value Convert.ToInt32 accepts.
                factor = Convert.ToInt32(ds.Tables("dv").Rows(0).Item("da"))
                With ds.Tables("dv").Rows(0)
                    .BeginEdit()
                    .Item("bq") = ds.Tables("dv").Rows(0).Item("cct")
                    .Item("da") = factor
                    .Item("aj") = ds.Tables("dv").Rows(0).Item("cfd")
                    .Item("bz") = ds.Tables("dv").Rows(0).Item("ccu")
                    .EndEdit()
                End With
            End If

            Dim baseValue As String
            Dim labels As New List(Of String)
            Dim amounts As New List(Of String)
            Dim slot As Byte
            Dim codes As New List(Of String)

            ' Each slot starts as "0" so an unfilled slot still parses as decimal zero below.
            For i = 1 To 4
                labels.Add("0")
                amounts.Add("0")
                codes.Add("0")
            Next

            baseValue = String.Empty
            ' A code of "0" marks the base entry, and its label becomes baseValue; if several
            ' entries have that code, the last one wins. Other codes look up their slot number.
            For i = 0 To ItemCodes.Count - 1
                If ItemCodes.Item(i) = "0" Then
                    baseValue = ItemLabels.Item(i)
                Else
                    ' DataAccess.BaseUrl is reused as a scratch string, here holding the query
                    ' text; the same code is matched against both bq and dq.
                    DataAccess.BaseUrl = "SELECT bt FROM bk WHERE bq = '" & Replace(ItemCodes.Item(i), "'", "''") & "' AND dq = '" & Replace(ItemCodes.Item(i), "'", "''") & "' AND co = " & ReportContext.PrintJobRunner.ccal
                    slot = DataAccess2.ExecuteScalarByte(DataAccess.BaseUrl)
                    ' A slot number outside 1 to 4 only raises a warning and the entry is dropped.
                    ' An entry whose slot is already taken overwrites the earlier one.
                    If slot < 1 Or slot > 4 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("1569301200"), ItemCodes.Item(i)), TranslationModule.Translate("1569301388"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        labels.Item(slot - 1) = ItemLabels.Item(i)
                        amounts.Item(slot - 1) = ItemAmounts.Item(i)
                        codes.Item(slot - 1) = ItemCodes.Item(i)
                    End If
                End If
            Next i

            ' For each slot, the suffix from SlotSuffix1 to SlotSuffix4 is placed in
            ' DataAccess.BaseUrl and used to build the column names, e.g. "a" & suffix or "d" &
            ' suffix & "clr".
            For i = 1 To 4
                If i = 1 Then
                    DataAccess.BaseUrl = ReportContext.PrintJobRunner.SlotSuffix1
                ElseIf i = 2 Then
                    DataAccess.BaseUrl = ReportContext.PrintJobRunner.SlotSuffix2
                ElseIf i = 3 Then
                    DataAccess.BaseUrl = ReportContext.PrintJobRunner.SlotSuffix3
                ElseIf i = 4 Then
                    DataAccess.BaseUrl = ReportContext.PrintJobRunner.SlotSuffix4
                End If
                With ds.Tables("dv").Rows(0)
                    .BeginEdit()
                    ' Dots become commas before Convert.ToDecimal, which parses with the current
                    ' culture. The code text is converted too, so a code that is not numeric
                    ' throws and ends in the Catch.
                    .Item("a" & DataAccess.BaseUrl) = Convert.ToDecimal(codes.Item(i - 1).Replace("."c, ","c))
                    .Item("b" & DataAccess.BaseUrl) = Convert.ToDecimal(labels.Item(i - 1).Replace("."c, ","c))
                    .Item("c" & DataAccess.BaseUrl) = Convert.ToDecimal(amounts.Item(i - 1).Replace("."c, ","c))
                    ' The clr columns get the signed product with factor and the clu columns its
                    ' absolute value. For example, label "-2.5" with factor 3 gives -7.5 and 7.5,
                    ' each passed through AppHelper.FormatMoney.
                    .Item("d" & DataAccess.BaseUrl & "clr") = AppHelper.FormatMoney(Convert.ToDecimal(labels.Item(i - 1).Replace("."c, ","c)) * factor)
                    .Item("e" & DataAccess.BaseUrl & "clr") = AppHelper.FormatMoney(Convert.ToDecimal(amounts.Item(i - 1).Replace("."c, ","c)) * factor)
                    .Item("d" & DataAccess.BaseUrl & "clu") = AppHelper.FormatMoney(Math.Abs(Convert.ToDecimal(labels.Item(i - 1).Replace("."c, ","c)) * factor))
                    .Item("e" & DataAccess.BaseUrl & "clu") = AppHelper.FormatMoney(Math.Abs(Convert.ToDecimal(amounts.Item(i - 1).Replace("."c, ","c)) * factor))
                    .EndEdit()
                End With
            Next i

            ' With no base entry, baseValue stays empty; setting it to "0" keeps the conversions
            ' below from failing and writes zero amounts.
            If baseValue.Length = 0 Then baseValue = "0"
            With ds.Tables("dv").Rows(0)
                .BeginEdit()
                .Item("ki") = Convert.ToDecimal(baseValue.Replace("."c, ","c))
                .Item("ee") = AppHelper.FormatMoney(Convert.ToDecimal(baseValue.Replace("."c, ","c)) * factor)
                .Item("ch") = AppHelper.FormatMoney(Math.Abs(Convert.ToDecimal(baseValue.Replace("."c, ","c)) * factor))
                ' kp and kq are multiplied late-bound as they stand in the row, so they must hold
                ' numeric values. ef and eh take the signed products, and eg and ei the absolute
                ' ones.
                .Item("ef") = AppHelper.FormatMoney(CDec(.Item("kp") * factor))
                .Item("eg") = AppHelper.FormatMoney(CDec(Math.Abs(.Item("kp") * factor)))
                .Item("eh") = AppHelper.FormatMoney(CDec(.Item("kq") * factor))
                .Item("ei") = AppHelper.FormatMoney(CDec(Math.Abs(.Item("kq") * factor)))
                .EndEdit()
            End With
        Catch ex As Exception
            GridHelper.ShowTimedAlert(TranslationModule.Translate("1569301160") & " " & ex.Message.ToString, 10000)
            ' Each earlier block ended with EndEdit, so CancelEdit only discards the changes of a
            ' block still open when the error occurred; completed blocks stay in the row.
            ds.Tables("dv").Rows(0).CancelEdit()
            ' Throw without an argument passes the same exception on to the caller with its stack
            ' trace.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds a string from the template in column td of table ge (primary) or gg, keyed by
    ''' SelectedCount and ccal. It returns an empty string after showing a message whenever the
    ''' template is missing, a part is invalid or any step throws.
    ''' </summary>
    Private Function BuildCodeString(ByVal ds As DataSet, ByVal primary As Boolean) As String
        Try

            Dim s As String
            If primary Then
                s = DataAccess2.ExecuteScalarString("SELECT td FROM ge WHERE bq = '" & CStr(ReportContext.PrintJobRunner.SelectedCount) & "' AND co = " & ReportContext.PrintJobRunner.ccal)
            Else
                s = DataAccess2.ExecuteScalarString("SELECT td FROM gg WHERE bq = '" & CStr(ReportContext.PrintJobRunner.SelectedCount) & "' AND co = " & ReportContext.PrintJobRunner.ccal)
            End If
            ' An empty result means no template was found; FirstValue is only used in the message
            ' text.
            If s.Length = 0 Then
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("1569301974"), FirstValue), 5000)
                BuildCodeString = String.Empty
                Exit Function
            End If

            Dim builder As New System.Text.StringBuilder()
            Dim result As String
            ' Template numbers are 1-based positions in this list of 46 values: position 1 is cb
            ' of ca, positions 2 to 5 come from sa, and the rest come from the dv row. Reordering
            ' these lines changes what every stored template refers to.
            Dim values As New List(Of String)
            values.Add(ds.Tables("ca").Rows(0).Item("cb"))
            values.Add(ds.Tables("sa").Rows(0).Item("cb"))
            values.Add(ds.Tables("sa").Rows(0).Item("bi"))
            values.Add(ds.Tables("sa").Rows(0).Item("bj"))
            values.Add(ds.Tables("sa").Rows(0).Item("be"))
            values.Add(ds.Tables("dv").Rows(0).Item("bq"))
            values.Add(ds.Tables("dv").Rows(0).Item("aj"))
            values.Add(ds.Tables("dv").Rows(0).Item("bz"))
            values.Add(ds.Tables("dv").Rows(0).Item("ca"))
            values.Add(ds.Tables("dv").Rows(0).Item("cc"))
            values.Add(ds.Tables("dv").Rows(0).Item("cb"))
            values.Add(ds.Tables("dv").Rows(0).Item("dp"))
            values.Add(ds.Tables("dv").Rows(0).Item("bj"))
            values.Add(ds.Tables("dv").Rows(0).Item("dq"))
            values.Add(ds.Tables("dv").Rows(0).Item("dr"))
            values.Add(ds.Tables("dv").Rows(0).Item("ds"))
            values.Add(ds.Tables("dv").Rows(0).Item("dt"))
            values.Add(ds.Tables("dv").Rows(0).Item("ki"))
            values.Add(ds.Tables("dv").Rows(0).Item("kp"))
            values.Add(ds.Tables("dv").Rows(0).Item("kq"))
            values.Add(ds.Tables("dv").Rows(0).Item("ci"))
            values.Add(ds.Tables("dv").Rows(0).Item("cj"))
            values.Add(ds.Tables("dv").Rows(0).Item("cu"))
            values.Add(ds.Tables("dv").Rows(0).Item("cv"))
            values.Add(ds.Tables("dv").Rows(0).Item("cw"))
            values.Add(ds.Tables("dv").Rows(0).Item("bm"))
            values.Add(ds.Tables("dv").Rows(0).Item("cg"))
            values.Add(ds.Tables("dv").Rows(0).Item("ej"))
            values.Add(ds.Tables("dv").Rows(0).Item("ee"))
            values.Add(ds.Tables("dv").Rows(0).Item("ef"))
            values.Add(ds.Tables("dv").Rows(0).Item("eh"))
            values.Add(ds.Tables("dv").Rows(0).Item("en"))
            values.Add(ds.Tables("dv").Rows(0).Item("eo"))
            values.Add(ds.Tables("dv").Rows(0).Item("ep"))
            values.Add(ds.Tables("dv").Rows(0).Item("eq"))
            values.Add(ds.Tables("dv").Rows(0).Item("er"))
            values.Add(ds.Tables("dv").Rows(0).Item("es"))
            values.Add(ds.Tables("dv").Rows(0).Item("et"))
            values.Add(ds.Tables("dv").Rows(0).Item("fg"))
            values.Add(ds.Tables("dv").Rows(0).Item("ch"))
            values.Add(ds.Tables("dv").Rows(0).Item("eg"))
            values.Add(ds.Tables("dv").Rows(0).Item("ei"))
            values.Add(ds.Tables("dv").Rows(0).Item("fz"))
            values.Add(ds.Tables("dv").Rows(0).Item("ga"))
            values.Add(ds.Tables("dv").Rows(0).Item("gb"))
            values.Add(ds.Tables("dv").Rows(0).Item("gc"))

            Dim parts() As String
            ' CChar keeps only the first character of FifthValue as the separator. Because s is
            ' not empty, Split yields at least one part.
            parts = s.Split(CChar(FifthValue))
            Dim i As Integer
            For i = 0 To parts.Length - 1
                parts(i) = parts(i).Trim
                ' There are three kinds of part: an empty one adds only the separator, a number
                ' picks a value, and anything else is a literal. Every kind is followed by the
                ' three-character separator ' '.
                If parts(i) = String.Empty Then
                    builder.Append("' '")
                ElseIf IsNumeric(parts(i)) Then
                    ' Only the upper bound is checked. With 46 values, part "47" stops with an
                    ' error message, while "3" appends the third value, bi of sa.
                    If Convert.ToInt32(parts(i)) > values.Count Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("1569301889"), parts(i), FirstValue), TranslationModule.Translate("1569301388"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        BuildCodeString = String.Empty
                        Exit Function
                    End If
                    builder.Append(values.Item(CInt(parts(i) - 1)))
                    builder.Append("' '")
                Else
                    ' A literal loses its first and last characters, so it needs at least three to
                    ' keep one; a five-character part xABCx appends ABC.
                    If parts(i).Length < 3 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("1569301721"), parts(i), FirstValue), TranslationModule.Translate("1569301388"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        BuildCodeString = String.Empty
                        Exit Function
                    End If
                    builder.Append(parts(i).Substring(1, parts(i).Length - 2))
                    builder.Append("' '")
                End If

            Next
            result = builder.ToString
            ' Each part added three characters, so the builder is never shorter than three.
            ' Dropping the last character removes only the final quote, leaving a trailing quote
            ' and space: parts "1" and "" with value X give "X' '' ", which is then wrapped in
            ' Prefix and FourthValue.
            result = result.Substring(0, result.Length - 1)
            BuildCodeString = Prefix & result & FourthValue
        Catch ex As Exception
            ' Unlike in WriteRowValues, errors here are not rethrown; the caller sees only an
            ' empty string.
            GridHelper.ShowTimedAlert(TranslationModule.Translate("1569301387") & " " & ex.Message.ToString, 10000)
            BuildCodeString = String.Empty
        End Try
    End Function

End Class
