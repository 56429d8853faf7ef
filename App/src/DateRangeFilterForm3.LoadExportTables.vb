' Loads the tables an export reads, in two independent groups: one runs when chkPPG is checked and
' one when chkRp is checked, and a single call can run both. Each query is assembled in SqlText
' from the tgl1 and tgl2 dates, optional filter combos and a business-unit clause, then filled
' through DataAccess2.FillDataTable. Every filled table gets a primary key, and each of its rows
' is passed to FillNullColumnsWithDefaults before the next query starts. A wait form covers the
' whole run. The function returns True when it reaches the end and False after any exception,
' which is shown as a timed alert.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DateRangeFilterForm3
    Inherits XtraForm

    ''' <summary>
    ''' These fields are assigned only inside their branches, so a later call that skips a branch
    ''' leaves the table from an earlier call in place. The fields ending in 2 belong to the chkRp
    ''' group.
    ''' </summary>
    Private SecondRecordTable As DataTable
    Private ExtraTable As DataTable
    Private HeaderTable2 As DataTable
    Private ItemTable2 As DataTable
    Private ItemDetailTable2 As DataTable
    Private SummaryTable2 As DataTable
    Private RecordTable2 As DataTable
    Private SecondRecordTable2 As DataTable
    Private ExtraTable2 As DataTable
    ''' <summary>
    ''' Each query overwrites SqlText just before its FillDataTable call, so the text must be
    ''' complete by the time that call reads it.
    ''' </summary>
    Private SqlText As String
    ' The export's separator (from SeparatorEdit) and the messages of the rows it skipped; no piece declared them.
    Private FieldSeparator As String
    ''' <summary>
    ''' Nothing in this file reads or writes ErrorLog.
    ''' </summary>
    Private ErrorLog As String

    ''' <summary>
    ''' Codes 1 to 4 each pick a string, and any other value, including 0 or a negative, takes the
    ''' Case Else string. That string is the same as the one for 1, so GetSourceName(7) and
    ''' GetSourceName(1) return equal text.
    ''' </summary>
    Private Function GetSourceName(sourceType As Integer) As String
        Select Case sourceType
            Case 1
                Return CallerVerifier.GetString2(-1144099316)
            Case 2
                Return CallerVerifier.GetString2(-1144033896)
            Case 3
                Return CallerVerifier.GetString2(-1144116718)
            Case 4
                Return CallerVerifier.GetString2(-1144033957)
            Case Else
                Return CallerVerifier.GetString2(-1144099316)
        End Select
    End Function

    ''' <summary>
    ''' The two groups share one Try, so an exception in the first group also stops the second group
    ''' from running.
    ''' </summary>
    Private Function RunSync2() As Boolean
        Try
            ' The wait form opens before any query runs and is closed in Finally, so it goes away
            ' on success and on failure alike.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' The first group reads cmbBusinessUnit, cmbFG and cmbRecordFilter. Its business-unit
            ' clauses depend on FirstListCountUnchanged, which compares the last counted
            ' CboGudangInternet selection with that picker's item total.
            If chkPPG.Checked Then
                ' EditValue is turned into text before its length is tested, so an EditValue of
                ' Nothing throws here and the run ends in the Catch with False.
                If cmbBusinessUnit.EditValue.ToString.Length > 0 Then
                    ' The four format arguments are the two quoted dates, a cmbFG fragment and a
                    ' business-unit fragment. With cmbFG empty the third argument is a fixed
                    ' alternative fragment, and when FirstListCountUnchanged is True the fourth is
                    ' an empty string, so no business-unit filter is added.
                    SqlText = String.Format(CallerVerifier.GetString2(-1143669797), AppHelper.FormatQuotedDate(tgl1.Text), AppHelper.FormatQuotedDate(tgl2.Text),
                        IIf(cmbFG.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & AppHelper.EscapeQuotes(cmbFG.EditValue.ToString) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)),
                        IIf(FirstListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & AppHelper.EscapeQuotes(cmbBusinessUnit.EditValue.ToString) & CallerVerifier.GetString2(-1144051193)))
                    ' A result of Nothing skips the keying and null filling below, and no alert is
                    ' shown for this table.
                    HeaderTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1144031639))

                    If Not HeaderTable Is Nothing Then
                        With HeaderTable
                            ' Setting the key makes the DataTable check that the column's values
                            ' are unique. Duplicate values raise an exception, and the function
                            ' then returns False.
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144279418))}
                            ' This column is added to the table in memory after the key is set. It
                            ' is not part of the query text.
                            DataAccess.AddDecimalColumn(HeaderTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        End With

                        ' Rows are processed right after loading, before any later query replaces
                        ' SqlText.
                        For Each dtrx As DataRow In HeaderTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If

                End If

                ' This query has no date or filter parts and runs even when cmbBusinessUnit is
                ' empty.
                SqlText = CallerVerifier.GetString2(-1143714834)

                ItemTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143714943))

                ' The key spans three columns, so rows must be unique on that combination rather
                ' than on any single column.
                If Not ItemTable Is Nothing Then
                    With ItemTable
                        .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144125052)), .Columns(CallerVerifier.GetString2(-1144118778)), .Columns(CallerVerifier.GetString2(-1144484059))}
                    End With

                    For Each dtrx As DataRow In ItemTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                    Next
                Else
                    ' A missing result only raises a timed alert. Loading carries on with the next
                    ' query, and the function can still return True.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143714913)), 10000)
                End If

                If cmbBusinessUnit.EditValue.ToString.Length > 0 Then
                    ' FormLauncher.ColorSchemeIndex is joined in three times and
                    ' DataAccess.BuildQualifiedPath supplies one name. The cmbFG and business-unit
                    ' fragments follow the same rules as the header query, so both tables are
                    ' filtered alike.
                    SqlText = CallerVerifier.GetString2(-1143715036) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714418) & FormLauncher.ColorSchemeIndex &
                        CallerVerifier.GetString2(-1143714446) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714515) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143714553) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1144790694) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144100262) &
                        IIf(cmbFG.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & AppHelper.EscapeQuotes(cmbFG.EditValue.ToString) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        CallerVerifier.GetString2(-1143713814) &
                        IIf(FirstListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143713832) & AppHelper.EscapeQuotes(cmbBusinessUnit.EditValue.ToString) & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143713867)

                    ItemDetailTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1144031639))

                    If Not ItemDetailTable Is Nothing Then
                        With ItemDetailTable
                            ' Unlike ItemTable, this table is keyed on one column.
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1143713922))}
                        End With

                        For Each dtrx As DataRow In ItemDetailTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If
                End If

                ' Fixed query text, run whenever the first group runs.
                SqlText = CallerVerifier.GetString2(-1143670334)

                SummaryTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143713548))

                With SummaryTable
                    ' The four-column key includes the same three key columns that ItemTable uses,
                    ' plus one more.
                    .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144746660)), .Columns(CallerVerifier.GetString2(-1144125052)), .Columns(CallerVerifier.GetString2(-1144118778)), .Columns(CallerVerifier.GetString2(-1144484059))}
                    ' Two decimal columns are added after loading, with the same arguments as the
                    ' header's extra column except for the names.
                    DataAccess.AddDecimalColumn(SummaryTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                    DataAccess.AddDecimalColumn(SummaryTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                End With

                For Each dtrx As DataRow In SummaryTable.Rows
                    DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                Next

                ' Fixed query text. Like ItemTable, a Nothing result gives an alert and loading
                ' continues.
                SqlText = CallerVerifier.GetString2(-1143713569)

                LinkTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143713637))

                If Not LinkTable Is Nothing Then
                    With LinkTable
                        .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144101327))}
                    End With

                    For Each dtrx As DataRow In LinkTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143713688)), 10000)
                End If

                ' This table loads only when cmbFG has text. Inside the branch the cmbFG IIf
                ' therefore always takes its first fragment.
                If cmbFG.EditValue.ToString.Length > 0 Then
                    ' BuildQualifiedPath is called twice with the same arguments, so the same
                    ' qualified name appears at two points in the query.
                    SqlText = CallerVerifier.GetString2(-1143684869) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143713419) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1144790694) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144100262) &
                        IIf(cmbFG.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & AppHelper.EscapeQuotes(cmbFG.EditValue.ToString) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        CallerVerifier.GetString2(-1143713814) &
                        IIf(FirstListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & AppHelper.EscapeQuotes(cmbBusinessUnit.EditValue.ToString) & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143685058) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)

                    ExtraTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143712384))

                    If Not ExtraTable Is Nothing Then
                        With ExtraTable
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144101327))}
                        End With

                        For Each dtrx As DataRow In ExtraTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If
                End If

                ' Both record queries run only when a business unit is entered. They filter on
                ' cmbRecordFilter instead of cmbFG.
                If cmbBusinessUnit.EditValue.ToString.Length > 0 Then
                    ' The IIf fragments are evaluated in order: first cmbRecordFilter, then the
                    ' business-unit clause, then a fixed tail.
                    SqlText = CallerVerifier.GetString2(-1143712368) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1143711903) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144100262) &
                        IIf(cmbRecordFilter.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & AppHelper.EscapeQuotes(cmbRecordFilter.EditValue.ToString) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) &
                        IIf(FirstListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & AppHelper.EscapeQuotes(cmbBusinessUnit.EditValue.ToString) & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143711512)

                    RecordTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143711538))

                    If Not RecordTable Is Nothing Then
                        With RecordTable
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1143702722))}
                        End With

                        For Each dtrx As DataRow In RecordTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If

                    ' This query differs from the previous one only in its opening text, the
                    ' fragment after the second date and its tail. Its filter logic is identical.
                    SqlText = CallerVerifier.GetString2(-1143711530) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1143711903) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144219520) &
                        IIf(cmbRecordFilter.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & AppHelper.EscapeQuotes(cmbRecordFilter.EditValue.ToString) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) &
                        IIf(FirstListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & AppHelper.EscapeQuotes(cmbBusinessUnit.EditValue.ToString) & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143710796)

                    SecondRecordTable = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143710861))

                    If Not SecondRecordTable Is Nothing Then
                        With SecondRecordTable
                            ' This table is keyed on a single column that differs from the one
                            ' RecordTable uses.
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144312971))}
                        End With

                        For Each dtrx As DataRow In SecondRecordTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If
                End If
            End If

            ' The second group mirrors the first. It uses cmbBusinessUnit2, cmbRp and
            ' cmbRecordFilter2, and its business-unit clauses depend on SecondListCountUnchanged,
            ' which compares CboGudangTerima's item count with _pageSize.
            If chkRp.Checked Then
                ' As with the first group, the header, item-detail and record queries depend on a
                ' business unit being entered, while the item and summary queries do not.
                If cmbBusinessUnit2.EditValue.ToString.Length > 0 Then
                    ' Four qualified names from BuildQualifiedPath are joined between fixed
                    ' fragments, followed by the dates and two conditional clauses. Both clauses
                    ' insert their combo values directly, without a call to
                    ' AppHelper.EscapeQuotes.
                    SqlText = CallerVerifier.GetString2(-1143710881) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710317), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710348) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710451), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143709974) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710040), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710073) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710115), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710150) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1144790235) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144100262) &
                        IIf(cmbRp.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & cmbRp.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        IIf(SecondListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & cmbBusinessUnit2.EditValue & CallerVerifier.GetString2(-1144051193))

                    ' This call passes the same second argument as the first group's header query.
                    HeaderTable2 = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1144031639))

                    If Not HeaderTable2 Is Nothing Then
                        With HeaderTable2
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144279418))}
                            DataAccess.AddDecimalColumn(HeaderTable2, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        End With

                        For Each dtrx As DataRow In HeaderTable2.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If
                End If

                ' Fixed query text, filled with the same second argument that ItemTable uses.
                SqlText = CallerVerifier.GetString2(-1143684750)

                ItemTable2 = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143714943))

                If Not ItemTable2 Is Nothing Then
                    With ItemTable2
                        .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144125052)), .Columns(CallerVerifier.GetString2(-1144118778)), .Columns(CallerVerifier.GetString2(-1144484059))}
                    End With

                    For Each dtrx As DataRow In ItemTable2.Rows
                        DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                    Next
                Else
                    ' The alert uses a different message from the first group's item alert.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143725904)), 10000)
                End If

                If cmbBusinessUnit2.EditValue.ToString.Length > 0 Then
                    ' Structured like the first group's item-detail query, but its second
                    ' conditional clause depends on SecondListCountUnchanged.
                    SqlText = CallerVerifier.GetString2(-1143725991) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725405) & FormLauncher.ColorSchemeIndex &
                        CallerVerifier.GetString2(-1143725422) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725496) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143725523), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143725553) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1144790235) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144100262) &
                        IIf(cmbRp.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & cmbRp.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        CallerVerifier.GetString2(-1143725285) &
                        IIf(SecondListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143724855) & cmbBusinessUnit2.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143724884)

                    ItemDetailTable2 = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1144031639))

                    If Not ItemDetailTable2 Is Nothing Then
                        With ItemDetailTable2
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1143713922))}
                        End With

                        For Each dtrx As DataRow In ItemDetailTable2.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If
                End If

                ' Fixed query text. The summary table gets the same key layout and added columns
                ' as SummaryTable.
                SqlText = CallerVerifier.GetString2(-1143684843)

                SummaryTable2 = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143713548))

                With SummaryTable2
                    .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144746660)), .Columns(CallerVerifier.GetString2(-1144125052)), .Columns(CallerVerifier.GetString2(-1144118778)), .Columns(CallerVerifier.GetString2(-1144484059))}
                    DataAccess.AddDecimalColumn(SummaryTable2, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                    DataAccess.AddDecimalColumn(SummaryTable2, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                End With

                For Each dtrx As DataRow In SummaryTable2.Rows
                    DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                Next

                ' This table loads only when cmbRp has text, so the cmbRp IIf inside always takes
                ' its first fragment.
                If cmbRp.EditValue.ToString.Length > 0 Then
                    SqlText = CallerVerifier.GetString2(-1143684457) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143724715) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1144790235) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144100262) &
                        IIf(cmbRp.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & cmbRp.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        CallerVerifier.GetString2(-1143725285) &
                        IIf(SecondListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & cmbBusinessUnit2.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143684136) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)

                    ExtraTable2 = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143723649))

                    If Not ExtraTable2 Is Nothing Then
                        With ExtraTable2
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144101327))}
                        End With

                        For Each dtrx As DataRow In ExtraTable2.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If
                End If

                ' RecordTable2 and SecondRecordTable2 load only when cmbBusinessUnit2 has text.
                If cmbBusinessUnit2.EditValue.ToString.Length > 0 Then
                    SqlText = CallerVerifier.GetString2(-1143723709) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1143723198) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144100262) &
                        IIf(cmbRecordFilter2.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & cmbRecordFilter2.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) &
                        IIf(SecondListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & cmbBusinessUnit2.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143722768)

                    RecordTable2 = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143722799))

                    If Not RecordTable2 Is Nothing Then
                        With RecordTable2
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1143702722))}
                        End With

                        For Each dtrx As DataRow In RecordTable2.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If

                    ' The business-unit fragment here opens with the same text as the first
                    ' group's clauses, not the one used by the other clauses in this group.
                    SqlText = CallerVerifier.GetString2(-1143722844) & AppHelper.FormatQuotedDate(tgl1.Text) & CallerVerifier.GetString2(-1143723198) &
                        AppHelper.FormatQuotedDate(tgl2.Text) & CallerVerifier.GetString2(-1144219520) &
                        IIf(cmbRecordFilter2.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & cmbRecordFilter2.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) &
                        IIf(SecondListCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & cmbBusinessUnit2.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143721989)

                    SecondRecordTable2 = DataAccess2.FillDataTable(SqlText, CallerVerifier.GetString2(-1143722072))

                    If Not SecondRecordTable2 Is Nothing Then
                        With SecondRecordTable2
                            .PrimaryKey = New DataColumn() {.Columns(CallerVerifier.GetString2(-1144312971))}
                        End With

                        For Each dtrx As DataRow In SecondRecordTable2.Rows
                            DataAccess.FillNullColumnsWithDefaults(dtrx, False)
                        Next
                    End If
                End If
            End If

            ' True means no exception was raised. Some tables may still be Nothing or left over
            ' from an earlier call.
            Return True

        Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000) : Return False : Finally : SplashScreenManager.CloseForm(False) : End Try
    End Function

End Class
