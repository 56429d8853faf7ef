' Builds a date-range report form. The user picks a start and end date, product and region
' selections, up to three area filters and an optional preset filter, then opens either a report
' preview or a grid viewer. On load, the form fills the date editors from caller-supplied editors
' or from database defaults, and binds the lookup and checked boxes from stored queries and
' registry settings. Both output buttons run the same steps: a main query and a location query
' filled into "TBL" and "Location", an optional key filter, optional synthetic balance rows per
' key, then a relation between the two tables. The query builders share `_selectedItems` and pick
' server or local SQL by `DataAccess.IsDirty`, the same flag that picks the SqlClient or OleDb
' adapter.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DateRangeReportForm2

    ''' <summary>
    ''' Preset filter text given by the caller. When non-empty, it is stored in
    ''' `ParametersButton.Tag` and appended to every query. It defaults to an empty string because
    ''' `.Length` is read on it in Load and Reset.
    ''' </summary>
    Private _presetFilter As String
    ''' <summary>
    ''' Optional editor whose value becomes the end date at load time instead of the
    ''' database-derived default.
    ''' </summary>
    Private _endDateSource As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Optional editor whose value becomes the start date at load time instead of the
    ''' database-derived default.
    ''' </summary>
    Private _startDateSource As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Scratch list that every query builder clears and refills before use, so no builder depends
    ''' on what an earlier call left in it.
    ''' </summary>
    Private _selectedItems As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Record count shown on `ParametersButton` when no preset filter is set. It is read again by
    ''' `ReportTypeLookup_EditValueChanged`, and stays 0 when a preset filter was given.
    ''' </summary>
    Private _recordCount As Integer

    ''' <summary>
    ''' Stores the optional arguments only. The date sources are read in Load, not here, so their
    ''' values at load time are what the form shows.
    ''' </summary>
    Public Sub New(Optional presetFilter As String = "", Optional endDateSource As DevExpress.XtraEditors.DateEdit = Nothing, Optional startDateSource As DevExpress.XtraEditors.DateEdit = Nothing)
        InitializeComponent()
        _presetFilter = presetFilter
        _endDateSource = endDateSource
        _startDateSource = startDateSource
    End Sub

    ''' <summary>
    ''' Creates a `GroupedListReport6` and passes it to `TranslateReport`; no data source or
    ''' parameters are set here.
    ''' </summary>
    Private Sub OpenReportButton_Click(sender As Object, e As EventArgs) Handles OpenReportButton.Click
        Dim ds As DevExpress.XtraReports.UI.XtraReport = New GroupedListReport6()
        TranslationModule.TranslateReport(ds)
    End Sub

    ''' <summary>
    ''' Sets `StartDateEdit` to the latest of three database values, never earlier than a fixed
    ''' floor. For example, if the first command returns DBNull and the other two return dates after
    ''' the floor, the later of those two wins. The back colour shows whether any value beat the
    ''' floor.
    ''' </summary>
    Public Sub SetStartDateDefault()

        Try

            ' Fixed floor. It is kept whenever every command returns DBNull or an earlier date,
            ' and it is compared again below to pick the colour.
            Dim txtDateUntil As Object = CDate("2000-01-01 00:00:00")
            ' The command text is passed through the shared `DataAccess.ControlTypeName` property,
            ' so each assignment overwrites whatever another caller left there.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim rvalTemp As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' DBNull is skipped before the comparison, because comparing DBNull with a date would
            ' throw and end the method in the Catch.
            If Not rvalTemp Is DBNull.Value Then If rvalTemp > txtDateUntil Then txtDateUntil = rvalTemp
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142287550)
            rvalTemp = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not rvalTemp Is DBNull.Value Then If rvalTemp > txtDateUntil Then txtDateUntil = rvalTemp
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142287167)
            rvalTemp = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not rvalTemp Is DBNull.Value Then If rvalTemp > txtDateUntil Then txtDateUntil = rvalTemp

            ' AliceBlue means no command produced a later value, so the editor still holds the
            ' floor; Azure means a database value was taken.
            If txtDateUntil = CDate("2000-01-01 00:00:00") Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If

            StartDateEdit.EditValue = txtDateUntil


        Catch ex As Exception
            ' Any failure, such as a command error, is shown as a ten-second alert, and the editor
            ' keeps its previous value.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of `SetStartDateDefault` for `EndDateEdit`. It starts from a fixed ceiling and keeps
    ''' the earliest non-null value among three scalar commands. If they return a value below the
    ''' ceiling, a lower one and DBNull, the lower one is used.
    ''' </summary>
    Public Sub SetEndDateDefault()
        Try

            Dim txtUntil As Object = CDate("2025-01-01 00:00:00")
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim rvalTemp As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' The less-than test keeps the minimum, the opposite of the start-date method, which
            ' keeps the maximum.
            If Not rvalTemp Is DBNull.Value Then If rvalTemp < txtUntil Then txtUntil = rvalTemp
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142287282)
            rvalTemp = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not rvalTemp Is DBNull.Value Then If rvalTemp < txtUntil Then txtUntil = rvalTemp
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142286899)
            rvalTemp = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not rvalTemp Is DBNull.Value Then If rvalTemp < txtUntil Then txtUntil = rvalTemp

            ' AliceBlue marks that the ceiling survived unchanged; Azure marks a value taken from
            ' the database.
            If txtUntil = CDate("2025-01-01 00:00:00") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If

            EndDateEdit.EditValue = txtUntil


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Initialises the form in a fixed order: permission check, dates, filter defaults,
    ''' preset-filter mode, report lookup, product and region boxes, then the search group. Any
    ''' exception shows an alert, and `TranslateForm` still runs in Finally, so labels are
    ''' translated even after a partial load.
    ''' </summary>
    Private Sub DateRangeReportForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 108 must be allowed. Otherwise the splash screen is closed first so the
            ' error box is not hidden behind it, and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(108, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 108 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' A caller-supplied editor takes precedence; only when none was passed is the database
            ' default computed.
            If Not (_endDateSource Is Nothing) Then
                EndDateEdit.EditValue = _endDateSource.EditValue
            Else
                SetEndDateDefault()
            End If

            If Not (_startDateSource Is Nothing) Then
                StartDateEdit.EditValue = _startDateSource.EditValue
            Else
                SetStartDateDefault()
            End If
            ' Resets the "all items" flag and the three area combos: the main area starts at
            ' "KRX.0" and the other two start empty, so `BuildAreaCondition` begins with a single
            ' condition.
            AllItemsCheck.Checked = True
            MainFilterBox.EditValue = "KRX.0"
            SecondaryFilterBox.EditValue = String.Empty
            TertiaryFilterBox.EditValue = String.Empty

            ' `ParametersButton.TabIndex` doubles as a mode flag read by the query builders and
            ' the output buttons: 1 means a preset filter is in `Tag`, 0 means none. It is always
            ' set together with `Tag` and `Text`.
            If _presetFilter.Length > 0 Then
                ParametersButton.Tag = _presetFilter
                ParametersButton.TabIndex = 1
                ParametersButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate("Output"))
            Else
                ' Without a preset filter, the button caption shows a record count from a scalar
                ' command. The count is also kept in `_recordCount` for the report-type handler.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142289288)
                Me._recordCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                ParametersButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Output"), Me._recordCount)
                ParametersButton.Tag = String.Empty
                ParametersButton.TabIndex = 0
            End If
            ' The report list path is stored globally in `AppHelper.LastReportPath` and on the
            ' lookup's `Tag`; `BindLookUpFromFile` reads it back from `Tag`.
            AppHelper.LastReportPath = CallerVerifier.GetString2(-1142287026)
            ReportTypeLookup.Tag = AppHelper.LastReportPath
            GridHelper.BindLookUpFromFile(ReportTypeLookup, CStr(ReportTypeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)

            Dim productFilter As String = String.Empty
            ' The restriction list is used only when the registry flag is true and the stored list
            ' is non-empty. Semicolons become commas, so "A;B;C" becomes "A,B,C" before it is
            ' spliced into the query.
            If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0) Then productFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            ' The binding query is built into `Tag`, and the restriction clause is added only when
            ' a list was found. `BindCheckedComboBoxToQuery` then reads the query from `Tag`.
            ProductCheckedBox.Tag = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841677) &
                          IIf(productFilter.Length > 0, CallerVerifier.GetString2(-1144841228) & productFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(ProductCheckedBox, CStr(ProductCheckedBox.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' Every product starts checked; the `EditValueChanged` handler updates the count
            ' label.
            ProductCheckedBox.CheckAll()

            Dim regionFilter As String = String.Empty
            ' Same registry pattern as for products, using a separate flag and list for regions.
            If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215112), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString.Length > 0) Then regionFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString.Replace(";"c, ","c)
            RegionCheckedBox.Tag = CallerVerifier.GetString2(-1142235417) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1142235447)) & CallerVerifier.GetString2(-1142235479) &
                          IIf(regionFilter.Length > 0, CallerVerifier.GetString2(-1142235526) & regionFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1142235608)
            GridHelper.BindCheckedComboBoxToQuery(RegionCheckedBox, CStr(RegionCheckedBox.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            RegionCheckedBox.CheckAll()

            ' The same two-part test appears again in `PreviewButton_Click`. When it holds, the
            ' search group stays visible with a default layout path, and Preview loads that layout
            ' file instead of the built-in report.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142235618))
            Else
                SearchGroup.Visible = False
            End If


        Catch aiy As Exception
            GridHelper.ShowTimedAlert(aiy.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Loads both tables, optionally narrows and augments them, relates them and shows a report
    ''' preview. An `OperationCanceledException` raised by `BuildAreaCondition` for an invalid area
    ''' combination is caught silently, because the user has already seen a message. Finally
    ''' disposes the data and restores the cursor on every path through the Try.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Cursor = Cursors.WaitCursor
        ' A preset-filter mode with an empty `Tag` has nothing to filter by, so the user is warned
        ' and no query runs. The cursor is reset here because this branch is outside the Try.
        If ParametersButton.Tag.ToString.Length = 0 And ParametersButton.TabIndex = 1 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144919539)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Cursor = Cursors.Arrow
        Else
            Dim _dbs As New DataSet()
            Dim _data As New DataTable
            Try

                ' The flag that picks the adapter type also makes `BuildFilterQuery` and
                ' `BuildLocationQuery` return their server variants, so query syntax and provider
                ' stay matched.
                If DataAccess.IsDirty Then
                    Dim sqlDataAdapter1 As SqlDataAdapter = Nothing

                    DataAccess.ReopenConnection(DataAccess.Connection)

                    ' `BuildMainQuery` runs first, so an invalid area selection cancels before any
                    ' data is fetched.
                    sqlDataAdapter1 = New SqlDataAdapter(BuildMainQuery(), DataAccess.ConnectionString)

                    _dbs = New DataSet()
                    sqlDataAdapter1.Fill(_dbs, "TBL")

                    ' The same adapter is reused with new command text to fill a second table,
                    ' "Location", in the same DataSet.
                    sqlDataAdapter1.SelectCommand.CommandText = BuildLocationQuery()
                    sqlDataAdapter1.Fill(_dbs, "Location")


                Else
                    Dim oleDbDataAdapter1 As OleDbDataAdapter = Nothing
                    DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                    oleDbDataAdapter1 = New OleDbDataAdapter(BuildMainQuery(), DataAccess2.ConnectionString)
                    _dbs = New DataSet()
                    oleDbDataAdapter1.Fill(_dbs, "TBL")
                    oleDbDataAdapter1.SelectCommand.CommandText = BuildLocationQuery()
                    oleDbDataAdapter1.Fill(_dbs, "Location")
                End If

                ' Adding a copy gives the DataSet a table that belongs to no other DataSet, since
                ' a DataTable can belong to only one.
                _dbs.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "tmpLocation").Copy)
                Dim _filter As String
                ' With the box unchecked, the keys returned by the filter query restrict `TBL`'s
                ' default view. When the joined key list is empty, no filter is applied.
                If Not UseRowFilterCheck.Checked Then
                    _data = DataAccess2.FillDataTable(BuildFilterQuery(), "TableLocationFeed")
                    _filter = DataAccess2.JoinColumnValues(_data, CallerVerifier.GetString2(-1144456678))
                    If _filter.Length > 0 Then
                        ' A `RowFilter` on `DefaultView` changes only what views show. The rows
                        ' themselves stay in the table.
                        _dbs.Tables("TBL").DefaultView.RowFilter = CallerVerifier.GetString2(-1142235144) & _filter
                    End If
                End If
                If ShowProgressCheck.Checked Then


                    ' Step 1 with a maximum equal to the row count makes one `PerformStep` per
                    ' `TBL` row reach 100 percent.
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = _dbs.Tables("TBL").Rows.Count
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0

                    Dim view As DataView
                    ' The view is built on a copy, so it remains usable after the original
                    ' "Location" table is removed below.
                    view = New DataView(_dbs.Tables("Location").Copy)

                    Dim dtTmp As DataTable
                    ' `Clone` gives an empty table with the same schema, so only rows imported
                    ' after the balance point plus the synthetic rows end up in it. `Copy` keeps
                    ' every location row.
                    If CloneDataCheck.Checked Then
                        dtTmp = _dbs.Tables("Location").Clone
                    Else
                        dtTmp = _dbs.Tables("Location").Copy
                    End If
                    ' Removing the original frees the name "Location", so `dtTmp`, which carries
                    ' that table name, can be added back at the end without a duplicate-name
                    ' error.
                    _dbs.Tables.Remove("Location")

                    Dim _menge As Decimal = 0
                    Dim _datum As Date

                    For Each _dr As DataRow In _dbs.Tables("TBL").Rows

                        ProgressBar.PerformStep()
                        ProgressBar.Update()

                        ' For each key, finds the last date at which the running balance lay
                        ' within the tolerance, and keeps only movements after it. Example:
                        ' tolerance 5, and the difference of the two amount columns per row is
                        ' +10, -8, -2 in sort order. The running sums are 10, 2, 0; the last two
                        ' lie within ±5, so `_datum` becomes the third row's date.
                        If CloneDataCheck.Checked Then
                            ' Default balance date used when no row for this key comes within
                            ' tolerance, or the view is empty.
                            _datum = EndDateEdit.DateTime.Date.AddDays(-1)
                            view.RowFilter = CallerVerifier.GetString2(-1142235198) & _dr(CallerVerifier.GetString2(-1144456678)) & CallerVerifier.GetString2(-1144100262)
                            If view.Count > 0 Then
                                view.Sort = CallerVerifier.GetString2(-1144797814)
                                _menge = 0
                                For Each _dr2 As DataRow In view.ToTable.Rows

                                    _menge = _menge + (_dr2(CallerVerifier.GetString2(-1144149300)) - _dr2(CallerVerifier.GetString2(-1144149295)))

                                    If (_menge >= (ToleranceSpinEdit.EditValue * -1)) And _menge <= ToleranceSpinEdit.EditValue Then
                                        _datum = _dr2(CallerVerifier.GetString2(-1144099425))
                                    End If
                                Next

                                ' Moving back one day makes the strict greater-than test below
                                ' also import rows dated exactly on the balance point.
                                _datum = _datum.AddDays(-1)
                                For Each _dr2 As DataRow In view.ToTable.Rows

                                    If _dr2(CallerVerifier.GetString2(-1144099425)) > _datum Then
                                        dtTmp.ImportRow(_dr2)
                                    End If
                                Next
                            End If
                        Else
                            ' Without the balance search, every synthetic row is dated one day
                            ' before the end date.
                            _datum = EndDateEdit.DateTime.Date.AddDays(-1)
                        End If

                        ' The total for this key is computed up to `_datum`. The date is formatted
                        ' day-month-year and then quoted by `FormatQuotedDate` for the query.
                        Dim _f112Soll As Decimal = SalesReports.GetRoundedTotal(
                                            CInt(_dr(CallerVerifier.GetString2(-1144456678))),
                                            String.Empty,
                                            AppHelper.FormatQuotedDate(Format(_datum, "dd.MM.yyyy"))
                                        )

                        Dim dr1 As DataRow

                        ' Builds one synthetic row per `TBL` row in the location table, copying
                        ' the key, a name column and the "KRX.0" value from the parent row, and
                        ' dating it `_datum`.
                        dr1 = dtTmp.NewRow()
                        dr1(CallerVerifier.GetString2(-1144456678)) = _dr(CallerVerifier.GetString2(-1144456678))
                        dr1(CallerVerifier.GetString2(-1144368536)) = _dr(CallerVerifier.GetString2(-1144246835))
                        dr1(CallerVerifier.GetString2(-1144046671)) = _dr("KRX.0")
                        dr1(CallerVerifier.GetString2(-1144106731)) = dr1(CallerVerifier.GetString2(-1144106731))
                        dr1(CallerVerifier.GetString2(-1144099841)) = CallerVerifier.GetString2(-1142235178) & Format(_datum, "dd.MM.yyyy")
                        dr1(CallerVerifier.GetString2(-1142276878)) = CallerVerifier.GetString2(-1144806482)
                        dr1(CallerVerifier.GetString2(-1144099425)) = _datum
                        dr1(CallerVerifier.GetString2(-1144357670)) = _f112Soll
                        ' The signed total goes into one of the two amount columns: a total of
                        ' 12.5 gives 12.5 and 0, and a total of -12.5 gives 0 and -12.5.
                        If dr1(CallerVerifier.GetString2(-1144357670)) >= 0 Then
                            dr1(CallerVerifier.GetString2(-1144149300)) = dr1(CallerVerifier.GetString2(-1144357670))
                            dr1(CallerVerifier.GetString2(-1144149295)) = 0
                        Else
                            dr1(CallerVerifier.GetString2(-1144149300)) = 0
                            dr1(CallerVerifier.GetString2(-1144149295)) = dr1(CallerVerifier.GetString2(-1144357670))
                        End If
                        ' Inserting at index 0 puts synthetic rows ahead of the movement rows.
                        ' Because each key's row goes to the top, the last `TBL` row's entry ends
                        ' up first.
                        dtTmp.Rows.InsertAt(dr1, 0)

                    Next
                    _dbs.Tables.Add(dtTmp)
                End If

                ' Links "TBL" to "Location" on a key column with the same name in both tables.
                ' This needs both tables present, which is why `dtTmp` was added back first; the
                ' returned DataSet replaces `_dbs`.
                _dbs = DataAccess2.AddRelation(_dbs, _dbs.Tables("TBL"), _dbs.Tables("Location"), CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1144456678), True, CallerVerifier.GetString2(-1144054754))

                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                    ' A layout file from `SearchTextEdit` is loaded. If it returns `Nothing`, no
                    ' preview is shown and no log entry is written.
                    Dim rpt As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout(SearchTextEdit.Text, False)
                    If Not (rpt Is Nothing) Then
                        ' Both date parameters get the editors' `EditValue`, not the text used in
                        ' the queries.
                        rpt.Parameters(CallerVerifier.GetString2(-1144180139)).Value = EndDateEdit.EditValue
                        rpt.Parameters(CallerVerifier.GetString2(-1144179718)).Value = StartDateEdit.EditValue
                        rpt.DataSource = _dbs
                        TranslationModule.TranslateReport(rpt)
                        rpt.ShowPreview()

                        MainMenuHelper.WriteLog(11, CallerVerifier.GetString2(-1142235201))
                    End If
                Else
                    ' The built-in report receives the same parameters and data as the layout-file
                    ' path, and the same log entry is written after the preview.
                    Dim rpt As GroupedListReport6 = New GroupedListReport6()
                    rpt.Parameters(CallerVerifier.GetString2(-1144180139)).Value = EndDateEdit.EditValue
                    rpt.Parameters(CallerVerifier.GetString2(-1144179718)).Value = StartDateEdit.EditValue
                    rpt.DataSource = _dbs
                    rpt.ShowPreview()

                    MainMenuHelper.WriteLog(11, CallerVerifier.GetString2(-1142235201))
                End If


            Catch pn As OperationCanceledException
            Catch pn As Exception
                ' Other errors appear as a ten-second alert; the Finally block below still
                ' disposes the data.
                GridHelper.ShowTimedAlert(pn.Message.ToString, 10000)
            Finally
                If Not (_data Is Nothing) Then
                    _data.Dispose()
                    _data = Nothing
                End If
                _dbs.Dispose()
                _dbs = Nothing
                Cursor = Cursors.Arrow
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Prepares data like `PreviewButton_Click` but opens a grid viewer. It has no balance search
    ''' or clone option: synthetic rows are always dated one day before the end date and added to a
    ''' full copy of "Location". The early Return and any exception still pass through the outer
    ''' Finally, which restores the cursor.
    ''' </summary>
    Private Sub GridButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridButton.Click
        Try
            Cursor = Cursors.WaitCursor

            If ParametersButton.Tag.ToString.Length = 0 And ParametersButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144919539)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            Dim _dbs As New DataSet()
            Dim _locationFeed As DataTable = New DataTable
            Dim _filter As String
            Dim _keyColumns As List(Of String)
            Dim _lookupColumns As List(Of String)
            Dim _listColumns As List(Of String)

            Try
                Dim sqlDataAdapter As SqlDataAdapter = Nothing
                Dim oleDbDataAdapter As OleDbDataAdapter = Nothing
                ' Same provider choice as in Preview, driven by `DataAccess.IsDirty`.
                If DataAccess.IsDirty Then
                    DataAccess.ReopenConnection(DataAccess.Connection)
                    sqlDataAdapter = New SqlDataAdapter(BuildMainQuery(), DataAccess.ConnectionString)
                    _dbs = New DataSet()
                    sqlDataAdapter.Fill(_dbs, "TBL")
                    sqlDataAdapter.SelectCommand.CommandText = BuildLocationQuery()
                    sqlDataAdapter.Fill(_dbs, "Location")
                Else
                    DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                    oleDbDataAdapter = New OleDbDataAdapter(BuildMainQuery(), DataAccess2.ConnectionString)
                    _dbs = New DataSet()
                    oleDbDataAdapter.Fill(_dbs, "TBL")
                    oleDbDataAdapter.SelectCommand.CommandText = BuildLocationQuery()
                    oleDbDataAdapter.Fill(_dbs, "Location")
                End If
                _dbs.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "tmpLocation").Copy)

                If Not UseRowFilterCheck.Checked Then
                    _locationFeed = DataAccess2.FillDataTable(BuildFilterQuery(), "TableLocationFeed")
                    _filter = DataAccess2.JoinColumnValues(_locationFeed, CallerVerifier.GetString2(-1144456678))
                    If _filter.Length > 0 Then
                        _dbs.Tables("TBL").DefaultView.RowFilter = CallerVerifier.GetString2(-1142235144) & _filter
                    End If
                End If

                If ShowProgressCheck.Checked Then

                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = _dbs.Tables("TBL").Rows.Count
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0

                    ' `Copy` keeps all existing location rows; the original is removed so the copy
                    ' can be added back under the same name.
                    Dim dtTmp As DataTable = _dbs.Tables("Location").Copy
                    _dbs.Tables.Remove("Location")
                    For Each _dr1 As DataRow In _dbs.Tables("TBL").Rows
                        ProgressBar.PerformStep()
                        ProgressBar.Update()

                        ' The key is converted to `Integer` for `GetRoundedTotal`. A non-numeric
                        ' or null key throws and ends in the inner Catch, which shows an alert and
                        ' returns.
                        Dim _lagerNummer As Integer = CInt(_dr1(CallerVerifier.GetString2(-1144456678)))
                        Dim _erp_artikel_alter_ID As String = String.Empty
                        Dim _f112Soll As Decimal = SalesReports.GetRoundedTotal(
                                            _lagerNummer,
                                            _erp_artikel_alter_ID,
                                            AppHelper.FormatQuotedDate(Format(EndDateEdit.DateTime.Date.AddDays(-1), "dd.MM.yyyy"))
                                        )
                        Dim dr1 As DataRow
                        dr1 = dtTmp.NewRow()
                        dr1(CallerVerifier.GetString2(-1144456678)) = _dr1(CallerVerifier.GetString2(-1144456678))
                        dr1(CallerVerifier.GetString2(-1144368536)) = _dr1(CallerVerifier.GetString2(-1144246835))
                        dr1(CallerVerifier.GetString2(-1144046671)) = _dr1("KRX.0")
                        dr1(CallerVerifier.GetString2(-1144099841)) = CallerVerifier.GetString2(-1142235178) & Format(EndDateEdit.DateTime.Date.AddDays(-1), "dd.MM.yyyy")
                        dr1(CallerVerifier.GetString2(-1142276878)) = CallerVerifier.GetString2(-1144806482)
                        dr1(CallerVerifier.GetString2(-1144099425)) = EndDateEdit.DateTime.Date.AddDays(-1)
                        dr1(CallerVerifier.GetString2(-1144357670)) = _f112Soll
                        ' Same sign split as in Preview: non-negative totals go to the first
                        ' amount column, negative totals to the second.
                        If dr1(CallerVerifier.GetString2(-1144357670)) >= 0 Then
                            dr1(CallerVerifier.GetString2(-1144149300)) = dr1(CallerVerifier.GetString2(-1144357670))
                            dr1(CallerVerifier.GetString2(-1144149295)) = 0
                        Else
                            dr1(CallerVerifier.GetString2(-1144149300)) = 0
                            dr1(CallerVerifier.GetString2(-1144149295)) = dr1(CallerVerifier.GetString2(-1144357670))
                        End If
                        dtTmp.Rows.InsertAt(dr1, 0)
                    Next
                    _dbs.Tables.Add(dtTmp)
                End If

                _dbs = DataAccess2.AddRelation(_dbs, _dbs.Tables("TBL"), _dbs.Tables("Location"), CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1144456678), True, CallerVerifier.GetString2(-1144054754))

            Catch ex As OperationCanceledException
                ' A cancellation from `BuildAreaCondition` is rethrown. The outer `Catch e1`
                ' swallows it, so no alert follows the message already shown.
                Throw
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                Return
            End Try

            ' Column lists for the viewer: one key column, one lookup column and five list
            ' columns.
            _keyColumns = New List(Of String)
            _lookupColumns = New List(Of String)
            _listColumns = New List(Of String)

            _keyColumns.Add(CallerVerifier.GetString2(-1144456678))
            _lookupColumns.Add(CallerVerifier.GetString2(-1144101327))
            _listColumns.Add(CallerVerifier.GetString2(-1144789137))
            _listColumns.Add(CallerVerifier.GetString2(-1144113049))
            _listColumns.Add(CallerVerifier.GetString2(-1144212385))
            _listColumns.Add(CallerVerifier.GetString2(-1144368536))
            _listColumns.Add(CallerVerifier.GetString2(-1144046671))

            ' Reuses an already-open owned viewer when `ActivateOwnedForm` finds one; only
            ' otherwise is a new viewer built from `_dbs`.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144806578)) Then

                Dim newForm As GridViewerForm4 = New GridViewerForm4(_dbs, "TBL", "Location", CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1142235292), 1024, 728,
                                    String.Empty, String.Empty,
                       True, True, True, True, True,
                       True, True, True, True, True,
                       _keyColumns, _lookupColumns, _listColumns, CallerVerifier.GetString2(-1144806615))
                ' Owning the viewer ties it to this form, so it is minimised and closed along with
                ' it.
                AddOwnedForm(newForm)
                newForm.Show()
            End If

        Catch e1 As Exception
        Finally
            Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Concatenates the main `SELECT` from fixed text and one `BuildDisplayText` piece per area
    ''' column, each gated by its feature flag. The preset filter is added only in mode 1
    ''' (`TabIndex` not 0), and `BuildAreaCondition` goes last, so its `OperationCanceledException`
    ''' escapes before any query is run.
    ''' </summary>
    Private Function BuildMainQuery() As String
        Return CallerVerifier.GetString2(-1142250986) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), "KRX.0", MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), "KRX.10", MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317358), "KRX.20", MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316990), "KRX.30", MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317130), "KRX.40", MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1142277134), MainMenuHelper.FeatureFourEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1142276952), MainMenuHelper.FeatureFiveEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) &
               MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316300), "WRR.30", MainMenuHelper.FeatureSixEnabled, String.Empty) & CallerVerifier.GetString2(-1142250607) &
               IIf(ParametersButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143850921) & ParametersButton.Tag & CallerVerifier.GetString2(-1144051193)) &
               BuildAreaCondition()
    End Function

    ''' <summary>
    ''' Server variant of the filter query. It lists the checked product values, the checked region
    ''' values and "inventory" when `AllItemsCheck` is set, joins and quotes them, then adds the end
    ''' and start dates from the editors' text and the preset filter in mode 1. For example,
    ''' products "1,2", no regions and the box checked give the list "1,2", "", "inventory".
    ''' </summary>
    Private Function BuildServerFilterQuery() As String
        _selectedItems.Clear()
        _selectedItems.Add(CStr(ProductCheckedBox.EditValue))
        _selectedItems.Add(CStr(RegionCheckedBox.EditValue))
        If AllItemsCheck.Checked Then _selectedItems.Add("inventory")
        Return CallerVerifier.GetString2(-1142250666) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_selectedItems))) &
               CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
               CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
               IIf(ParametersButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142245698) & ParametersButton.Tag & CallerVerifier.GetString2(-1144051193)) &
               CallerVerifier.GetString2(-1144100262) & CallerVerifier.GetString2(-1142245735)
    End Function

    ''' <summary>
    ''' Picks the server variant when `DataAccess.IsDirty` is set. The local branch builds the same
    ''' parts with a different head and a different closing string.
    ''' </summary>
    Private Function BuildFilterQuery() As String
        If DataAccess.IsDirty Then
            Return BuildServerFilterQuery()
        Else
            _selectedItems.Clear()
            _selectedItems.Add(CStr(ProductCheckedBox.EditValue))
            _selectedItems.Add(CStr(RegionCheckedBox.EditValue))
            If AllItemsCheck.Checked Then _selectedItems.Add("inventory")
            Return CallerVerifier.GetString2(-1142245788) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_selectedItems))) &
                   CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                   CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                   IIf(ParametersButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142245698) & ParametersButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                   CallerVerifier.GetString2(-1144051193) & CallerVerifier.GetString2(-1142245735)
        End If
    End Function

    ''' <summary>
    ''' Location query for the current selections. When `IsDirty` is set it defers to the server
    ''' variant, so it matches the SqlClient adapter chosen in the click handlers.
    ''' </summary>
    Private Function BuildLocationQuery() As String
        If DataAccess.IsDirty Then
            Return BuildServerLocationQuery()
        Else
            _selectedItems.Clear()
            _selectedItems.Add(CStr(ProductCheckedBox.EditValue))
            _selectedItems.Add(CStr(RegionCheckedBox.EditValue))
            If AllItemsCheck.Checked Then _selectedItems.Add("inventory")
            ' The first display column is gated by `FeatureOneEnabled`, like the first column of
            ' `BuildMainQuery`.
            Return CallerVerifier.GetString2(-1142257450) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142257647), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) &
                   CallerVerifier.GetString2(-1142257160) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_selectedItems))) &
                   CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                   CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                   IIf(ParametersButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142252180) & ParametersButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                   CallerVerifier.GetString2(-1144219520)
        End If
    End Function

    ''' <summary>
    ''' Server form of the location query. It takes the same inputs in the same order as the local
    ''' branch, with different connecting strings and one extra closing string.
    ''' </summary>
    Private Function BuildServerLocationQuery() As String
        _selectedItems.Clear()
        _selectedItems.Add(CStr(ProductCheckedBox.EditValue))
        _selectedItems.Add(CStr(RegionCheckedBox.EditValue))
        If AllItemsCheck.Checked Then _selectedItems.Add("inventory")
        Return CallerVerifier.GetString2(-1142252215) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142257647), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) &
               CallerVerifier.GetString2(-1142251882) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_selectedItems))) &
               CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
               CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
               IIf(ParametersButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142245698) & ParametersButton.Tag & CallerVerifier.GetString2(-1144051193)) &
               CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1142197093)
    End Function

    ''' <summary>
    ''' Maps an area combo's value to its query key. The first case compares against a translated
    ''' text, so it matches only in the current UI language. Any unmatched or empty value gives an
    ''' empty string, which `BuildAreaCondition` treats as "not set".
    ''' </summary>
    Private Function GetAreaKey(combo As ComboBoxEdit) As String
        Select Case combo.EditValue
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                Return CallerVerifier.GetString2(-1144921618)
            Case "KRX.0"
                Return CallerVerifier.GetString2(-1144367957)
            Case "KRX.10"
                Return CallerVerifier.GetString2(-1144316631)
            Case "KRX.20"
                Return CallerVerifier.GetString2(-1144921616)
            Case "KRX.30"
                Return CallerVerifier.GetString2(-1144489844)
            Case "KRX.40"
                Return CallerVerifier.GetString2(-1144489863)
            Case "WRR.0"
                Return CallerVerifier.GetString2(-1144316650)
            Case "WRR.10"
                Return CallerVerifier.GetString2(-1144316245)
            Case "WRR.30"
                Return CallerVerifier.GetString2(-1144921638)
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Builds the area clause from up to three combos, which must be filled in order. For example,
    ''' main "KRX.0", second empty and third "KRX.20" shows an error and throws
    ''' `OperationCanceledException`, which the callers treat as a silent cancel. An empty main key
    ''' means no area restriction.
    ''' </summary>
    Private Function BuildAreaCondition() As String
        Try
            Dim secondKey, thirdKey, condition As String
            Dim mainKey As String = String.Empty
            secondKey = String.Empty
            thirdKey = String.Empty
            mainKey = GetAreaKey(MainFilterBox)
            secondKey = GetAreaKey(SecondaryFilterBox)
            thirdKey = GetAreaKey(TertiaryFilterBox)
            ' The second or third key without a main key breaks the required order.
            If (secondKey.Length > 0 Or thirdKey.Length > 0) And mainKey.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            ' A third key without a second key also breaks the order.
            If thirdKey.Length > 0 And secondKey.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            If mainKey.Length > 0 Then
                ' Each level's check box picks one of two suffix strings for that key.
                condition = CallerVerifier.GetString2(-1144148638) & mainKey & IIf(FirstFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If
            ' The second and third keys are joined with the same connector string used between
            ' columns in `BuildMainQuery`.
            If secondKey.Length > 0 Then condition = condition + (CallerVerifier.GetString2(-1144066343) & secondKey & IIf(SecondFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            If thirdKey.Length > 0 Then condition = condition + (CallerVerifier.GetString2(-1144066343) & thirdKey & IIf(ThirdFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            Return condition
        Catch ex As OperationCanceledException
            Throw
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Each filter check box refreshes its own label through `UpdateCheckLabel` whenever its value
    ''' changes.
    ''' </summary>
    Private Sub FirstFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstFilterCheck)
    End Sub

    Private Sub SecondFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    Private Sub ThirdFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ThirdFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdFilterCheck)
    End Sub

    ''' <summary>
    ''' Restores the load-time defaults for dates, product and region selections, the all-items flag
    ''' and the preset-filter mode. The area combos are left as they are. In the no-preset branch
    ''' the count is shown on the button but not stored in `_recordCount`.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' The end date is reset before the start date; each one queries the database
        ' independently.
        SetEndDateDefault()
        SetStartDateDefault()
        ProductCheckedBox.CheckAll()
        RegionCheckedBox.CheckAll()
        AllItemsCheck.Checked = True
        If _presetFilter.Length > 0 Then
            ParametersButton.Tag = _presetFilter
            ParametersButton.TabIndex = 1
            ParametersButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate("Output"))
        Else
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142289288)
            ParametersButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Output"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ParametersButton.Tag = String.Empty
            ParametersButton.TabIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows how many products are checked, counting the comma-separated entries in `EditValue`:
    ''' "3,7,9" gives 3. An empty value gives 0, and any conversion error leaves the label
    ''' unchanged.
    ''' </summary>
    Private Sub ProductCheckedBox_EditValueChanged(sender As Object, e As EventArgs) Handles ProductCheckedBox.EditValueChanged
        Try
            Dim count As Short
            If ProductCheckedBox.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(ProductCheckedBox.EditValue.ToString.Split(","c).Length)
            End If
            ProductCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), count)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same count logic as for products, applied to the region box and its label.
    ''' </summary>
    Private Sub RegionCheckedBox_EditValueChanged(sender As Object, e As EventArgs) Handles RegionCheckedBox.EditValueChanged
        Try
            Dim count As Short
            If RegionCheckedBox.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(RegionCheckedBox.EditValue.ToString.Split(","c).Length)
            End If
            RegionCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Artikel Fehler Magazin:"), count)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens `SelectionForm3` modally and hands it `ParametersButton`. It is disposed explicitly
    ''' afterwards, because a form shown with `ShowDialog` is not disposed when it closes.
    ''' </summary>
    Private Sub ParametersButton_Click(sender As Object, e As EventArgs) Handles ParametersButton.Click
        Dim newForm_ As SelectionForm3 = New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty,
            True, True, True, True,
            True, True, True, True, True,
            ParametersButton,
            TranslationModule.Translate("Output"),
            Nothing)
        AddOwnedForm(newForm_)
        newForm_.ShowDialog()
        newForm_.Dispose()

    End Sub

    ''' <summary>
    ''' The browse result replaces the layout path that Preview loads in the special mode.
    ''' </summary>
    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        SearchTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), SearchTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' The progress group is visible only while progress processing is enabled, matching the
    ''' `ShowProgressCheck` branches in both output handlers.
    ''' </summary>
    Private Sub ShowProgressCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ShowProgressCheck.CheckedChanged
        ProgressGroup.Visible = ShowProgressCheck.Checked
    End Sub

    ''' <summary>
    ''' Passes the load-time record count, so the button caption is recomputed from `_recordCount`
    ''' whenever the report type changes.
    ''' </summary>
    Private Sub ReportTypeLookup_EditValueChanged(sender As Object, e As EventArgs) Handles ReportTypeLookup.EditValueChanged
        MainMenuHelper.UpdateCountButton(ReportTypeLookup, ParametersButton, _recordCount)
    End Sub

End Class
