' Loads one set of tables when AutoStartCheck is ticked and a second set when AdvancedCheck is
' ticked. The queries are built from the two date editors and from the checked combo boxes that
' OnFormLoad fills. Each query's text is placed in _currentFileName and handed to
' DataAccess2.FillDataTable. Each returned table then gets a primary key and a row-by-row pass
' through DataAccess.FillNullColumnsWithDefaults. The left set is filtered through FilterCombo,
' GeneralOptionsCombo and CategoryCombo, and the right set through LevelCombo, TypeCombo and
' ModeCombo. A wait form covers the whole load and is closed whether it succeeds or fails.
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the reference rows loaded by the left-hand branch. Only the left side has such a
    ''' table. It stays Nothing until LoadAndSyncTables runs with AutoStartCheck ticked, and a later
    ''' run with that box cleared keeps its previous contents.
    ''' </summary>
    Private LeftReferenceTable As DataTable

    ''' <summary>
    ''' Has two outcomes. A value equal to the comparison string is returned as that same string,
    ''' and any other value becomes the second fixed string. The comparison string is also the
    ''' second argument of most BuildQualifiedPath calls below.
    ''' </summary>
    Private Function NormalizeOrDefault(value As String) As String
        Try
            If value = CallerVerifier.GetString2(-1144099316) Then
                Return CallerVerifier.GetString2(-1144099316)
            Else
                Return CallerVerifier.GetString2(-1144101506)
            End If
        Catch
            ' If the comparison throws, the result falls back to the first outcome, not the
            ' second.
            Return CallerVerifier.GetString2(-1144099316)
        End Try
    End Function

    ''' <summary>
    ''' Returns True once both branches finish without an exception, even when some loads gave back
    ''' Nothing and only showed an alert. False means an exception was caught and shown. With both
    ''' boxes cleared, no query runs and the result is still True. A table whose step is skipped
    ''' keeps whatever an earlier call left in it, because nothing here resets it.
    ''' </summary>
    Private Function LoadAndSyncTables() As Boolean
        Try
            ' Shown as the first step inside Try, so the Finally block closes it on every path out
            ' of the function.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' The left branch. It runs independently of the AdvancedCheck branch below, so one
            ' call can fill both sides.
            If AutoStartCheck.Checked Then
                ' An empty FilterCombo selection skips the header query entirely rather than
                ' running it without a filter. If EditValue were Nothing, ToString would throw and
                ' the Catch would return False.
                If FilterCombo.EditValue.ToString.Length > 0 Then
                    ' EndDateEdit goes first because it holds the earlier bound of the range, as
                    ' ValidateDates enforces. IIf is a function, so both of its arms are evaluated
                    ' before one is picked. The FilterCombo clause is appended only when
                    ' IsFirstListUnchanged is False. With 5 items and 3 checked, the clause
                    ' carries the three comma-joined values. With 5 of 5 checked, nothing is
                    ' appended and the query is not narrowed.
                    _currentFileName = CallerVerifier.GetString2(-1143718624) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143715341) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143715445) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143715518) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143715560) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790694) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(GeneralOptionsCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1144919876) & GeneralOptionsCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616),
                               CallerVerifier.GetString2(-1144919957)) &
                           IIf(IsFirstListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1143715326) & FilterCombo.EditValue & CallerVerifier.GetString2(-1144051193))
                    ' If this returns Nothing, the table stays Nothing and no alert is shown,
                    ' unlike the detail and reference loads.
                    LeftHeaderTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1144031639))
                    If Not LeftHeaderTable Is Nothing Then
                        ' Assigning PrimaryKey requires unique, non-null key values. Duplicates
                        ' make the assignment throw, which ends the whole load through the Catch
                        ' with False. Once set, rows can be looked up by key with Rows.Find.
                        LeftHeaderTable.PrimaryKey = {LeftHeaderTable.Columns(CallerVerifier.GetString2(-1144279418))}
                        ' The column is added before the row loop, so every row passes through
                        ' FillNullColumnsWithDefaults with it already present. RightHeaderTable
                        ' gets the same column.
                        DataAccess.AddDecimalColumn(LeftHeaderTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0, -1)
                        For Each row As DataRow In LeftHeaderTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If

                ' This query's text is fixed and does not depend on the dates or any selection, so
                ' it runs whenever the left branch runs.
                _currentFileName = CallerVerifier.GetString2(-1143714834)
                LeftDetailTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143714943))
                If Not LeftDetailTable Is Nothing Then
                    ' A three-column key. RightDetailTable uses the same three columns, and both
                    ' summary tables use them plus one more.
                    LeftDetailTable.PrimaryKey = {LeftDetailTable.Columns(CallerVerifier.GetString2(-1144125052)), LeftDetailTable.Columns(CallerVerifier.GetString2(-1144118778)), LeftDetailTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each row As DataRow In LeftDetailTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                Else
                    ' A missing detail table only raises an alert. Loading continues, and the
                    ' function can still return True.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143714913)), 10000)
                End If

                ' The item query is gated by FilterCombo, the same as the header query.
                If FilterCombo.EditValue.ToString.Length > 0 Then
                    ' FormLauncher.ColorSchemeIndex is inserted at three points. A fixed segment
                    ' sits between the general-options part and the optional FilterCombo clause,
                    ' and a closing fragment ends the text.
                    _currentFileName = CallerVerifier.GetString2(-1143715036) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714418) &
                           FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714446) & FormLauncher.ColorSchemeIndex &
                           CallerVerifier.GetString2(-1143714515) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143714553) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790694) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(GeneralOptionsCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1144919876) & GeneralOptionsCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616),
                               CallerVerifier.GetString2(-1144919957)) &
                           CallerVerifier.GetString2(-1143713814) &
                           IIf(IsFirstListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1143713832) & FilterCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143713867)
                    ' Keyed on a single column, the same one RightItemTable uses.
                    LeftItemTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1144031639))
                    If Not LeftItemTable Is Nothing Then
                        LeftItemTable.PrimaryKey = {LeftItemTable.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each row As DataRow In LeftItemTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If

                ' A fixed-text query that, like the detail query, runs on every pass through the
                ' left branch.
                _currentFileName = CallerVerifier.GetString2(-1143713974)
                LeftSummaryTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143713548))
                If Not LeftSummaryTable Is Nothing Then
                    ' A four-column key: the detail table's three columns plus a leading one, so
                    ' several summary rows can share one detail key.
                    LeftSummaryTable.PrimaryKey = {LeftSummaryTable.Columns(CallerVerifier.GetString2(-1144746660)), LeftSummaryTable.Columns(CallerVerifier.GetString2(-1144125052)), LeftSummaryTable.Columns(CallerVerifier.GetString2(-1144118778)), LeftSummaryTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    ' Both decimal columns are added before the row loop for the same reason as on
                    ' the header table. RightSummaryTable gets the same pair.
                    DataAccess.AddDecimalColumn(LeftSummaryTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0, -1)
                    DataAccess.AddDecimalColumn(LeftSummaryTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0, -1)
                    For Each row As DataRow In LeftSummaryTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next
                End If

                ' Fixed text again. As with the detail table, a Nothing result is reported by an
                ' alert but does not stop the load.
                _currentFileName = CallerVerifier.GetString2(-1143713569)
                LeftReferenceTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143713637))
                If Not LeftReferenceTable Is Nothing Then
                    ' The key column has the same name that OnFormLoad passes when binding
                    ' FilterCombo and LevelCombo. The contact tables are keyed on it as well.
                    LeftReferenceTable.PrimaryKey = {LeftReferenceTable.Columns(CallerVerifier.GetString2(-1144101327))}
                    For Each row As DataRow In LeftReferenceTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143713688)), 10000)
                End If

                ' The contact query is gated by GeneralOptionsCombo instead of FilterCombo, so it
                ' is skipped when no general option is checked, whatever FilterCombo holds.
                If GeneralOptionsCombo.EditValue.ToString.Length > 0 Then
                    ' The path built from the same two arguments appears twice in this text: once
                    ' near the start and once after the optional FilterCombo clause. Both uses
                    ' must change together.
                    _currentFileName = CallerVerifier.GetString2(-1143718068) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                           CallerVerifier.GetString2(-1143713419) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790694) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(GeneralOptionsCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1144919876) & GeneralOptionsCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616),
                               CallerVerifier.GetString2(-1144919957)) &
                           CallerVerifier.GetString2(-1143713814) &
                           IIf(IsFirstListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1143715326) & FilterCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143734119) &
                           DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                           CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)
                    ' Keyed on the same single column as LeftReferenceTable.
                    LeftContactTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143712384))
                    If Not LeftContactTable Is Nothing Then
                        LeftContactTable.PrimaryKey = {LeftContactTable.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In LeftContactTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next
                    End If
                End If

                ' The account and balance queries run together under one FilterCombo check. They
                ' take their extra filter from CategoryCombo instead of GeneralOptionsCombo.
                If FilterCombo.EditValue.ToString.Length > 0 Then
                    ' An empty CategoryCombo selection puts a fixed alternative fragment in place
                    ' of the category list, so the query text always has something at that point.
                    _currentFileName = CallerVerifier.GetString2(-1143733800) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143711903) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(CategoryCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1143711936) & CategoryCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616),
                               CallerVerifier.GetString2(-1143711939)) &
                           IIf(IsFirstListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1143715326) & FilterCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143711512)
                    LeftAccountTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143711538))
                    If Not LeftAccountTable Is Nothing Then
                        LeftAccountTable.PrimaryKey = {LeftAccountTable.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each row As DataRow In LeftAccountTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next
                    End If

                    ' Uses the same range and filters as the account query, but with a different
                    ' fragment after the start date and a different closing fragment.
                    _currentFileName = CallerVerifier.GetString2(-1143733399) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143711903) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144219520) &
                           IIf(CategoryCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1143711936) & CategoryCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616),
                               CallerVerifier.GetString2(-1143711939)) &
                           IIf(IsFirstListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1143715326) & FilterCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143710796)
                    ' Keyed on one column. RightBalanceTable is keyed on the same column name.
                    LeftBalanceTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143710861))
                    If Not LeftBalanceTable Is Nothing Then
                        LeftBalanceTable.PrimaryKey = {LeftBalanceTable.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each row As DataRow In LeftBalanceTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next
                    End If
                End If
            End If

            ' The right-hand branch mirrors the left one. LevelCombo takes FilterCombo's role, and
            ' TypeCombo takes GeneralOptionsCombo's role. There is no reference table on this
            ' side.
            If AdvancedCheck.Checked Then
                ' An empty LevelCombo selection skips the header query, as FilterCombo does on the
                ' left.
                If LevelCombo.EditValue.ToString.Length > 0 Then
                    ' The level clause is left out when IsSecondListUnchanged reports that the
                    ' item count equals the stored selected count. The dates appear in the same
                    ' order as on the left, with the earlier bound first.
                    _currentFileName = CallerVerifier.GetString2(-1143732704) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710317), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143710348) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710451), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143709974) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710040), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143710073) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710115), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143710150) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790235) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(TypeCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1144963560) & TypeCombo.EditValue.ToString & CallerVerifier.GetString2(-1144051193),
                               CallerVerifier.GetString2(-1143709916)) &
                           IIf(IsSecondListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1144963513) & LevelCombo.EditValue & CallerVerifier.GetString2(-1144051193))
                    RightHeaderTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1144031639))
                    If Not RightHeaderTable Is Nothing Then
                        RightHeaderTable.PrimaryKey = {RightHeaderTable.Columns(CallerVerifier.GetString2(-1144279418))}
                        DataAccess.AddDecimalColumn(RightHeaderTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0, -1)
                        For Each row As DataRow In RightHeaderTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If

                ' Runs whenever the right branch runs. A Nothing result here raises no alert,
                ' unlike the left detail load.
                _currentFileName = CallerVerifier.GetString2(-1143709933)
                RightDetailTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143714943))
                If Not RightDetailTable Is Nothing Then
                    RightDetailTable.PrimaryKey = {RightDetailTable.Columns(CallerVerifier.GetString2(-1144125052)), RightDetailTable.Columns(CallerVerifier.GetString2(-1144118778)), RightDetailTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each row As DataRow In RightDetailTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If

                ' Built in the same way as the left item query. ColorSchemeIndex is inserted three
                ' times and a closing fragment follows the optional level clause.
                If LevelCombo.EditValue.ToString.Length > 0 Then
                    _currentFileName = CallerVerifier.GetString2(-1143725991) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725405) &
                           FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725422) & FormLauncher.ColorSchemeIndex &
                           CallerVerifier.GetString2(-1143725496) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143725523), CallerVerifier.GetString2(-1144099316)) &
                           CallerVerifier.GetString2(-1143725553) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790235) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(TypeCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1144963560) & TypeCombo.EditValue.ToString & CallerVerifier.GetString2(-1144051193),
                               CallerVerifier.GetString2(-1143709916)) &
                           CallerVerifier.GetString2(-1143725285) &
                           IIf(IsSecondListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1143724855) & LevelCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143724884)
                    RightItemTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1144031639))
                    If Not RightItemTable Is Nothing Then
                        RightItemTable.PrimaryKey = {RightItemTable.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each row As DataRow In RightItemTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If

                ' Gets the same four-column key and the same two added decimal columns as
                ' LeftSummaryTable, so both summary tables end up with matching key and added
                ' columns.
                _currentFileName = CallerVerifier.GetString2(-1143724912)
                RightSummaryTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143713548))
                RightSummaryTable.PrimaryKey = {RightSummaryTable.Columns(CallerVerifier.GetString2(-1144746660)), RightSummaryTable.Columns(CallerVerifier.GetString2(-1144125052)), RightSummaryTable.Columns(CallerVerifier.GetString2(-1144118778)), RightSummaryTable.Columns(CallerVerifier.GetString2(-1144484059))}
                DataAccess.AddDecimalColumn(RightSummaryTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0, -1)
                DataAccess.AddDecimalColumn(RightSummaryTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0, -1)
                For Each row As DataRow In RightSummaryTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next

                ' The right contact query is gated by TypeCombo, the counterpart of
                ' GeneralOptionsCombo on the left.
                If TypeCombo.EditValue.ToString.Length > 0 Then
                    _currentFileName = CallerVerifier.GetString2(-1143732136) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                           CallerVerifier.GetString2(-1143724715) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790235) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(TypeCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1144963560) & TypeCombo.EditValue.ToString & CallerVerifier.GetString2(-1144051193),
                               CallerVerifier.GetString2(-1143709916)) &
                           CallerVerifier.GetString2(-1143725285) &
                           IIf(IsSecondListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1144963513) & LevelCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143731823) &
                           DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                           CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)
                    ' Keyed on the same column name as LeftContactTable and LeftReferenceTable.
                    RightContactTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143723649))
                    If Not RightContactTable Is Nothing Then
                        RightContactTable.PrimaryKey = {RightContactTable.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In RightContactTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next
                    End If
                End If

                ' The account and balance queries on this side take their extra filter from
                ' ModeCombo, whose item list OnFormLoad may narrow from a saved setting.
                If LevelCombo.EditValue.ToString.Length > 0 Then
                    _currentFileName = CallerVerifier.GetString2(-1143723709) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143723198) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                           IIf(ModeCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1143723220) & ModeCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616),
                               CallerVerifier.GetString2(-1143723237)) &
                           IIf(IsSecondListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1144963513) & LevelCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143722768)
                    RightAccountTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143722799))
                    If Not RightAccountTable Is Nothing Then
                        RightAccountTable.PrimaryKey = {RightAccountTable.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each row As DataRow In RightAccountTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next
                    End If

                    ' Reuses the account query's range and ModeCombo part, with its own opening
                    ' and closing text.
                    _currentFileName = CallerVerifier.GetString2(-1143731537) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143723198) &
                           AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144219520) &
                           IIf(ModeCombo.EditValue.ToString.Length > 0,
                               CallerVerifier.GetString2(-1143723220) & ModeCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616),
                               CallerVerifier.GetString2(-1143723237)) &
                           IIf(IsSecondListUnchanged(), String.Empty,
                               CallerVerifier.GetString2(-1143715326) & LevelCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                           CallerVerifier.GetString2(-1143721989)
                    ' Keyed on the same column as LeftBalanceTable.
                    RightBalanceTable = DataAccess2.FillDataTable(_currentFileName, CallerVerifier.GetString2(-1143722072))
                    If Not RightBalanceTable Is Nothing Then
                        RightBalanceTable.PrimaryKey = {RightBalanceTable.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each row As DataRow In RightBalanceTable.Rows : DataAccess.FillNullColumnsWithDefaults(row, False) : Next
                    End If
                End If
            End If

            ' Also reached when every optional step was skipped or a load returned Nothing.
            Return True
        Catch ex As Exception
            ' Only the exception message is shown. Tables assigned before the failure keep their
            ' new contents, while later ones keep what they held before.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            ' Closes the wait form after success and failure alike. Without this, an exception
            ' would leave the form opened at the top still on screen.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
End Class
