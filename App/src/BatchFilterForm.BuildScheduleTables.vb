' Builds two tables for a date range: a grid table with one row per record from a base query and
' one text column per day, and a copy of it whose day cells hold JSON entries. Day columns run
' from DateEdit3 to DateEdit4. One or both option branches then run queries for date ranges; each
' branch fills the grid cells and writes the JSON entries into the copy. A final pass chosen by
' `counter` sets the IsHoliday flag from the cell contents between DateEdit1 and DateEdit2. Every
' day column is named by the same `"c_" & Format(date, "dd/MM/yyyy")` pattern, so each lookup must
' build the name that way.
Imports System.IO
Imports Newtonsoft.Json

Partial Public NotInheritable Class BatchFilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns (grid table, JSON table), or (Nothing, Nothing) when it stops early or fails.
    ''' `kalokairi` is passed when the IsHoliday column is created. `counter` values 1, 2 and 3
    ''' choose a holiday pass; any other value skips all three.
    ''' </summary>
    Public Function BuildScheduleTables(ByVal kalokairi As Boolean, counter As Integer) As (DataTable, DataTable)
        Try
            ' At least one of the two options must be checked. `Return Nothing` on a tuple
            ' function gives (Nothing, Nothing), which is the same result the outer Catch returns.
            If Not OptionCheck1.Checked And Not OptionCheck2.Checked Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Δεν εχετε επιλεξει τύπο αξιολόγησης ώστε να δημιουργηθεί το πλάνο!", "Πλάνο Σημάτων", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return Nothing
            End If
            ' Reset here, then set to a fixed prefix once the columns exist, then extended once
            ' for each day column.
            _filterText = String.Empty
            Try
                Dim days As Integer = DateEdit4.DateTime.Subtract(DateEdit3.DateTime).Days + 1
            Catch ex As Exception
            End Try
            Dim dt As New DataTable With {.TableName = "Plan_Semantwn"}
            DataAccess.AddIntColumn(dt, "teacherName", -1, False, 0, False)
            DataAccess.AddIntColumn(dt, "present", -1, False, 0, False)
            DataAccess.AddIntColumn(dt, "teacherID", -1, False, 0, False)
            DataAccess.AddBoolColumn(dt, "IsHoliday", kalokairi, -1, False)
            DataAccess.AddStringColumn(dt, "dayName", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "dayServices", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt, "daySchedules", -1, False, 0, False)
            _filterText = "Ανενεργός καθηγητής "
            ' Rows.Find on both tables depends on this key. If the base query returns a duplicate
            ' teacherID, Rows.Add throws a ConstraintException, and the outer Catch turns that
            ' into (Nothing, Nothing).
            dt.PrimaryKey = {dt.Columns("teacherID")}
            Dim columncounter As Integer = 0
            Dim loopedDate As Date = DateEdit3.DateTime.Date
            ' Both ends are included. DateEdit3 on the 1st and DateEdit4 on the 3rd give three
            ' columns. If the end date is before the start date, no day columns are created.
            Do While loopedDate <= DateEdit4.DateTime.Date
                Dim colname As String = "c_" & Format(loopedDate, "dd/MM/yyyy")
                Dim hl As String = AppHelper.GetGreekWeekdayName(loopedDate) & CallerVerifier.GetString2(-1144118488) & Format(loopedDate, "dd/MM/yyyy")
                ' The later passes compare cells with "result", the value passed here, to tell
                ' days no date range wrote to from days that were filled.
                DataAccess.AddStringColumn(dt, colname, True, 0, hl, "result", -1)
                ' Adds one settings-derived piece for each day, so a 3-day range leaves the prefix
                ' followed by three pieces.
                _filterText += CallerVerifier.GetString2(-1144066343) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594709), CallerVerifier.GetString2(-1144033585))
                loopedDate = loopedDate.AddDays(1)
                columncounter += 1
            Loop

            Dim joins As String = CallerVerifier.GetString2(-1143540213)
            ' A filter piece is added only when its combo holds a value, and that value goes
            ' through EscapeQuotes before it is placed in the SQL text.
            If ItemCombo1.EditValue <> String.Empty Then joins += CallerVerifier.GetString2(-1143539730) & AppHelper.EscapeQuotes(ItemCombo1.EditValue) & CallerVerifier.GetString2(-1144051193)
            If ItemCombo3.EditValue <> String.Empty Then joins += CallerVerifier.GetString2(-1143539764) & AppHelper.EscapeQuotes(ItemCombo3.EditValue) & CallerVerifier.GetString2(-1144051193)
            If ItemCombo2.EditValue <> String.Empty Then joins += CallerVerifier.GetString2(-1143539807) & AppHelper.EscapeQuotes(ItemCombo2.EditValue) & CallerVerifier.GetString2(-1144051193)
            Dim sqlq As String = CallerVerifier.GetString2(-1143539813) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143539496), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1143074738) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143539545), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1143539581) & joins & CallerVerifier.GetString2(-1143539323)

            Dim dt_temptable As DataTable = DataAccess2.FillDataTable(sqlq, CallerVerifier.GetString2(-1143539336))
            ' Gives the query result a key on teacherID. A duplicate teacherID in the result
            ' throws here and is handled by the outer Catch.
            dt_temptable.PrimaryKey = {dt_temptable.Columns("teacherID")}
            Dim i_cnt As Integer = 0
            ProgressBar1.Properties.Step = 1
            ProgressBar1.Properties.PercentView = False
            ' The loop steps twice per row, so the maximum is twice the row count. With 50 rows
            ' the bar ends at exactly 100.
            ProgressBar1.Properties.Maximum = dt_temptable.Rows.Count * 2
            ProgressBar1.Properties.Minimum = 0
            ProgressBar1.EditValue = 0

            For Each tr As DataRow In dt_temptable.Rows
                ProgressBar1.PerformStep()
                ProgressBar1.Refresh()
                Dim nr As DataRow = dt.NewRow()
                i_cnt += 1
                ProgressBar1.PerformStep()
                ' The int column named teacherName receives the row's running position (1, 2, 3,
                ' …), not a name.
                nr("teacherName") = i_cnt
                nr("teacherID") = tr("teacherID")
                nr("dayName") = tr("dayName")
                nr("daySchedules") = tr(CallerVerifier.GetString2(-1144673483))
                nr("dayServices") = tr("dayServices")
                dt.Rows.Add(nr)
            Next
            ' The copy is taken before either branch edits `dt`. Both tables therefore have the
            ' same keys and day columns. From here on, `dt` gets display text and `dt_end` gets
            ' JSON.
            Dim dt_end As DataTable = dt.Copy
            Dim akg_json As New BookingRules.AppEntry
            ' Rows edited in this branch are marked present = 1, and the returned grid view
            ' filters those rows out.
            If OptionCheck2.Checked Then
                sqlq = CallerVerifier.GetString2(-1143539340) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1143538361) & FormLauncher.ColumnCount.ToString() &
                    CallerVerifier.GetString2(-1143283191) & DataAccess.FalseText &
                    CallerVerifier.GetString2(-1143553890) & AppHelper.FormatValueForQuery(DateEdit4.Text) &
                    CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(DateEdit3.Text) &
                    CallerVerifier.GetString2(-1143282849)

                Dim teachers As DataTable = DataAccess2.FillDataTable(sqlq, CallerVerifier.GetString2(-1143282934))
                teachers.PrimaryKey = {teachers.Columns(CallerVerifier.GetString2(-1143282918))}
                For Each teacherr As Object In teachers.Rows
                    ' One row with an empty teacherID aborts the whole build, not just that row.
                    If AppHelper.IsNullOrEmptyValue(teacherr("teacherID")) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Ο καθηγητής " & teacherr(CallerVerifier.GetString2(-1144106731)) & " είναι σε αναστολή!", "Πλάνο Σημάτων", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return Nothing
                    End If
                    ' The two tables share their keys. So when `destRow` is found, `dt_nedit` is
                    ' found as well, and rows missing from the base query are skipped.
                    Dim destRow As DataRow = dt.Rows.Find(teacherr("teacherID"))
                    Dim planovjson As String = String.Empty
                    Dim dt_nedit As DataRow = dt_end.Rows.Find(teacherr("teacherID"))
                    If destRow Is Nothing Then Continue For
                    ' The Finally block always closes this edit, even when the day loop throws.
                    destRow.BeginEdit()
                    destRow("present") = 1
                    Try
                        Dim loopdate As Date = teacherr(CallerVerifier.GetString2(-1144058935))
                        Dim todate As Date = teacherr(CallerVerifier.GetString2(-1144058909))
                        ' The end date is exclusive. A range from the 10th to the 13th covers the
                        ' 10th, 11th and 12th.
                        todate = todate.AddDays(-1)
                        Do Until loopdate > todate

                            planovjson = "c_" & Format(loopdate, "dd/MM/yyyy")
                            ' The cell text is the row's value and "|", then one separator-led
                            ' part for each settings flag equal to 1, then the teacherName field.
                            Dim dino As String = teacherr(CallerVerifier.GetString2(-1144046671)) & "|"
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143554042), True) = 1 Then dino += CallerVerifier.GetString2(-1144120496) & Format(teacherr(CallerVerifier.GetString2(-1144099448)), "dd.MM.yyyy")
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143553554), True) = 1 Then dino += CallerVerifier.GetString2(-1144120496) & Format(teacherr(CallerVerifier.GetString2(-1144102885)), CallerVerifier.GetString2(-1143282500))
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143553547), True) = 1 Then dino &= CallerVerifier.GetString2(-1144120496) & teacherr(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144120496) & teacherr(CallerVerifier.GetString2(-1144058909))
                            dino &= CallerVerifier.GetString2(-1144120393) & teacherr("teacherName")
                            destRow(planovjson) = dino
                            ' A cell is parsed as JSON only if it contains the marker string.
                            ' Otherwise it gets a fresh entry. The same JsonSettings are used for
                            ' both read and write.
                            If dt_nedit(planovjson).ToString.Contains(CallerVerifier.GetString2(-1144129025)) Then
                                akg_json = JsonConvert.DeserializeObject(Of BookingRules.AppEntry)(dt_nedit(planovjson), PaymentGateway2.JsonSettings)
                            Else
                                akg_json = New BookingRules.AppEntry
                            End If
                            ' Guarantees a non-null Services list, so code that adds to it never
                            ' hits Nothing.
                            If akg_json.Services Is Nothing OrElse akg_json.Services.Count = 0 Then
                                akg_json.Services = New List(Of String)()
                            End If

                            ' In this branch only the first day's entry is written back into
                            ' `dt_end`. The other days update only the display cell in `dt`.
                            If loopdate = teacherr(CallerVerifier.GetString2(-1144058935)) Then
                                If teacherr(CallerVerifier.GetString2(-1144223320)).ToString().Length > 0 And teacherr(CallerVerifier.GetString2(-1144010703)).ToString.Length > 0 Then
                                    ' Origin and icon are set only when both fields are non-empty
                                    ' and the icon file exists on disk.
                                    If File.Exists(teacherr(CallerVerifier.GetString2(-1144010703))) Then
                                        akg_json.Proelefsi = teacherr(CallerVerifier.GetString2(-1144223320))
                                        akg_json.IconPath = teacherr(CallerVerifier.GetString2(-1144010703))
                                    End If
                                End If
                                dt_nedit.BeginEdit()
                                dt_nedit(planovjson) = JsonConvert.SerializeObject(akg_json, PaymentGateway2.JsonSettings)
                                dt_nedit.EndEdit()
                            End If
                            loopdate = loopdate.AddDays(1D)
                        Loop
                    Catch ex As Exception
                        ' Any failure in the day loop is caught here. That includes a day outside
                        ' the DateEdit3–DateEdit4 columns, which throws on the column lookup, and
                        ' a date field that cannot convert. The catch shows a 10-second alert
                        ' naming the column being processed, then moves on to the next row. Cells
                        ' already written stay written.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143282546) & teacherr(CallerVerifier.GetString2(-1144106731)) & " δεν έχει τις αντίστοιχες υπηρεσίες στις ημέρες που ήταν σε άδεια! " & planovjson & CallerVerifier.GetString2(-1143282572), 10000)
                    Finally
                        destRow.EndEdit()
                    End Try
                Next
            End If
            ' Commits the branch's edits, so `dt_end` starts the next branch with no pending
            ' changes.
            dt_end.AcceptChanges()
            ' Rows edited in this branch get present = 2 and stay in the returned grid view.
            If OptionCheck1.Checked Then
                sqlq = CallerVerifier.GetString2(-1143553571) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1143552581) & DataAccess.FalseText &
                    CallerVerifier.GetString2(-1143280714) & FormLauncher.LineCount.ToString() &
                    CallerVerifier.GetString2(-1143553890) & AppHelper.FormatValueForQuery(DateEdit4.Text) &
                    CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(DateEdit3.Text) &
                    CallerVerifier.GetString2(-1143282849)

                Dim teachers As DataTable = DataAccess2.FillDataTable(sqlq, CallerVerifier.GetString2(-1143280792))
                teachers.PrimaryKey = {teachers.Columns(CallerVerifier.GetString2(-1143282918))}
                For Each teacher As Object In teachers.Rows
                    If AppHelper.IsNullOrEmptyValue(teacher("teacherID")) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143280775) & teacher(CallerVerifier.GetString2(-1144106731)) & " είναι σε αναστολή!", "Πλάνο Σημάτων", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return Nothing
                    End If
                    Dim destRow As DataRow = dt.Rows.Find(teacher("teacherID"))
                    Dim planovjson As String = String.Empty
                    Dim dt_nedit As DataRow = dt_end.Rows.Find(teacher("teacherID"))
                    If destRow Is Nothing Then Continue For
                    destRow.BeginEdit()
                    destRow("present") = 2
                    Try
                        Dim loopdate As Date = teacher(CallerVerifier.GetString2(-1144058935))
                        Dim todate As Date = teacher(CallerVerifier.GetString2(-1144058909))
                        todate = todate.AddDays(-1)
                        Do Until loopdate > todate

                            planovjson = "c_" & Format(loopdate, "dd/MM/yyyy")
                            Dim dino As String = teacher(CallerVerifier.GetString2(-1144046671)) & CallerVerifier.GetString2(-1143551760)
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143554042), True) = 1 Then dino += CallerVerifier.GetString2(-1144120496) & Format(teacher(CallerVerifier.GetString2(-1144099448)), "dd.MM.yyyy")
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143553554), True) = 1 Then dino += CallerVerifier.GetString2(-1144120496) & Format(teacher(CallerVerifier.GetString2(-1144102885)), CallerVerifier.GetString2(-1143282500))
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143553547), True) = 1 Then dino &= CallerVerifier.GetString2(-1144120496) & teacher(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144120496) & teacher(CallerVerifier.GetString2(-1144058909))
                            dino &= CallerVerifier.GetString2(-1144120393) & teacher("teacherName")
                            destRow(planovjson) = dino
                            If dt_nedit(planovjson).ToString.Contains(CallerVerifier.GetString2(-1144129025)) Then
                                akg_json = JsonConvert.DeserializeObject(Of BookingRules.AppEntry)(dt_nedit(planovjson), PaymentGateway2.JsonSettings)
                            Else
                                akg_json = New BookingRules.AppEntry
                            End If
                            If akg_json.Services Is Nothing OrElse akg_json.Services.Count = 0 Then
                                akg_json.Services = New List(Of String)()
                            End If
                            ' On the last day of the range, if the icon path in settings points to
                            ' an existing file, the current day's entry gets the fixed label and
                            ' that icon. That entry is then written into the following day's
                            ' column. After that, the current day's entry is reloaded, so the
                            ' changes do not reach today's cell. If the following day has no
                            ' column, the lookup throws into the Catch.
                            If loopdate = todate Then
                                Dim ed_icon As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143551801), String.Empty)
                                If ed_icon.ToString.Length > 0 AndAlso File.Exists(ed_icon) Then
                                    akg_json.Proelefsi = "ΠΡΟΕΠΙΛΕΓΜΕΝΟ ΠΡΟΓΡΑΜΜΑ"
                                    akg_json.IconPath = ed_icon
                                    planovjson = "c_" & Format(loopdate.AddDays(1), "dd/MM/yyyy")
                                    dt_nedit.BeginEdit()
                                    dt_nedit(planovjson) = JsonConvert.SerializeObject(akg_json, PaymentGateway2.JsonSettings)
                                    dt_nedit.EndEdit()
                                    planovjson = "c_" & Format(loopdate, "dd/MM/yyyy")
                                    If dt_nedit(planovjson).ToString.Contains(CallerVerifier.GetString2(-1144129025)) Then akg_json = JsonConvert.DeserializeObject(Of BookingRules.AppEntry)(dt_nedit(planovjson), PaymentGateway2.JsonSettings) Else akg_json = New BookingRules.AppEntry
                                    If akg_json.Services Is Nothing OrElse akg_json.Services.Count = 0 Then
                                        akg_json.Services = New List(Of String)()
                                    End If
                                End If
                            End If
                            ' On days after the start, a legend item's description is added
                            ' whenever the days since the start are a multiple of its Meres. With
                            ' Meres = 3 and a start on the 10th, the 13th is added (3 Mod 3 = 0)
                            ' and the 12th is not. An item with Meres of 0 throws a
                            ' DivideByZeroException, which ends this row's loop in the Catch.
                            If loopdate <> teacher(CallerVerifier.GetString2(-1144058935)) Then
                                For Each item As BookingRules.LegendItem In BookingRules.LegendItems
                                    If DateAndTime.DateDiff(DateInterval.Day, teacher(CallerVerifier.GetString2(-1144058935)), loopdate) Mod item.Meres = 0 Then akg_json.Services.Add(item.Description)
                                Next
                            ElseIf loopdate = teacher(CallerVerifier.GetString2(-1144058935)) Then
                                If teacher(CallerVerifier.GetString2(-1144223320)).ToString().Length > 0 And teacher(CallerVerifier.GetString2(-1144010703)).ToString.Length > 0 Then
                                    If File.Exists(teacher(CallerVerifier.GetString2(-1144010703))) Then
                                        akg_json.Proelefsi = teacher(CallerVerifier.GetString2(-1144223320))
                                        akg_json.IconPath = teacher(CallerVerifier.GetString2(-1144010703))
                                    End If
                                End If
                            End If
                            ' Unlike the other branch, this one saves every day's entry.
                            dt_nedit.BeginEdit()
                            dt_nedit(planovjson) = JsonConvert.SerializeObject(akg_json, PaymentGateway2.JsonSettings)
                            dt_nedit.EndEdit()
                            loopdate = loopdate.AddDays(1D)
                        Loop
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143280775) & teacher(CallerVerifier.GetString2(-1144106731)) & " δεν έχει τις αντίστοιχες υπηρεσίες στις ημέρες που ήταν σε άδεια! " & planovjson & CallerVerifier.GetString2(-1143282572), 10000)
                    Finally
                        destRow.EndEdit()
                    End Try
                Next
            End If
            dt_end.AcceptChanges()
            Refresh()
            ' Pass 1: for each row, the first day from DateEdit1 to DateEdit2 whose cell differs
            ' from "result" sets IsHoliday to False. `Continue For` then moves on to the next row.
            ' Rows left at "result" on every day keep their starting value. A day outside the
            ' created columns throws into the outer Catch.
            If counter = 1 Then
                For Each xr As DataRow In dt.Rows
                    loopedDate = DateEdit1.DateTime.Date
                    Do While loopedDate <= DateEdit2.DateTime.Date
                        Dim planovjson As String = "c_" & Format(loopedDate, "dd/MM/yyyy")
                        If xr(planovjson) <> "result" Then
                            xr.BeginEdit()
                            xr("IsHoliday") = False
                            xr.EndEdit()
                            Continue For
                        End If
                        loopedDate = loopedDate.AddDays(1)
                    Loop
                Next
                dt.AcceptChanges()
            ElseIf counter = 2 Then
                ' `first` is declared outside the row loop. When the day before DateEdit1 matches
                ' none of the three tests, the value left by the previous row carries over.
                Dim first As Boolean = True
                For Each xr As DataRow In dt.Rows
                    loopedDate = DateEdit1.DateTime.Date.AddDays(-1)
                    Try
                        Dim planovjson As String = "c_" & Format(loopedDate, "dd/MM/yyyy")
                        If xr(planovjson).ToString.Contains("result|holiday") Then
                            first = False
                        ElseIf xr(planovjson) = "result" Then
                            first = True
                        ElseIf xr(planovjson).ToString.Contains("result|F") Then
                            first = True
                        End If
                    Catch ex As Exception
                        ' If the day before has no column, `first` starts as True.
                        first = True
                    End Try
                    loopedDate = DateEdit1.DateTime.Date
                    Do While loopedDate <= DateEdit2.DateTime.Date
                        Dim planovjson As String = "c_" & Format(loopedDate, "dd/MM/yyyy")

                        ' Only the first holiday cell after a plain "result" or "result|F" day
                        ' marks the row. For example: the day before is a holiday (False), day 1
                        ' is a holiday (not marked), day 2 is "result" (True), and day 3 is a
                        ' holiday, so IsHoliday becomes True.
                        If xr(planovjson).ToString.Contains("result|holiday") And first Then
                            first = False
                            xr.BeginEdit()
                            xr("IsHoliday") = True
                            xr.EndEdit()
                            Continue For
                        ElseIf xr(planovjson) = "result" Then
                            first = True
                        ElseIf xr(planovjson).ToString.Contains("result|F") Then
                            first = True
                        End If
                        loopedDate = loopedDate.AddDays(1)
                    Loop
                Next
                dt.AcceptChanges()
            ElseIf counter = 3 Then
                ' Pass 3 differs from pass 2 in three ways: a plain "result" day clears `first`, a
                ' missing prior column starts it at False, and a plain "result" cell can also mark
                ' the row.
                Dim first As Boolean = True
                For Each xr As DataRow In dt.Rows
                    loopedDate = DateEdit1.DateTime.Date.AddDays(-1)
                    Try
                        Dim planovjson As String = "c_" & Format(loopedDate, "dd/MM/yyyy")
                        If xr(planovjson).ToString.Contains("result|holiday") Then
                            first = False
                        ElseIf xr(planovjson) = "result" Then
                            first = False
                        ElseIf xr(planovjson).ToString.Contains("result|F") Then
                            first = True
                        End If
                    Catch ex As Exception
                        first = False
                    End Try
                    loopedDate = DateEdit1.DateTime.Date
                    Do While loopedDate <= DateEdit2.DateTime.Date
                        Dim planovjson As String = "c_" & Format(loopedDate, "dd/MM/yyyy")

                        ' Both operands of `Or` are evaluated, but each only reads the cell. The
                        ' row is marked when `first` is True and the cell is either a holiday cell
                        ' or a plain "result".
                        If (xr(planovjson).ToString.Contains("result|holiday") Or xr(planovjson) = "result") And first Then
                            first = False
                            xr.BeginEdit()
                            xr("IsHoliday") = True
                            xr.EndEdit()
                            Continue For
                        ElseIf xr(planovjson) = "result" Then
                            first = False
                        ElseIf xr(planovjson).ToString.Contains("result|F") Then
                            first = True
                        End If
                        loopedDate = loopedDate.AddDays(1)
                    Loop
                Next
                dt.AcceptChanges()
            End If
            Dim v = dt.DefaultView()
            ' Removes the rows the second option marked with present = 1. Rows with present 0 or 2
            ' remain, sorted by dayName. A copy is returned, so later edits do not reach `dt`.
            v.RowFilter = "present<>1"
            v.Sort = "dayName"
            Return (v.ToTable.Copy(), dt_end)
        Catch ex As Exception
            ' Any failure not caught inside the branches ends up here: a missing column, a
            ' constraint violation or a query error. The message is shown and both tables come
            ' back as Nothing.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), "Πλάνο Σημάτων", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return (Nothing, Nothing)
        End Try
    End Function

End Class
