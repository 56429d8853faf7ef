' Loads the report's data tables for up to two independent sections, each switched on by its own
' check box (CheckEdit51, then CheckEdit53). Each query text is built by joining fragments from
' CallerVerifier.GetString2 with the date range, the tree selection and the checked-combo
' selection. The text goes through DataAccess2.FillDataTable, and each non-Nothing result is keyed
' and null-filled in place. The results are kept in form fields, and _currentFilter is reused for
' every query. A wait form is shown for the whole load, and any exception ends it with an alert
' and a False result.
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ControlsForm
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True once every enabled section has run without an exception. A query that returns
    ''' Nothing does not make it return False. At most it just shows an alert, and the matching
    ''' field is left as Nothing. Only an exception anywhere in the sequence, such as a duplicate
    ''' key when PrimaryKey is set, gives False.
    ''' </summary>
    Private Function LoadData() As Boolean
        Try
            ' Shown before the first query so the user sees progress during the whole sequence.
            ' The Finally block closes it on success and on failure alike.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' First section. It always runs three queries (lookup, totals, secondary records) and
            ' up to five more, depending on CheckedComboBoxEdit18 and kas_tree. With both of those
            ' empty, only the three run.
            If CheckEdit51.Checked Then

                ' Calling ToString on a Nothing EditValue would throw a NullReferenceException,
                ' which the Catch turns into an alert and a False result. If this check skips the
                ' query, _primaryRecords keeps whatever it held before this call rather than being
                ' cleared.
                If CheckedComboBoxEdit18.EditValue.ToString.Length > 0 Then
                    ' The text joins four BuildQualifiedPath pieces that share the same second
                    ' argument, then the date range from DateEdit7 to DateEdit6, each passed
                    ' through FormatQuotedDate. Next comes a kas_tree clause: its value between
                    ' two fragments, or a fixed fragment when it is empty. IIf evaluates both of
                    ' its branches before choosing. Example: kas_tree empty and IsListUnchanged
                    ' True gives the fixed fragment and no item clause at the end.
                    _currentFilter = CallerVerifier.GetString2(-1143715911) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715341) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715445) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715518) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715560) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(kas_tree.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & kas_tree.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & IIf(IsListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & CheckedComboBoxEdit18.EditValue & CallerVerifier.GetString2(-1144051193))

                    ' The second argument is the same one used for _primaryItems and for the
                    ' matching pair in the second section.
                    _primaryRecords = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1144031639))

                    If _primaryRecords IsNot Nothing Then
                        ' Setting PrimaryKey makes the table enforce unique key values and allows
                        ' Rows.Find lookups. If the loaded rows hold a duplicate key, the
                        ' assignment throws and LoadData returns False.
                        _primaryRecords.PrimaryKey = {_primaryRecords.Columns(CallerVerifier.GetString2(-1144279418))}
                        ' The decimal column is added before the per-row pass, so
                        ' FillNullColumnsWithDefaults also sees it on every row.
                        DataAccess.AddDecimalColumn(_primaryRecords, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        For Each rt1 As DataRow In _primaryRecords.Rows
                            ' Runs once per row, after the key and extra column are in place. An
                            ' empty result table simply skips the loop.
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next

                    End If
                End If

                ' A fixed query with no user input. It runs whenever this section is enabled,
                ' whatever the combo or tree hold.
                _currentFilter = CallerVerifier.GetString2(-1143714834)
                _lookupTable = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143714943))

                If _lookupTable IsNot Nothing Then
                    ' Keyed on three columns. The totals table below uses these same three plus
                    ' one more, so each lookup key can match several totals rows.
                    _lookupTable.PrimaryKey = {_lookupTable.Columns(CallerVerifier.GetString2(-1144125052)), _lookupTable.Columns(CallerVerifier.GetString2(-1144118778)), _lookupTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each rt1 As DataRow In _lookupTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(rt1, False)
                    Next
                Else
                    ' Unlike the optional queries, a missing lookup table is reported to the user,
                    ' and loading then continues with the next query.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143714913)), 10000)
                End If

                ' The same combo check as the first query, so both item-related tables are loaded
                ' or skipped together.
                If CheckedComboBoxEdit18.EditValue.ToString.Length > 0 Then
                    ' FormLauncher.ColorSchemeIndex is spliced into three places in the text. The
                    ' date, kas_tree and combo parts follow the same pattern as the first query,
                    ' but with different fragments around the combo value and a closing fragment
                    ' at the end.
                    _currentFilter = CallerVerifier.GetString2(-1143715036) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714418) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714446) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714515) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143714553) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(kas_tree.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & kas_tree.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & CallerVerifier.GetString2(-1143713814) & IIf(IsListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143713832) & CheckedComboBoxEdit18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143713867)
                    _primaryItems = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1144031639))

                    If _primaryItems IsNot Nothing Then
                        ' The key column here is the same one used for _secondarySourceTable in
                        ' the second section.
                        _primaryItems.PrimaryKey = {_primaryItems.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each rt1 As DataRow In _primaryItems.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If

                End If

                ' Another fixed query with no user input. It shares its FillDataTable second
                ' argument with _secondaryTargetTable.
                _currentFilter = CallerVerifier.GetString2(-1143713974)
                _primaryTotals = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143713548))
                If _primaryTotals IsNot Nothing Then
                    ' A four-column key. The last three are the lookup table's key columns, with
                    ' an extra column put first.
                    _primaryTotals.PrimaryKey = {_primaryTotals.Columns(CallerVerifier.GetString2(-1144746660)), _primaryTotals.Columns(CallerVerifier.GetString2(-1144125052)), _primaryTotals.Columns(CallerVerifier.GetString2(-1144118778)), _primaryTotals.Columns(CallerVerifier.GetString2(-1144484059))}
                    ' Two decimal columns are added ahead of the null-fill pass, in the same way
                    ' as in the second section's target table.
                    DataAccess.AddDecimalColumn(_primaryTotals, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                    DataAccess.AddDecimalColumn(_primaryTotals, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                    For Each rt1 As DataRow In _primaryTotals.Rows
                        DataAccess.FillNullColumnsWithDefaults(rt1, False)
                    Next
                End If

                ' A fixed query that runs every time this section is enabled. The second section
                ' has no counterpart for it.
                _currentFilter = CallerVerifier.GetString2(-1143713569)
                _secondaryRecords = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143713637))

                If _secondaryRecords IsNot Nothing Then
                    ' Keyed on the same column as _secondaryCities and _tableExport.
                    _secondaryRecords.PrimaryKey = {_secondaryRecords.Columns(CallerVerifier.GetString2(-1144101327))}
                    For Each rt1 As DataRow In _secondaryRecords.Rows
                        DataAccess.FillNullColumnsWithDefaults(rt1, False)
                    Next
                Else
                    ' The second of two alerts in this section. Only the lookup and
                    ' secondary-records queries report a Nothing result.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143713688)), 10000)
                End If


                ' Runs only when a kas_tree value is present. In that case the kas_tree clause
                ' inside the text always takes its first branch.
                If kas_tree.EditValue.ToString.Length > 0 Then
                    ' BuildQualifiedPath is called twice with the same arguments, once near the
                    ' start and once near the end of the text. The date, kas_tree and
                    ' IsListUnchanged parts sit between the two calls.
                    _currentFilter = CallerVerifier.GetString2(-1143713731) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143713419) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(kas_tree.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & kas_tree.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & CallerVerifier.GetString2(-1143713814) & IIf(IsListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & CheckedComboBoxEdit18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143712616) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)

                    _secondaryCities = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143712384))

                    If _secondaryCities IsNot Nothing Then
                        _secondaryCities.PrimaryKey = {_secondaryCities.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each rt1 As DataRow In _secondaryCities.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If
                End If

                ' With CheckedComboBoxEdit18 empty, neither _secondaryItems nor _secondaryExtras
                ' is reloaded, and both keep their earlier contents.
                If CheckedComboBoxEdit18.EditValue.ToString.Length > 0 Then
                    ' This text has no kas_tree clause. Its optional clause comes from
                    ' CheckedComboBoxEdit27 instead, with its own fragments and its own fixed
                    ' fallback when the combo is empty.
                    _currentFilter = CallerVerifier.GetString2(-1143712368) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(CheckedComboBoxEdit27.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & CheckedComboBoxEdit27.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) & IIf(IsListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & CheckedComboBoxEdit18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143711512)
                    _secondaryItems = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143711538))

                    If _secondaryItems IsNot Nothing Then
                        _secondaryItems.PrimaryKey = {_secondaryItems.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each rt1 As DataRow In _secondaryItems.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If

                    ' Same parts as the previous text, but with a different fragment after the end
                    ' date and a different closing fragment. The result goes to its own table.
                    _currentFilter = CallerVerifier.GetString2(-1143711530) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144219520) & IIf(CheckedComboBoxEdit27.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & CheckedComboBoxEdit27.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) & IIf(IsListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & CheckedComboBoxEdit18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143710796)
                    _secondaryExtras = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143710861))

                    If _secondaryExtras IsNot Nothing Then
                        _secondaryExtras.PrimaryKey = {_secondaryExtras.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each rt1 As DataRow In _secondaryExtras.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If


                End If

            End If

            ' Second section, independent of the first. If both boxes are checked, both run in
            ' order. With every input filled that is 8 plus 7, so 15 queries. With both combos and
            ' both trees empty it is 3 plus 2, so 5.
            If CheckEdit53.Checked Then

                ' Plays the same role as CheckedComboBoxEdit18 in the first section. It gates the
                ' four item-related queries here.
                If CheckedComboBoxEdit32.EditValue.ToString.Length > 0 Then
                    ' Built like the first section's first query, but with cari_tree,
                    ' IsGroupListUnchanged and CheckedComboBoxEdit32 in place of kas_tree,
                    ' IsListUnchanged and CheckedComboBoxEdit18.
                    _currentFilter = CallerVerifier.GetString2(-1143710881) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710317), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143710348) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710451), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143709974) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710040), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143710073) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710115), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143710150) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(cari_tree.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & cari_tree.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & IIf(IsGroupListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & CheckedComboBoxEdit32.EditValue & CallerVerifier.GetString2(-1144051193))
                    _secondaryPrimaryTable = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1144031639))


                    If _secondaryPrimaryTable IsNot Nothing Then
                        ' Uses the same key column and added decimal column as _primaryRecords.
                        _secondaryPrimaryTable.PrimaryKey = {_secondaryPrimaryTable.Columns(CallerVerifier.GetString2(-1144279418))}
                        DataAccess.AddDecimalColumn(_secondaryPrimaryTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        For Each rt1 As DataRow In _secondaryPrimaryTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next

                    End If

                End If

                ' A fixed query, loaded with the same FillDataTable second argument as the first
                ' section's lookup table.
                _currentFilter = CallerVerifier.GetString2(-1143709933)
                _secondaryLookupTable = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143714943))

                If _secondaryLookupTable IsNot Nothing Then
                    ' The same three-column key as _lookupTable.
                    _secondaryLookupTable.PrimaryKey = {_secondaryLookupTable.Columns(CallerVerifier.GetString2(-1144125052)), _secondaryLookupTable.Columns(CallerVerifier.GetString2(-1144118778)), _secondaryLookupTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each rt1 As DataRow In _secondaryLookupTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(rt1, False)
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143725904)), 10000)
                End If


                ' ColorSchemeIndex is spliced three times, as in the first section's items query,
                ' with different fragments around it.
                If CheckedComboBoxEdit32.EditValue.ToString.Length > 0 Then
                    _currentFilter = CallerVerifier.GetString2(-1143725991) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725405) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725422) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725496) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143725523), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143725553) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(cari_tree.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & cari_tree.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & CallerVerifier.GetString2(-1143725285) & IIf(IsGroupListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143724855) & CheckedComboBoxEdit32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143724884)
                    _secondarySourceTable = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1144031639))

                    If _secondarySourceTable IsNot Nothing Then
                        ' Setting this key throws on duplicate key values, which ends the whole
                        ' load with False.
                        _secondarySourceTable.PrimaryKey = {_secondarySourceTable.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each rt1 As DataRow In _secondarySourceTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If

                End If

                ' Always runs in this section. Its key and added columns mirror _primaryTotals.
                _currentFilter = CallerVerifier.GetString2(-1143724912)
                _secondaryTargetTable = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143713548))
                If _secondaryTargetTable IsNot Nothing Then
                    ' Four-column key: one extra column followed by the three lookup-key columns.
                    _secondaryTargetTable.PrimaryKey = {_secondaryTargetTable.Columns(CallerVerifier.GetString2(-1144746660)), _secondaryTargetTable.Columns(CallerVerifier.GetString2(-1144125052)), _secondaryTargetTable.Columns(CallerVerifier.GetString2(-1144118778)), _secondaryTargetTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    DataAccess.AddDecimalColumn(_secondaryTargetTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                    DataAccess.AddDecimalColumn(_secondaryTargetTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                    For Each rt1 As DataRow In _secondaryTargetTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(rt1, False)
                    Next
                End If

                ' Runs only when cari_tree has a value, so the cari_tree clause inside the text
                ' always takes its first branch.
                If cari_tree.EditValue.ToString.Length > 0 Then
                    ' As in the first section's cities query, BuildQualifiedPath is called twice
                    ' with the same arguments, around the date, cari_tree and group-combo parts.
                    _currentFilter = CallerVerifier.GetString2(-1143725028) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143724715) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(cari_tree.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & cari_tree.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & CallerVerifier.GetString2(-1143725285) & IIf(IsGroupListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & CheckedComboBoxEdit32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143723873) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)
                    _tableExport = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143723649))

                    If _tableExport IsNot Nothing Then
                        _tableExport.PrimaryKey = {_tableExport.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each rt1 As DataRow In _tableExport.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If
                End If


                ' Both remaining tables depend on CheckedComboBoxEdit32. If it is empty, they keep
                ' their previous contents.
                If CheckedComboBoxEdit32.EditValue.ToString.Length > 0 Then
                    ' The optional clause comes from CheckedComboBoxEdit34, with its own fragments
                    ' and fallback when empty. The group clause is added only when
                    ' IsGroupListUnchanged returns False.
                    _currentFilter = CallerVerifier.GetString2(-1143723709) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144100262) & IIf(CheckedComboBoxEdit34.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & CheckedComboBoxEdit34.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) & IIf(IsGroupListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & CheckedComboBoxEdit32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143722768)
                    _tableStaging = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143722799))

                    If _tableStaging IsNot Nothing Then
                        _tableStaging.PrimaryKey = {_tableStaging.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each rt1 As DataRow In _tableStaging.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If

                    ' Differs from the previous text in the fragment after the end date, the
                    ' fragment before the group-combo value, and the closing fragment.
                    _currentFilter = CallerVerifier.GetString2(-1143722844) & AppHelper.FormatQuotedDate(DateEdit7.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(DateEdit6.Text) & CallerVerifier.GetString2(-1144219520) & IIf(CheckedComboBoxEdit34.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & CheckedComboBoxEdit34.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) & IIf(IsGroupListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & CheckedComboBoxEdit32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143721989)
                    _tableResults = DataAccess2.FillDataTable(_currentFilter, CallerVerifier.GetString2(-1143722072))

                    If _tableResults IsNot Nothing Then
                        _tableResults.PrimaryKey = {_tableResults.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each rt1 As DataRow In _tableResults.Rows
                            DataAccess.FillNullColumnsWithDefaults(rt1, False)
                        Next
                    End If

                End If


            End If

            ' Reached only when no step threw. Tables that were skipped or came back Nothing still
            ' allow True.
            Return True


        Catch ex As Exception
            ' Any failure in any step lands here, including a null EditValue or a duplicate
            ' primary key. Tables loaded before the failure stay in their fields, and the rest are
            ' not loaded.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            ' Runs after both the Return True and the Return False, so the wait form never stays
            ' open.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

End Class
