' RebuildTables reloads the form's working DataTables from strings built out of fixed fragments
' and the current filter editors, and returns whether it finished without an exception. It clears
' the four tables that act as merge targets, loads _gateTable, then runs a detail section when
' IncludeDetailsCheck is ticked and a totals section when IncludeTotalsCheck is ticked. The two
' sections follow the same pattern: each load gets a primary key and has its nulls filled, and the
' two results tables are folded into their archive tables. _filePath is one shared scratch field
' that is rewritten before every load, so only its last value survives the call. A wait form stays
' up for the whole run and is closed on both the success and the failure path.
Imports System.Web.UI.WebControls
Imports DevExpress.XtraEditors

Imports Newtonsoft.Json

Imports DevExpress.XtraReports.UI
Imports System.Runtime
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports RestSharp
Imports DevExpress.XtraGrid.Views.Grid
Imports ZXing.Rendering
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataRebuildForm
    Inherits XtraForm

    ''' <summary>
    ''' Tables whose branch is skipped keep whatever the previous call left in them, except for the
    ''' four fields cleared below. An exception at any step stops all later loads, but the tables
    ''' filled before it stay filled.
    ''' </summary>
    Private Function RebuildTables() As Boolean

        Try
            ' With the DevExpress ShowForm arguments (parent Nothing, fade in, fade out, no
            ' exception if a wait form is already open), a second call while one is showing does
            ' not throw. The Finally block at the end closes it.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' These four must start as Nothing because the merge steps later test them for
            ' Nothing. If a table from the previous run survived, this run's results would be
            ' imported into stale rows, and the Copy fallback would be skipped.
            _primaryArchiveTable = Nothing
            _primaryResultsTable = Nothing
            _tableArchive = Nothing
            _tableResults = Nothing

            ' This load runs whatever the check boxes say. Unlike every other load here, it gets
            ' no primary key and no null filling.
            _gateTable = DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1143672316))

            ' The two sections are independent, so both, one, or neither can run. With neither
            ' ticked, only _gateTable is reloaded and the method still returns True.
            If IncludeDetailsCheck.Checked Then

                ' A selection is detected by the length of EditValue as text, so an empty string
                ' means nothing is checked. The code and detail loads in this section need a page
                ' selection; the header, mapping and lookup loads run without one.
                If PageCheckCombo.EditValue.ToString.Length > 0 Then

                    ' The date range comes from the text of EndDateEdit and ToDateEdit, each
                    ' passed through FormatQuotedDate. IIf is an ordinary function, so both of its
                    ' branches and IsItemCountUnchanged() are evaluated every time. The page
                    ' fragment is appended only when IsItemCountUnchanged() returns False; when it
                    ' returns True, nothing about pages is added.
                    _filePath = CallerVerifier.GetString2(-1143672298) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1143672019) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143671750) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143671477) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143671550) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143671080) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143671147) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1143670760) &
                        IIf(PrimaryCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & PrimaryCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & PageCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193))
                    ' The Nothing check below handles a call that returns no table. The field is
                    ' then left Nothing and loading goes on without any message.
                    _codeTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1144031639))

                    If _codeTable IsNot Nothing Then

                        ' Setting a single-column key lets Rows.Find look rows up by that column.
                        ' If the loaded rows repeat a key value, assigning PrimaryKey throws, the
                        ' Catch reports it, and the method returns False.
                        _codeTable.PrimaryKey = {_codeTable.Columns(CallerVerifier.GetString2(-1144279418))}
                        ' The decimal column is added before the loop, so every row the loop
                        ' visits already has it. _secondaryCodeTable gets the same column in the
                        ' totals section.
                        DataAccess.AddDecimalColumn(_codeTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0, -1)
                        For Each row As DataRow In _codeTable.Rows
                            ' This per-row call with False follows every keyed load in this
                            ' method, always after the key and any added columns are in place.
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                End If

                ' The header string is a single fixed fragment with no filter values, so this load
                ' returns the same selection whatever the editors hold.
                _filePath = CallerVerifier.GetString2(-1143727576)
                _headerTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143714943))
                If _headerTable IsNot Nothing Then
                    ' Rows are unique only on the combination of these three columns. The mapping
                    ' table below uses the same three plus one more column placed first.
                    _headerTable.PrimaryKey = {_headerTable.Columns(CallerVerifier.GetString2(-1144125052)), _headerTable.Columns(CallerVerifier.GetString2(-1144118778)), _headerTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each row As DataRow In _headerTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If

                ' FormLauncher.ColorSchemeIndex is spliced into the string three times, and a
                ' fixed fragment closes the string after the optional page part.
                If PageCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143715036) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714418) & FormLauncher.ColorSchemeIndex &
                        CallerVerifier.GetString2(-1143714446) & FormLauncher.ColorSchemeIndex &
                        CallerVerifier.GetString2(-1143714515) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143714553) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(PrimaryCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & PrimaryCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        CallerVerifier.GetString2(-1143713814) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143713832) & PageCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143713867)
                    ' The key column named here is also the key of _secondaryDetailTable in the
                    ' totals section.
                    _detailTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1144031639))
                    If _detailTable IsNot Nothing Then
                        _detailTable.PrimaryKey = {_detailTable.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each row As DataRow In _detailTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next

                    End If

                End If

                ' This load, like the header load, runs on every detail pass whether or not pages
                ' or types are checked.
                _filePath = CallerVerifier.GetString2(-1143670334)
                _mappingTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143713548))
                If _mappingTable IsNot Nothing Then
                    ' This is a four-column composite key, so a duplicate is rejected only when
                    ' all four values match.
                    _mappingTable.PrimaryKey = {_mappingTable.Columns(CallerVerifier.GetString2(-1144746660)), _mappingTable.Columns(CallerVerifier.GetString2(-1144125052)), _mappingTable.Columns(CallerVerifier.GetString2(-1144118778)),
                                                _mappingTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    ' Two decimal columns are added before the null-filling loop, so the loop sees
                    ' both of them in each row.
                    DataAccess.AddDecimalColumn(_mappingTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0, -1)
                    DataAccess.AddDecimalColumn(_mappingTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0, -1)
                    For Each row As DataRow In _mappingTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If

                ' This is the only load in the method that reports a missing result.
                _filePath = CallerVerifier.GetString2(-1143670462)
                _lookupTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143713637))
                If _lookupTable IsNot Nothing Then
                    _lookupTable.PrimaryKey = {_lookupTable.Columns(CallerVerifier.GetString2(-1144101327))}
                    For Each row As DataRow In _lookupTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                Else
                    ' A translated warning stays up for 10000 ms (10 seconds). Loading continues
                    ' and the method can still return True with _lookupTable left Nothing.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143713688)), 10000)
                End If

                ' The status and item loads need a page selection, but they filter on
                ' RegionCheckCombo instead of PrimaryCheckCombo, and they use their own date
                ' separator fragment.
                If PageCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143727166) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1143727415)) &
                        CallerVerifier.GetString2(-1143726945) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(RegionCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & RegionCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & PageCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143711512)
                    ' This table's key column name comes from the same fragment as _tableStaging's
                    ' key in the totals section.
                    _tableStatuses = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143711538))
                    If _tableStatuses IsNot Nothing Then
                        _tableStatuses.PrimaryKey = {_tableStatuses.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each row As DataRow In _tableStatuses.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                    ' Unlike the statuses string, this one contains no BuildQualifiedPath part and
                    ' starts directly with the quoted end date.
                    _filePath = CallerVerifier.GetString2(-1143711530) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144219520) &
                        IIf(RegionCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & RegionCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & PageCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143710796)
                    _tableItems = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143710861))
                    If _tableItems IsNot Nothing Then
                        ' This key column is shared with _tableTemp in the totals section.
                        _tableItems.PrimaryKey = {_tableItems.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each row As DataRow In _tableItems.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                End If

                ' _primaryArchiveTable is loaded only when types are checked. Otherwise it stays
                ' Nothing from the reset, and the region branch below may replace it with a copy.
                If PrimaryCheckCombo.EditValue.ToString.Length > 0 Then

                    ' The inner IIf tests the same condition as the enclosing If, so inside this
                    ' block it always takes its first branch. The BuildQualifiedPath part appears
                    ' twice, once near the start and once near the end.
                    _filePath = CallerVerifier.GetString2(-1143713731) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143713419) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(PrimaryCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & PrimaryCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        CallerVerifier.GetString2(-1143713814) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & PageCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143712616) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)
                    _primaryArchiveTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143712384))
                    If _primaryArchiveTable IsNot Nothing Then
                        ' Find and ImportRow in the region branch rely on this key. Without it,
                        ' Rows.Find would throw MissingPrimaryKeyException.
                        _primaryArchiveTable.PrimaryKey = {_primaryArchiveTable.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In _primaryArchiveTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                End If

                ' The region results are built like the archive string, but with the region filter
                ' and their own date separator, and they are then merged into
                ' _primaryArchiveTable.
                If RegionCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143713731) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143726802) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(RegionCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & RegionCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) &
                        CallerVerifier.GetString2(-1143676801) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & PageCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143712616) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)
                    _primaryResultsTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143676893))
                    If _primaryResultsTable IsNot Nothing Then
                        ' The key is set before the loop, so each row can be looked up by this
                        ' column value in the archive.
                        _primaryResultsTable.PrimaryKey = {_primaryResultsTable.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In _primaryResultsTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                            ' The merge adds only keys the archive lacks. For example, if the
                            ' archive holds keys 1 and 2 and the results hold 2 and 3, Find(2)
                            ' returns a row and is skipped, while Find(3) returns Nothing and row
                            ' 3 is imported, leaving 1, 2 and 3. The results table itself is left
                            ' unchanged.
                            If _primaryArchiveTable IsNot Nothing Then
                                Dim existingRow As DataRow = _primaryArchiveTable.Rows.Find(row(CallerVerifier.GetString2(-1144101327)))
                                ' ImportRow copies the row's values and its RowState into the
                                ' archive, so the results row stays where it is.
                                If existingRow Is Nothing Then _primaryArchiveTable.ImportRow(row)
                            End If
                        Next
                    End If
                    ' When no types were checked, there is nothing to merge into. A Copy of the
                    ' results (their structure and rows) becomes the archive, so the two tables
                    ' can later change independently. If both are Nothing, the archive stays
                    ' Nothing.
                    If _primaryArchiveTable Is Nothing AndAlso _primaryResultsTable IsNot Nothing Then _primaryArchiveTable = _primaryResultsTable.Copy

                End If

            End If

            ' This section mirrors the detail section, using ProductCheckCombo, GroupCheckCombo,
            ' StatusCheckCombo and IsOtherItemCountUnchanged in place of the page, type and region
            ' editors.
            If IncludeTotalsCheck.Checked Then

                ' As with the code table above, this load runs only when products are checked, and
                ' the product fragment is appended only when IsOtherItemCountUnchanged() returns
                ' False.
                If ProductCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143676878) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143676218), CallerVerifier.GetString2(-1143727415)) &
                        CallerVerifier.GetString2(-1143676248) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710317), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710348) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710451), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143709974) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710040), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710073) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710115), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710150) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(GroupCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & GroupCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        IIf(IsOtherItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ProductCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193))
                    ' The result gets the same single-column key and added decimal column as
                    ' _codeTable.
                    _secondaryCodeTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1144031639))

                    If _secondaryCodeTable IsNot Nothing Then

                        _secondaryCodeTable.PrimaryKey = {_secondaryCodeTable.Columns(CallerVerifier.GetString2(-1144279418))}
                        DataAccess.AddDecimalColumn(_secondaryCodeTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0, -1)
                        For Each row As DataRow In _secondaryCodeTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                End If

                ' The header and mapping loads in this section take no filter values and run on
                ' every totals pass.
                _filePath = CallerVerifier.GetString2(-1143709933)
                _secondaryHeaderTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143714943))
                If _secondaryHeaderTable IsNot Nothing Then
                    _secondaryHeaderTable.PrimaryKey = {_secondaryHeaderTable.Columns(CallerVerifier.GetString2(-1144125052)), _secondaryHeaderTable.Columns(CallerVerifier.GetString2(-1144118778)), _secondaryHeaderTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each row As DataRow In _secondaryHeaderTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If

                ' ColorSchemeIndex is spliced in three times here, as in the detail-table string.
                If ProductCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143725991) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725405) & FormLauncher.ColorSchemeIndex &
                        CallerVerifier.GetString2(-1143725422) & FormLauncher.ColorSchemeIndex &
                        CallerVerifier.GetString2(-1143725496) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143725523), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143725553) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(GroupCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & GroupCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        CallerVerifier.GetString2(-1143725285) &
                        IIf(IsOtherItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143724855) & ProductCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143724884)
                    _secondaryDetailTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1144031639))
                    If _secondaryDetailTable IsNot Nothing Then
                        _secondaryDetailTable.PrimaryKey = {_secondaryDetailTable.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each row As DataRow In _secondaryDetailTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next

                    End If

                End If

                ' This follows the same four-column key and two added decimal columns as
                ' _mappingTable.
                _filePath = CallerVerifier.GetString2(-1143724912)
                _secondaryMappingTable = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143713548))
                If _secondaryMappingTable IsNot Nothing Then
                    _secondaryMappingTable.PrimaryKey = {_secondaryMappingTable.Columns(CallerVerifier.GetString2(-1144746660)), _secondaryMappingTable.Columns(CallerVerifier.GetString2(-1144125052)), _secondaryMappingTable.Columns(CallerVerifier.GetString2(-1144118778)),
                                                         _secondaryMappingTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    DataAccess.AddDecimalColumn(_secondaryMappingTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0, -1)
                    DataAccess.AddDecimalColumn(_secondaryMappingTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0, -1)
                    For Each row As DataRow In _secondaryMappingTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If

                ' _tableArchive is filled only when groups are checked; otherwise it stays Nothing
                ' from the reset.
                If GroupCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143725028) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143724715) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(GroupCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & GroupCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        CallerVerifier.GetString2(-1143725285) &
                        IIf(IsOtherItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ProductCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143723873) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)
                    ' It is keyed like the detail archive so that the status merge below can call
                    ' Rows.Find on it.
                    _tableArchive = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143723649))
                    If _tableArchive IsNot Nothing Then
                        _tableArchive.PrimaryKey = {_tableArchive.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In _tableArchive.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                End If

                ' The status results merge into _tableArchive with the same rule as the region
                ' merge: only keys missing from the archive are imported.
                If StatusCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143725028) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143676357) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(StatusCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & StatusCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143723237)) &
                        CallerVerifier.GetString2(-1143675492) &
                        IIf(IsOtherItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ProductCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143723873) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)
                    _tableResults = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143675584))
                    If _tableResults IsNot Nothing Then
                        _tableResults.PrimaryKey = {_tableResults.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In _tableResults.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                            If _tableArchive IsNot Nothing Then
                                Dim existingRow As DataRow = _tableArchive.Rows.Find(row(CallerVerifier.GetString2(-1144101327)))
                                If existingRow Is Nothing Then _tableArchive.ImportRow(row)
                            End If
                        Next
                    End If
                    ' When no group archive was loaded, a separate copy of the status results
                    ' becomes the archive.
                    If _tableArchive Is Nothing AndAlso _tableResults IsNot Nothing Then _tableArchive = _tableResults.Copy

                End If

                ' The staging and temp loads need a product selection but filter on
                ' StatusCheckCombo. This closing fragment after the status list differs from the
                ' one used in the status results string.
                If ProductCheckCombo.EditValue.ToString.Length > 0 Then

                    _filePath = CallerVerifier.GetString2(-1143675605) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143676218), CallerVerifier.GetString2(-1143727415)) &
                        CallerVerifier.GetString2(-1143674907) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(StatusCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & StatusCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) &
                        IIf(IsOtherItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ProductCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143722768)
                    _tableStaging = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143722799))
                    If _tableStaging IsNot Nothing Then
                        _tableStaging.PrimaryKey = {_tableStaging.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each row As DataRow In _tableStaging.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                    ' Like the items string, this one has no BuildQualifiedPath part. Its product
                    ' fragment uses the opening fragment that the detail section uses for pages.
                    _filePath = CallerVerifier.GetString2(-1143722844) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                        CallerVerifier.GetString2(-1144219520) &
                        IIf(StatusCheckCombo.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & StatusCheckCombo.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) &
                        IIf(IsOtherItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ProductCheckCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143721989)
                    _tableTemp = DataAccess2.FillDataTable(_filePath, CallerVerifier.GetString2(-1143722072))
                    If _tableTemp IsNot Nothing Then
                        _tableTemp.PrimaryKey = {_tableTemp.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each row As DataRow In _tableTemp.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If

                End If

            End If

            ' True means no exception was thrown. Loads that returned Nothing do not change the
            ' result.
            Return True

        Catch ex As Exception
            ' The exception text is shown for 10000 ms (10 seconds) and not rethrown. The caller
            ' sees only False, and the tables loaded before the failure keep their new contents.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            ' This runs on both paths. The False argument keeps CloseForm from throwing if no wait
            ' form is open.
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

End Class
