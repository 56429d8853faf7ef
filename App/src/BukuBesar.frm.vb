' Builds report windows for a batch filter form from date editors, option checks and combo
' filters. ShowSummaryReport runs a query for one selected date, expands its rows into a sequenced
' table using the intervals in BookingRules.LegendItems, and opens the result in a GridForm6.
' ShowQueryReport assembles query text from one or two option-dependent parts plus combo filters
' and opens it in a DataGridForm36. The three detail handlers either build tables through
' BuildScheduleTables and open a GridDataForm5, then set that form's filter state, or pass
' formatted text to FormLauncher.OpenFilteredReport. Date editors are paired: changing DateEdit1
' copies into DateEdit2, changing DateEdit3 copies into DateEdit4, and each change refreshes a
' weekday label.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchFilterForm
    Inherits XtraForm

    ''' <summary>
    ''' Produces one output row per matching source row and interval rule, so a single source row
    ''' can yield several output rows or none. Any exception, including one from the query or the
    ''' key setup, is caught and shown through GridHelper.ShowTimedAlert instead of propagating.
    ''' </summary>
    Private Sub ShowSummaryReport(sender As Object, e As EventArgs)
        Try
            ' The output table has six columns: two integer and four string. Its rows are filled
            ' only inside the loop below, so an empty query result gives an empty grid rather than
            ' an error.
            Dim dt As DataTable = New DataTable
            dt.TableName = CallerVerifier.GetString2(-1144192324)

            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1143551903), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144234784), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144672848), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1143594682), -1, False, 0, False)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144246832), False, 0, String.Empty, String.Empty, -1)

            ' The sequence column is the key. Each added row takes a freshly incremented cdb_seq
            ' value, so the key constraint is never hit by rows built here.
            dt.PrimaryKey = New DataColumn() {dt.Columns(CallerVerifier.GetString2(-1144101327))}

            ' The query text is stored in the shared AppHelper.LastReportPath before it runs, so
            ' code reading that field later sees this query. Both date placeholders receive the
            ' same DateEdit1 text, which narrows the query to the single selected date.
            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1143551926), DataAccess.DefaultBackgroundPath, DataAccess.DefaultBackgroundPath, DataAccess.DefaultBackgroundPath, DataAccess.DefaultBackgroundPath, DataAccess.DefaultBackgroundPath, DataAccess.DefaultBackgroundPath, DataAccess.FalseText, FormLauncher.LineCount.ToString, AppHelper.FormatValueForQuery(DateEdit1.Text), AppHelper.FormatValueForQuery(DateEdit1.Text))

            Dim dt2 As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1143280792))

            ' Assigning a primary key to a DataTable that already holds duplicate values in that
            ' column throws. The catch below turns that into an alert.
            dt2.PrimaryKey = New DataColumn() {dt2.Columns(CallerVerifier.GetString2(-1143282918))}

            ' Taking .Date drops the time part, so the equality tests below compare whole days
            ' only.
            Dim date1 As Date = DateEdit1.DateTime.Date

            Dim cdb_SaldoFlag As Boolean = False

            Dim row As Object

            Dim tanggalAwal As Date

            Dim tanggal As Date

            ' Any non-empty setting value turns on the extra line for rows ending on the selected
            ' date. A missing value falls back to String.Empty and leaves it off.
            Dim fshowtotal As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143551801), String.Empty))
            If fshowtotal.ToString.Length > 0 Then cdb_SaldoFlag = True

            Dim cdb_seq As Integer = 0

            For Each row In dt2.Rows
                tanggalAwal = CDate(row(CallerVerifier.GetString2(-1144058935)))
                tanggal = CDate(row(CallerVerifier.GetString2(-1144058909)))

                ' When the selected date equals a row's end date, the row is handled only here.
                ' With the flag off it adds nothing, and the interval branch is not tried for that
                ' row either.
                If (date1 = tanggal) Then
                    If cdb_SaldoFlag Then
                        Dim row1 As DataRow = dt.NewRow()
                        cdb_seq += 1

                        row1(CallerVerifier.GetString2(-1144101327)) = cdb_seq
                        row1(CallerVerifier.GetString2(-1143551903)) = CallerVerifier.GetString2(-1143594211)
                        row1(CallerVerifier.GetString2(-1144672848)) = row(CallerVerifier.GetString2(-1144672848))
                        row1(CallerVerifier.GetString2(-1143594682)) = row(CallerVerifier.GetString2(-1144673483))
                        row1(CallerVerifier.GetString2(-1144234784)) = row(CallerVerifier.GetString2(-1144234784))
                        ' The description combines one source field with the row's start and end
                        ' dates. Both dates use the same format pattern.
                        row1(CallerVerifier.GetString2(-1144246832)) = String.Format(CallerVerifier.GetString2(-1143549943), row(CallerVerifier.GetString2(-1144046671)), Format(row(CallerVerifier.GetString2(-1144058935)), CallerVerifier.GetString2(-1144116678)), Format(row(CallerVerifier.GetString2(-1144058909)), CallerVerifier.GetString2(-1144116678)))

                        dt.Rows.Add(row1)
                    End If

                ElseIf date1 <> tanggalAwal Then
                    ' Reached only when the selected date is neither the row's end date nor its
                    ' start date. Each legend item is tested independently, so one row can yield a
                    ' line for several items.
                    For Each bar In BookingRules.LegendItems
                        ' With DateInterval.Day, the week arguments have no effect. The result is
                        ' the signed count of days from the row's start date to the selected date.
                        Dim diff As Long = DateDiff(DateInterval.Day, tanggalAwal, date1, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                        ' Example: start on the 1st and selected date the 15th give diff 14. A
                        ' Meres of 7 gives 14 Mod 7 = 0, so a row is added. A Meres of 5 leaves 4,
                        ' so it is skipped. A selected date before the start gives a negative
                        ' diff, and -14 Mod 7 is also 0, so it can still match.
                        If diff Mod bar.Meres = 0 Then
                            Dim row2 As DataRow = dt.NewRow()

                            cdb_seq += 1
                            row2(CallerVerifier.GetString2(-1144101327)) = cdb_seq
                            row2(CallerVerifier.GetString2(-1143551903)) = bar.Description
                            row2(CallerVerifier.GetString2(-1144672848)) = row(CallerVerifier.GetString2(-1144672848))
                            row2(CallerVerifier.GetString2(-1143594682)) = row(CallerVerifier.GetString2(-1144673483))
                            row2(CallerVerifier.GetString2(-1144234784)) = row(CallerVerifier.GetString2(-1144234784))
                            row2(CallerVerifier.GetString2(-1144246832)) = String.Format(CallerVerifier.GetString2(-1143549478), bar.Description, row(CallerVerifier.GetString2(-1144046671)), Format(row(CallerVerifier.GetString2(-1144058935)), CallerVerifier.GetString2(-1144116678)), Format(row(CallerVerifier.GetString2(-1144058909)), CallerVerifier.GetString2(-1144116678)))

                            dt.Rows.Add(row2)

                        End If
                    Next
                End If
            Next

            ' Adding the grid as an owned form ties its lifetime and minimizing to this form. It
            ' is shown without blocking.
            Dim uu As New GridForm6(dt, String.Format(CallerVerifier.GetString2(-1143549555), DateEdit1.Text), 1024, 728, CallerVerifier.GetString2(-1143549570), 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            AddOwnedForm(uu)
            uu.Show()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' DateEdit1 also has SyncEndDateFromStart on this event. The resulting DateEdit2 change in
    ''' turn refreshes InfoLabel7.
    ''' </summary>
    Private Sub RefreshPrimaryDateLabel(sender As Object, e As EventArgs) Handles DateEdit1.EditValueChanged
        InfoLabel6.Text = AppHelper.GetGreekWeekdayName(DateEdit1.DateTime)
    End Sub

    Private Sub RefreshSecondaryDateLabel(sender As Object, e As EventArgs) Handles DateEdit2.EditValueChanged
        InfoLabel7.Text = AppHelper.GetGreekWeekdayName(DateEdit2.DateTime)
    End Sub

    ''' <summary>
    ''' Builds a query from two optional sections that share the same combo filter tail, then opens
    ''' it in a DataGridForm36 unless an owned form with that key can be brought forward.
    ''' </summary>
    Private Sub ShowQueryReport(sender As Object, e As EventArgs)
        Try
            ' At least one section must be selected, otherwise there is no query to build.
            If OptionCheck1.Checked = False And OptionCheck2.Checked = False Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143540093), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            ' DateEdit3 must not be earlier than DateEdit4. Both are compared as whole days.
            If DateEdit3.DateTime.Date < DateEdit4.DateTime.Date Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143541769), 10000)
                Return
            End If

            ' A new grid is built only when ActivateOwnedForm returns False. Otherwise the
            ' existing owned form is reused and the current inputs are ignored.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143549628)) Then
                Dim PEr_A As String = String.Empty
                ' PEr_B starts from a fixed fragment, and each non-empty combo appends one quoted
                ' condition. The same tail is appended to whichever sections are built.
                Dim PEr_B As String = CallerVerifier.GetString2(-1143549652)

                If ItemCombo1.EditValue <> String.Empty Then
                    ' Combo text passes through QuoteLiteralText before concatenation, so an
                    ' apostrophe in a value cannot end the quoted literal early.
                    PEr_B = PEr_B + (CallerVerifier.GetString2(-1143539730) & QuoteLiteralText(ItemCombo1.EditValue) & CallerVerifier.GetString2(-1144051193))
                End If
                If ItemCombo3.EditValue <> String.Empty Then
                    PEr_B = PEr_B + (CallerVerifier.GetString2(-1143539764) & QuoteLiteralText(ItemCombo3.EditValue) & CallerVerifier.GetString2(-1144051193))
                End If
                If ItemCombo2.EditValue <> String.Empty Then
                    PEr_B = PEr_B + (CallerVerifier.GetString2(-1143539807) & QuoteLiteralText(ItemCombo2.EditValue) & CallerVerifier.GetString2(-1144051193))
                End If

                If OptionCheck2.Checked Then
                    ' The OptionCheck2 section is built first and uses FormLauncher.ColumnCount.
                    ' The OptionCheck1 section below uses LineCount instead. Both take DateEdit4
                    ' and DateEdit3 as the range bounds.
                    PEr_A = CallerVerifier.GetString2(-1143333782) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143549670) & FormLauncher.ColumnCount.ToString _
                        & CallerVerifier.GetString2(-1143283191) & DataAccess.FalseText & CallerVerifier.GetString2(-1143553890) & AppHelper.FormatValueForQuery(DateEdit4.Text) & CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(DateEdit3.Text) & CallerVerifier.GetString2(-1143548900) & PEr_B
                End If

                If OptionCheck1.Checked Then
                    ' The joining fragment is added only when the OptionCheck2 section already
                    ' exists, so a lone OptionCheck1 section has no leading separator.
                    If PEr_A.Length > 0 Then PEr_A = PEr_A + CallerVerifier.GetString2(-1143548439)

                    PEr_A = PEr_A & CallerVerifier.GetString2(-1143548417) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143547900) & DataAccess.FalseText & CallerVerifier.GetString2(-1143280714) & FormLauncher.LineCount.ToString _
                        & CallerVerifier.GetString2(-1143553890) & AppHelper.FormatValueForQuery(DateEdit4.Text) & CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(DateEdit3.Text) & CallerVerifier.GetString2(-1143548900) & PEr_B
                End If

                ' The closing fragment differs when both sections are combined, so the ending
                ' matches the joined form of the query.
                If OptionCheck2.Checked And OptionCheck1.Checked Then
                    PEr_A = PEr_A + CallerVerifier.GetString2(-1143547108)
                Else
                    PEr_A = PEr_A + CallerVerifier.GetString2(-1143453443)
                End If

                Dim k As New DataGridForm36(PEr_A, CallerVerifier.GetString2(-1143546675), 1200, 780, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing)
                AddOwnedForm(k)
                k.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Doubling apostrophes keeps a value inside a single-quoted literal. For example, O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Shared Function QuoteLiteralText(value As Object) As String
        Return CStr(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Copying the start into DateEdit2 resets the range to a single day whenever DateEdit1
    ''' changes, so the end date must be set after the start.
    ''' </summary>
    Private Sub SyncEndDateFromStart(sender As Object, e As EventArgs) Handles DateEdit1.EditValueChanged
        DateEdit2.DateTime = DateEdit1.DateTime
    End Sub

    ''' <summary>
    ''' When OptionCheck3 is checked, this validates the range and opens a schedule grid with filter
    ''' id 2. Otherwise it formats query text with the range and passes it to OpenFilteredReport.
    ''' </summary>
    Private Sub ShowDetailReportTwo(sender As Object, e As EventArgs) Handles ActionButton21.Click

        Try
            ' The button stays disabled while the report is built to block repeated clicks. Each
            ' exit path, including the early return and the catch, turns it back on.
            ActionButton21.Enabled = False

            If OptionCheck3.Checked = True Then
                If DateEdit2.DateTime.Date < DateEdit1.DateTime.Date Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143541769), 10000)
                    ActionButton21.Enabled = True
                    Return
                End If

                ' BuildScheduleTables returns a pair. A Nothing first item means no grid is
                ' opened, and the button is still re-enabled below.
                Dim wu = BuildScheduleTables(False, 2)
                If wu.Item1 IsNot Nothing Then
                    Dim fu As New GridDataForm5(wu.Item1, wu.Item2, CallerVerifier.GetString2(-1143546716), 1024, 700, _filterText, 100, 100, CallerVerifier.GetString2(-1143540033), True, True, True, True, True, True, True, True, True, True)

                    AddOwnedForm(fu)
                    fu.Show(Me)

                    ' The filter state is written after Show, on the instance returned by
                    ' ServiceRegistry.GetGridDataForm5. That instance receives _isFiltered False
                    ' and filter id 2.
                    ServiceRegistry.GetGridDataForm5()._isFiltered = False
                    ServiceRegistry.GetGridDataForm5()._filterId = 2
                End If
            Else
                ' The formatted text is stored in the shared DataAccess.ControlTypeName before
                ' OpenFilteredReport receives it, so it stays visible to other code afterwards.
                DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143546771), DataAccess.FalseText, DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143595758), CallerVerifier.GetString2(-1144100244)), AppHelper.FormatQuotedDate(DateEdit1.Text), AppHelper.FormatQuotedDate(DateEdit2.Text))
                FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597375), DataAccess.ControlTypeName, False, False, False, True)
            End If

            ActionButton21.Enabled = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            ActionButton21.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Follows the same pattern as ShowDetailReportTwo, but uses filter id 3, a different caption
    ''' and format string, and a different set of flags for OpenFilteredReport.
    ''' </summary>
    Private Sub ShowDetailReportThree(sender As Object, e As EventArgs) Handles ActionButton23.Click

        Try
            ActionButton23.Enabled = False

            If OptionCheck3.Checked = True Then
                If DateEdit2.DateTime.Date < DateEdit1.DateTime.Date Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143541769), 10000)
                    ActionButton23.Enabled = True
                    Return
                End If

                Dim wu = BuildScheduleTables(False, 3)
                If wu.Item1 IsNot Nothing Then
                    Dim fu As New GridDataForm5(wu.Item1, wu.Item2, CallerVerifier.GetString2(-1143546856), 1024, 700, _filterText, 100, 100, CallerVerifier.GetString2(-1143540033), True, True, True, True, True, True, True, True, True, True)

                    AddOwnedForm(fu)
                    fu.Show(Me)

                    ServiceRegistry.GetGridDataForm5()._isFiltered = False
                    ServiceRegistry.GetGridDataForm5()._filterId = 3
                End If
            Else

                ' Here the two quoted dates come first and FalseText comes last, which is the
                ' reverse of the argument order in ShowDetailReportTwo.
                DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143546407), AppHelper.FormatQuotedDate(DateEdit1.Text), AppHelper.FormatQuotedDate(DateEdit2.Text), DataAccess.FalseText)

                FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597382), DataAccess.ControlTypeName, True, False, True, False)
            End If
            ActionButton23.Enabled = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            ActionButton23.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other two detail handlers, this one ignores OptionCheck3 and always takes the
    ''' schedule path. It calls BuildScheduleTables with True and filter id 1.
    ''' </summary>
    Private Sub ShowDetailReportOne(sender As Object, e As EventArgs) Handles ActionButton22.Click
        Try
            ActionButton22.Enabled = False

            If DateEdit2.DateTime.Date < DateEdit1.DateTime.Date Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143541769), 10000)
                ' No re-enable is needed before returning, because the Finally block re-enables
                ' the button on every exit.
                Return
            End If

            Dim wu = BuildScheduleTables(True, 1)
            If wu.Item1 IsNot Nothing Then
                Dim fu As New GridDataForm5(wu.Item1, wu.Item2, CallerVerifier.GetString2(-1143594564), 1024, 700, _filterText, 100, 100, CallerVerifier.GetString2(-1143540033), True, True, True, True, True, True, True, True, True, True)

                AddOwnedForm(fu)
                fu.Show(Me)

                ' Only this handler marks the shared GridDataForm5 instance as filtered.
                ServiceRegistry.GetGridDataForm5()._isFiltered = True
                ServiceRegistry.GetGridDataForm5()._filterId = 1

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        Finally
            ActionButton22.Enabled = True

        End Try

    End Sub

    ''' <summary>
    ''' Moving DateEdit3 also fires SyncStartDateFromEnd, so DateEdit4 is reset to the same day.
    ''' Taking .Date keeps the time at midnight.
    ''' </summary>
    Private Sub StepEndDateBack(sender As Object, e As EventArgs)
        DateEdit3.DateTime = DateEdit3.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub StepEndDateForward(sender As Object, e As EventArgs)
        DateEdit3.DateTime = DateEdit3.DateTime.Date.AddDays(1).Date
    End Sub

    ''' <summary>
    ''' Passes DateEdit3's current text and the editor itself to AppHelper.OpenEditorForm.
    ''' ValidateStartDateText makes the same call for DateEdit4.
    ''' </summary>
    Private Sub ValidateEndDateText(sender As Object, e As EventArgs)
        AppHelper.OpenEditorForm(Nothing, DateEdit3.Text, False, Nothing, True, True, 0, False, DateEdit3)
    End Sub

    ''' <summary>
    ''' Stepping DateEdit4 changes only DateEdit4. No handler copies it back into DateEdit3.
    ''' </summary>
    Private Sub StepStartDateBack(sender As Object, e As EventArgs)
        DateEdit4.DateTime = DateEdit4.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub StepStartDateForward(sender As Object, e As EventArgs)
        DateEdit4.DateTime = DateEdit4.DateTime.Date.AddDays(1).Date
    End Sub

    ''' <summary>
    ''' Each change to DateEdit3 collapses the range to one day, so DateEdit4 must be adjusted after
    ''' DateEdit3. This change also refreshes InfoLabel8.
    ''' </summary>
    Private Sub SyncStartDateFromEnd(sender As Object, e As EventArgs) Handles DateEdit3.EditValueChanged
        DateEdit4.DateTime = DateEdit3.DateTime
    End Sub

    Private Sub ValidateStartDateText(sender As Object, e As EventArgs)
        AppHelper.OpenEditorForm(Nothing, DateEdit4.Text, False, Nothing, True, True, 0, False, DateEdit4)
    End Sub

    Private Sub RefreshEndDateLabel(sender As Object, e As EventArgs) Handles DateEdit3.EditValueChanged
        InfoLabel9.Text = AppHelper.GetGreekWeekdayName(DateEdit3.DateTime)
    End Sub

    Private Sub RefreshStartDateLabel(sender As Object, e As EventArgs) Handles DateEdit4.EditValueChanged
        InfoLabel8.Text = AppHelper.GetGreekWeekdayName(DateEdit4.DateTime)
    End Sub

    ''' <summary>
    ''' IIf evaluates both caption strings before choosing the one for the current check state.
    ''' </summary>
    Private Sub UpdateCheckBoxText(sender As Object, e As EventArgs) Handles OptionCheck3.CheckedChanged
        OptionCheck3.Text = CStr(IIf(OptionCheck3.Checked, CallerVerifier.GetString2(-1143544764), CallerVerifier.GetString2(-1143546527)))
    End Sub
End Class
