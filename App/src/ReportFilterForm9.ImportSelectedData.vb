' Refreshes a set of form-level DataTable caches from the data layer, based on the form's filter
' controls, while a wait form is shown. ImportSelectedData runs two independent sections: one when
' OptionCheck51 is checked and one when OptionCheck53 is checked. Each section builds query text
' from the two date fields and its choice lists, passes it to DataAccess2.FillDataTable, and then
' keys and normalises each returned table. In each section two tables are merged by key, so
' _dataTableCache8 and _dataTableCache16 can each end up holding rows from two result sets. Any
' exception stops the remaining loads, is shown as an alert, and makes the method return False.
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ReportFilterForm9
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when every attempted load finished without an exception, even if some loads
    ''' returned Nothing. After the first exception it returns False: tables loaded before that
    ''' point keep their new contents and later ones are left as they were. All loading happens
    ''' synchronously inside this call, so the caches are ready as soon as it returns.
    ''' </summary>
    Private Function ImportSelectedData() As Boolean
        ' The two merge loops use these method-level variables instead of declaring their own, so
        ' each still holds the last row visited after its loop ends.
        Dim extraRow As DataRow
        Dim extraRow2 As DataRow
        ' Set only at the end of the Try body or in the Catch, and returned after the Finally
        ' block has closed the wait form.
        Dim result As Boolean
        Try
            ' Opens the DevExpress wait form with no parent form, fading in and out. The final
            ' False means no exception is raised if a splash form is already open. The Finally
            ' block closes it on every exit path.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' Only the four tables that take part in merges are cleared up front, so a skipped
            ' branch leaves them Nothing rather than holding merged rows from an earlier call.
            ' Every other cache keeps its previous table whenever its query does not run this
            ' time, for example _dataTableCache1 when ChoiceList18 is empty.
            _dataTableCache8 = Nothing
            _dataTableCache9 = Nothing
            _dataTableCache16 = Nothing
            _dataTableCache17 = Nothing
            ' First section. It runs independently of the OptionCheck53 section, so with both
            ' boxes checked all seventeen caches can be reloaded in one call.
            If OptionCheck51.Checked Then
                ' EditValue.ToString throws when the list holds no value at all; that lands in the
                ' Catch, so the method returns False and every later load is skipped. An empty
                ' string just skips this query.
                If ChoiceList18.EditValue.ToString.Length > 0 Then
                    ' The query text is built in pieces: qualified names from
                    ' DataAccess.BuildQualifiedPath, the two dates quoted by
                    ' AppHelper.FormatQuotedDate, then filter fragments. Inside this guard the
                    ' first IIf always takes its first branch, because the same length test has
                    ' already passed. IIf evaluates both branch arguments before choosing, so each
                    ' must be valid in either case. The last fragment, which embeds
                    ' ChoiceList18.EditValue, is added only when IsCheckListUnchanged returns
                    ' False.
                    _exportPath = CallerVerifier.GetString2(-1143728068) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1143727415)) & CallerVerifier.GetString2(-1143727393) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715341) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715445) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715518) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143715560) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList18.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & ChoiceList18.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & IIf(IsCheckListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ChoiceList18.EditValue & CallerVerifier.GetString2(-1144051193))
                    ' _exportPath is reused for every query string in this method, so after it
                    ' returns the field holds whichever query was built last.
                    _dataTableCache1 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1144031639))
                    If _dataTableCache1 IsNot Nothing Then
                        ' Setting the primary key enforces uniqueness, so a result with repeated
                        ' values in that column throws and ends the whole load in the Catch. The
                        ' key also lets rows be located with Rows.Find.
                        _dataTableCache1.PrimaryKey = New DataColumn() {_dataTableCache1.Columns(CallerVerifier.GetString2(-1144279418))}
                        ' The decimal column is added before the per-row pass, so that pass runs
                        ' on rows that already carry it.
                        DataAccess.AddDecimalColumn(_dataTableCache1, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        For Each row As DataRow In _dataTableCache1.Rows
                            ' The same per-row pass follows every load in this method, always with
                            ' False as its second argument and always after the key is set.
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
                ' This query has no filter inputs, so _dataTableCache2 is reloaded on every call
                ' while this section is enabled, whatever the choice lists hold.
                _exportPath = CallerVerifier.GetString2(-1143727576)
                _dataTableCache2 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143714943))
                If _dataTableCache2 IsNot Nothing Then
                    ' Composite key of three columns, so Rows.Find on this table needs three
                    ' values in this order. _dataTableCache11 uses the same three column names.
                    _dataTableCache2.PrimaryKey = New DataColumn() {_dataTableCache2.Columns(CallerVerifier.GetString2(-1144125052)), _dataTableCache2.Columns(CallerVerifier.GetString2(-1144118778)), _dataTableCache2.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each row As DataRow In _dataTableCache2.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If
                ' Uses the same ChoiceList18 test as the first query, evaluated again.
                ' FormLauncher.ColorSchemeIndex is inserted into the text three times.
                If ChoiceList18.EditValue.ToString.Length > 0 Then
                    ' Unlike the first query, this one puts an extra fixed piece between the
                    ' date-and-list filter and the optional IsCheckListUnchanged fragment, and
                    ' ends with one more fixed piece.
                    _exportPath = CallerVerifier.GetString2(-1143715036) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714418) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714446) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714515) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143714553) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList18.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & ChoiceList18.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & CallerVerifier.GetString2(-1143713814) & IIf(IsCheckListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143713832) & ChoiceList18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143713867)
                    _dataTableCache3 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1144031639))
                    If _dataTableCache3 IsNot Nothing Then
                        _dataTableCache3.PrimaryKey = New DataColumn() {_dataTableCache3.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each row As DataRow In _dataTableCache3.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
                ' Another query with no filter inputs, reloaded on each call while this section is
                ' enabled.
                _exportPath = CallerVerifier.GetString2(-1143713974)
                _dataTableCache4 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143713548))
                If _dataTableCache4 IsNot Nothing Then
                    ' Four-column key: one further column followed by the three columns keyed in
                    ' _dataTableCache2, in the same order.
                    _dataTableCache4.PrimaryKey = New DataColumn() {_dataTableCache4.Columns(CallerVerifier.GetString2(-1144746660)), _dataTableCache4.Columns(CallerVerifier.GetString2(-1144125052)), _dataTableCache4.Columns(CallerVerifier.GetString2(-1144118778)), _dataTableCache4.Columns(CallerVerifier.GetString2(-1144484059))}
                    ' Both decimal columns are added before the per-row pass, as with
                    ' _dataTableCache1.
                    DataAccess.AddDecimalColumn(_dataTableCache4, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                    DataAccess.AddDecimalColumn(_dataTableCache4, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                    For Each row As DataRow In _dataTableCache4.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If
                _exportPath = CallerVerifier.GetString2(-1143713569)
                _dataTableCache5 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143713637))
                If _dataTableCache5 IsNot Nothing Then
                    _dataTableCache5.PrimaryKey = New DataColumn() {_dataTableCache5.Columns(CallerVerifier.GetString2(-1144101327))}
                    For Each row As DataRow In _dataTableCache5.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                Else
                    ' This is the one load whose Nothing result raises an alert without an
                    ' exception. The text goes through TranslationModule.Translate, and the method
                    ' carries on and can still return True.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143713688)), 10000)
                End If
                ' Guarded by ChoiceList18, although the filters inside also draw on ChoiceList27.
                ' Both queries in this block run or skip together.
                If ChoiceList18.EditValue.ToString.Length > 0 Then
                    ' Here the IIf test on ChoiceList27 can go either way. A non-empty
                    ' ChoiceList27 inserts its value between two fixed pieces; an empty one uses a
                    ' different fixed piece instead. The optional tail still depends on
                    ' IsCheckListUnchanged and ChoiceList18.
                    _exportPath = CallerVerifier.GetString2(-1143727166) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1143727415)) & CallerVerifier.GetString2(-1143726945) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList27.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & ChoiceList27.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) & IIf(IsCheckListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ChoiceList18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143711512)
                    _dataTableCache6 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143711538))
                    If _dataTableCache6 IsNot Nothing Then
                        _dataTableCache6.PrimaryKey = New DataColumn() {_dataTableCache6.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each row As DataRow In _dataTableCache6.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                    ' Second query of this block, built without qualified-name pieces. Its result
                    ' is keyed on a different single column from _dataTableCache6.
                    _exportPath = CallerVerifier.GetString2(-1143711530) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144219520) & IIf(ChoiceList27.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & ChoiceList27.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) & IIf(IsCheckListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ChoiceList18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143710796)
                    _dataTableCache7 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143710861))
                    If _dataTableCache7 IsNot Nothing Then
                        _dataTableCache7.PrimaryKey = New DataColumn() {_dataTableCache7.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each row As DataRow In _dataTableCache7.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
                ' First half of a merge: _dataTableCache8 is loaded here, and rows from
                ' _dataTableCache9 are added to it below. If ChoiceList18 is empty, it stays
                ' Nothing from the reset unless the ChoiceList27 block fills it.
                If ChoiceList18.EditValue.ToString.Length > 0 Then
                    _exportPath = CallerVerifier.GetString2(-1143713731) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143713419) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList18.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & ChoiceList18.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & CallerVerifier.GetString2(-1143713814) & IIf(IsCheckListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ChoiceList18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143712616) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)
                    _dataTableCache8 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143712384))
                    If _dataTableCache8 IsNot Nothing Then
                        _dataTableCache8.PrimaryKey = New DataColumn() {_dataTableCache8.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In _dataTableCache8.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
                ' Second half of the merge, guarded by ChoiceList27 alone, so it can run even when
                ' the block above was skipped.
                If ChoiceList27.EditValue.ToString.Length > 0 Then
                    _exportPath = CallerVerifier.GetString2(-1143713731) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143726802) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList27.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143711936) & ChoiceList27.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143711939)) & CallerVerifier.GetString2(-1143676801) & IIf(IsCheckListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ChoiceList18.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143712616) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)
                    _dataTableCache9 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143676893))
                    If _dataTableCache9 IsNot Nothing Then
                        _dataTableCache9.PrimaryKey = New DataColumn() {_dataTableCache9.Columns(CallerVerifier.GetString2(-1144101327))}
                        ' Each incoming row is normalised before the key lookup, so any row that
                        ' gets imported already carries the filled values.
                        For Each extraRow In _dataTableCache9.Rows
                            DataAccess.FillNullColumnsWithDefaults(extraRow, False)
                            If _dataTableCache8 IsNot Nothing Then
                                ' Rows.Find uses _dataTableCache8's one-column key with the
                                ' incoming row's value from the column of the same name. The
                                ' lookup depends on that key having been set when _dataTableCache8
                                ' was loaded.
                                Dim existingRow As DataRow = _dataTableCache8.Rows.Find(extraRow(CallerVerifier.GetString2(-1144101327)))
                                ' Only new keys are added, so on a duplicate key the row from the
                                ' first query wins. Example: _dataTableCache8 holds keys 1 and 2
                                ' and _dataTableCache9 holds 2 and 3; afterwards _dataTableCache8
                                ' holds 1, 2 and 3, with key 2 as first loaded. ImportRow matches
                                ' columns by name.
                                If existingRow Is Nothing Then _dataTableCache8.ImportRow(extraRow)
                            End If
                        Next
                    End If
                    ' When the first query was skipped or returned Nothing, the merged result
                    ' becomes a full copy of _dataTableCache9. Code reading _dataTableCache8
                    ' therefore still sees these rows, while _dataTableCache9 stays a separate
                    ' table.
                    If _dataTableCache8 Is Nothing AndAlso _dataTableCache9 IsNot Nothing Then _dataTableCache8 = _dataTableCache9.Copy()
                End If
            End If
            ' The second section follows the first, driven by ChoiceList32, ChoiceList29 and
            ' ChoiceList34 instead of ChoiceList18 and ChoiceList27, and by IsSecondListUnchanged
            ' instead of IsCheckListUnchanged.
            If OptionCheck53.Checked Then
                If ChoiceList32.EditValue.ToString.Length > 0 Then
                    ' Unlike the matching query in the first section, the date-and-list filter
                    ' here uses ChoiceList29 rather than the guarding list, so its IIf can go
                    ' either way. The tail embeds ChoiceList32 only when IsSecondListUnchanged
                    ' returns False.
                    _exportPath = CallerVerifier.GetString2(-1143676878) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143676218), CallerVerifier.GetString2(-1143727415)) & CallerVerifier.GetString2(-1143676248) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710317), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143710348) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710451), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143709974) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710040), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143710073) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710115), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143710150) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList29.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & ChoiceList29.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & IIf(IsSecondListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ChoiceList32.EditValue & CallerVerifier.GetString2(-1144051193))
                    _dataTableCache10 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1144031639))
                    If _dataTableCache10 IsNot Nothing Then
                        _dataTableCache10.PrimaryKey = New DataColumn() {_dataTableCache10.Columns(CallerVerifier.GetString2(-1144279418))}
                        DataAccess.AddDecimalColumn(_dataTableCache10, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        For Each row As DataRow In _dataTableCache10.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
                ' Query with no filter inputs, using the same second argument and three-column key
                ' layout as _dataTableCache2.
                _exportPath = CallerVerifier.GetString2(-1143709933)
                _dataTableCache11 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143714943))
                If _dataTableCache11 IsNot Nothing Then
                    _dataTableCache11.PrimaryKey = New DataColumn() {_dataTableCache11.Columns(CallerVerifier.GetString2(-1144125052)), _dataTableCache11.Columns(CallerVerifier.GetString2(-1144118778)), _dataTableCache11.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each row As DataRow In _dataTableCache11.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If
                ' As in the first section, FormLauncher.ColorSchemeIndex is inserted three times,
                ' and the date-and-list filter uses ChoiceList29.
                If ChoiceList32.EditValue.ToString.Length > 0 Then
                    _exportPath = CallerVerifier.GetString2(-1143725991) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725405) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725422) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725496) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143725523), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143725553) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList29.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & ChoiceList29.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & CallerVerifier.GetString2(-1143725285) & IIf(IsSecondListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143724855) & ChoiceList32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143724884)
                    _dataTableCache12 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1144031639))
                    If _dataTableCache12 IsNot Nothing Then
                        _dataTableCache12.PrimaryKey = New DataColumn() {_dataTableCache12.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each row As DataRow In _dataTableCache12.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
                ' Same four-column key order and the same two decimal columns as _dataTableCache4.
                _exportPath = CallerVerifier.GetString2(-1143724912)
                _dataTableCache13 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143713548))
                If _dataTableCache13 IsNot Nothing Then
                    _dataTableCache13.PrimaryKey = New DataColumn() {_dataTableCache13.Columns(CallerVerifier.GetString2(-1144746660)), _dataTableCache13.Columns(CallerVerifier.GetString2(-1144125052)), _dataTableCache13.Columns(CallerVerifier.GetString2(-1144118778)), _dataTableCache13.Columns(CallerVerifier.GetString2(-1144484059))}
                    DataAccess.AddDecimalColumn(_dataTableCache13, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                    DataAccess.AddDecimalColumn(_dataTableCache13, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                    For Each row As DataRow In _dataTableCache13.Rows
                        DataAccess.FillNullColumnsWithDefaults(row, False)
                    Next
                End If
                ' First half of this section's merge. Unlike the matching step in the first
                ' section, it is guarded by ChoiceList29 rather than by the section's main list.
                If ChoiceList29.EditValue.ToString.Length > 0 Then
                    _exportPath = CallerVerifier.GetString2(-1143725028) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143724715) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList29.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & ChoiceList29.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & CallerVerifier.GetString2(-1143725285) & IIf(IsSecondListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ChoiceList32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143723873) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)
                    _dataTableCache16 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143723649))
                    If _dataTableCache16 IsNot Nothing Then
                        _dataTableCache16.PrimaryKey = New DataColumn() {_dataTableCache16.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each row As DataRow In _dataTableCache16.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
                ' Second half of the merge, guarded by ChoiceList34. It can run without the
                ' ChoiceList29 step, in which case _dataTableCache16 is still Nothing from the
                ' reset and the copy below supplies it.
                If ChoiceList34.EditValue.ToString.Length > 0 Then
                    _exportPath = CallerVerifier.GetString2(-1143725028) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143676357) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList34.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & ChoiceList34.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143723237)) & CallerVerifier.GetString2(-1143675492) & IIf(IsSecondListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ChoiceList32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143723873) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)
                    _dataTableCache17 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143675584))
                    If _dataTableCache17 IsNot Nothing Then
                        _dataTableCache17.PrimaryKey = New DataColumn() {_dataTableCache17.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each extraRow2 In _dataTableCache17.Rows
                            DataAccess.FillNullColumnsWithDefaults(extraRow2, False)
                            If _dataTableCache16 IsNot Nothing Then
                                ' Lookup on _dataTableCache16's one-column key, using the incoming
                                ' row's value from the column of the same name.
                                Dim existingRow As DataRow = _dataTableCache16.Rows.Find(extraRow2(CallerVerifier.GetString2(-1144101327)))
                                ' A key already present keeps the row loaded by the ChoiceList29
                                ' query; only new keys are imported.
                                If existingRow Is Nothing Then _dataTableCache16.ImportRow(extraRow2)
                            End If
                        Next
                    End If
                    ' Falls back to a full copy of _dataTableCache17 when no first-half table
                    ' exists, so the merged cache is filled whenever either query returned data.
                    If _dataTableCache16 Is Nothing AndAlso _dataTableCache17 IsNot Nothing Then _dataTableCache16 = _dataTableCache17.Copy()
                End If
                ' These two loads do not read the merged tables, so running them after the merge
                ' does not change either merged result.
                If ChoiceList32.EditValue.ToString.Length > 0 Then
                    _exportPath = CallerVerifier.GetString2(-1143675605) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143676218), CallerVerifier.GetString2(-1143727415)) & CallerVerifier.GetString2(-1143674907) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144100262) & IIf(ChoiceList34.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & ChoiceList34.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) & IIf(IsSecondListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & ChoiceList32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143722768)
                    _dataTableCache14 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143722799))
                    If _dataTableCache14 IsNot Nothing Then
                        _dataTableCache14.PrimaryKey = New DataColumn() {_dataTableCache14.Columns(CallerVerifier.GetString2(-1143702722))}
                        For Each row As DataRow In _dataTableCache14.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                    ' The optional tail here embeds ChoiceList32 between the same fixed pieces
                    ' that the first section uses with ChoiceList18.
                    _exportPath = CallerVerifier.GetString2(-1143722844) & AppHelper.FormatQuotedDate(DateField07.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(DateField06.Text) & CallerVerifier.GetString2(-1144219520) & IIf(ChoiceList34.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1143723220) & ChoiceList34.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1143723237)) & IIf(IsSecondListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ChoiceList32.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1143721989)
                    _dataTableCache15 = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143722072))
                    If _dataTableCache15 IsNot Nothing Then
                        _dataTableCache15.PrimaryKey = New DataColumn() {_dataTableCache15.Columns(CallerVerifier.GetString2(-1144312971))}
                        For Each row As DataRow In _dataTableCache15.Rows
                            DataAccess.FillNullColumnsWithDefaults(row, False)
                        Next
                    End If
                End If
            End If
            ' Reached only when no exception occurred, even if some queries were skipped or
            ' returned Nothing.
            result = True
        Catch ex As Exception
            ' The exception message is shown as is, not translated like the alert for a Nothing
            ' result. No cache assigned before the failure is rolled back.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            result = False
        Finally
            ' Runs on both success and failure. The False argument stops CloseForm from throwing
            ' if no splash form is open.
            SplashScreenManager.CloseForm(False)
        End Try
        Return result
    End Function

End Class
