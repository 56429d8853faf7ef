' Loads the data tables that RunSync later reads and updates, one set per section. LoadTables
' shows a wait form, then, for each ticked section (ShowAllCheck for the first group, ExportCheck
' for the second), builds query text from fixed fragments, the two date fields and the selection
' lists. It fills each table through DataAccess2.FillDataTable, sets its primary key, adds decimal
' columns and passes every row through FillNullColumnsWithDefaults. The primary keys set here are
' the ones RunSync's Rows.Find calls depend on, so LoadTables must run successfully before
' RunSync. NormalizeValue maps any input to one of two fixed strings.
Imports System.IO.Compression
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DateRangeForm6
    Inherits XtraForm


    ''' <summary>
    ''' Returns the input's own value only when it equals the first fixed string, and the second
    ''' fixed string for anything else, including Nothing. If anything throws, the result falls back
    ''' to the first fixed string.
    ''' </summary>
    Private Function NormalizeValue(ByVal eve As String) As String
        Try

            ' The same fixed string is used as the second argument of most BuildQualifiedPath
            ' calls in LoadTables.
            If eve = CallerVerifier.GetString2(-1144099316) Then
                NormalizeValue = CallerVerifier.GetString2(-1144099316)
            Else
                NormalizeValue = CallerVerifier.GetString2(-1144101506)
            End If

        Catch ex As Exception
            NormalizeValue = CallerVerifier.GetString2(-1144099316)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when every enabled load step finished without an exception. If a step throws,
    ''' the tables already assigned stay assigned and the rest keep their previous contents.
    ''' </summary>
    Private Function LoadTables() As Boolean
        Try

            ' The final False keeps ShowForm from throwing when a wait form is already open. The
            ' Finally block closes it on every exit.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' Only GroupOneRemarkTable is cleared up front. Every other table keeps its previous
            ' value whenever the branch that loads it is skipped.
            GroupOneRemarkTable = Nothing

            If ShowAllCheck.Checked Then

                ' The main table is queried only when items are selected. With an empty ItemList,
                ' GroupOneMainTable keeps whatever an earlier call left in it.
                If ItemList.EditValue.ToString.Length > 0 Then

                    ' The end date is inserted before the start date, so the fixed fragments
                    ' around them decide which bound each one sets. IIf evaluates both of its
                    ' branches before choosing one, so both string pieces are built every time.
                    ' When IsItemCountUnchanged returns True, the ItemList filter is left out of
                    ' the query entirely.
                    _currentQuery = CallerVerifier.GetString2(-1143674188) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143715341) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143715445) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143715518) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143715560) & AppHelper.FormatQuotedDate(EndDate.Text) &
                        CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(ProductList.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & ProductList.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ItemList.EditValue & CallerVerifier.GetString2(-1144051193))

                    ' _currentQuery is shared by every query in this method and keeps the text of
                    ' the last one built.
                    GroupOneMainTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1144031639))

                    If Not GroupOneMainTable Is Nothing Then
                        ' RunSync finds rows here by the extra row's ID alone, so this
                        ' single-column key is required. A table without that column fails here
                        ' and the Catch block returns False.
                        GroupOneMainTable.PrimaryKey = New DataColumn() {GroupOneMainTable.Columns(CallerVerifier.GetString2(-1144279418))}

                        ' This adds a decimal column with a zero default to the main table before
                        ' the rows are normalized.
                        DataAccess.AddDecimalColumn(GroupOneMainTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, Decimal.Zero, -1)

                        For Each drIV As DataRow In GroupOneMainTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(drIV, False)
                        Next

                    End If

                End If

                ' The detail table is loaded whether or not ItemList has a selection.
                _currentQuery = CallerVerifier.GetString2(-1143714834)
                GroupOneDetailTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1143714943))

                If Not GroupOneDetailTable Is Nothing Then

                    ' RunSync looks up this table with group, option and product values in exactly
                    ' this order. Reordering the key columns makes Rows.Find miss rows or match
                    ' the wrong ones.
                    GroupOneDetailTable.PrimaryKey = New DataColumn() {GroupOneDetailTable.Columns(CallerVerifier.GetString2(-1144125052)), GroupOneDetailTable.Columns(CallerVerifier.GetString2(-1144118778)), GroupOneDetailTable.Columns(CallerVerifier.GetString2(-1144484059))}

                    For Each drIVL As DataRow In GroupOneDetailTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(drIVL, False)
                    Next

                End If


                ' The extra table drives RunSync's loop, one pass per row, so it is loaded under
                ' the same ItemList condition as the main table.
                If ItemList.EditValue.ToString.Length > 0 Then
                    ' FormLauncher.ColorSchemeIndex is placed into the query three times, each
                    ' time between its own fixed fragments.
                    _currentQuery = CallerVerifier.GetString2(-1143715036) & CStr(FormLauncher.ColorSchemeIndex) &
                        CallerVerifier.GetString2(-1143714418) & CStr(FormLauncher.ColorSchemeIndex) &
                        CallerVerifier.GetString2(-1143714446) & CStr(FormLauncher.ColorSchemeIndex) &
                        CallerVerifier.GetString2(-1143714515) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143714553) & AppHelper.FormatQuotedDate(EndDate.Text) &
                        CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(ProductList.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & ProductList.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        CallerVerifier.GetString2(-1143713814) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143713832) & ItemList.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143713867)

                    GroupOneExtraTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1144031639))

                    If Not GroupOneExtraTable Is Nothing Then
                        ' Only this table's rows are iterated by RunSync, never looked up, but its
                        ' key still rejects duplicate values in that column when the table is
                        ' filled.
                        GroupOneExtraTable.PrimaryKey = New DataColumn() {GroupOneExtraTable.Columns(CallerVerifier.GetString2(-1143713922))}

                        For Each drPrev As DataRow In GroupOneExtraTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(drPrev, False)
                        Next
                    End If

                End If

                _currentQuery = CallerVerifier.GetString2(-1143713974)
                GroupOneItemTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1143713548))

                If Not GroupOneItemTable Is Nothing Then

                    ' This four-part key is the one RunSync builds from ID, group, option and
                    ' product. A repeated key makes RunSync add to the existing row instead of
                    ' inserting a new one.
                    GroupOneItemTable.PrimaryKey = New DataColumn() {GroupOneItemTable.Columns(CallerVerifier.GetString2(-1144746660)), GroupOneItemTable.Columns(CallerVerifier.GetString2(-1144125052)), GroupOneItemTable.Columns(CallerVerifier.GetString2(-1144118778)), GroupOneItemTable.Columns(CallerVerifier.GetString2(-1144484059))}

                    ' These two decimal columns receive the rounded amounts RunSync writes or
                    ' accumulates. Without them, RunSync's assignments to these columns would
                    ' throw.
                    DataAccess.AddDecimalColumn(GroupOneItemTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, Decimal.Zero, -1)
                    DataAccess.AddDecimalColumn(GroupOneItemTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, Decimal.Zero, -1)

                    For Each drPo As DataRow In GroupOneItemTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(drPo, False)
                    Next
                End If


                ' The link table is the only one whose failure to load raises its own alert here.
                ' The method still goes on and can still return True.
                _currentQuery = CallerVerifier.GetString2(-1143713569)
                GroupOneLinkTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1143713637))

                If Not GroupOneLinkTable Is Nothing Then
                    GroupOneLinkTable.PrimaryKey = New DataColumn() {GroupOneLinkTable.Columns(CallerVerifier.GetString2(-1144101327))}

                    For Each drGroup As DataRow In GroupOneLinkTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(drGroup, False)
                    Next
                Else
                    ' The alert stays up for 10000 milliseconds.
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143713688), 10000)
                End If

                ' The remark table is loaded only when ProductList has a selection. Otherwise it
                ' stays Nothing because of the reset at the top of the method.
                If ProductList.EditValue.ToString.Length > 0 Then
                    ' The same qualified path is inserted twice, once near the start and once
                    ' after the filters.
                    _currentQuery = CallerVerifier.GetString2(-1143718068) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143713419) & AppHelper.FormatQuotedDate(EndDate.Text) &
                        CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(ProductList.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144919876) & ProductList.EditValue.ToString & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) &
                        CallerVerifier.GetString2(-1143713814) &
                        IIf(IsItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & ItemList.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143734119) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143712307) &
                        CallerVerifier.GetString2(-1143712338)

                    ' The remark table uses the same key column as the link table.
                    GroupOneRemarkTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1143712384))

                    If Not GroupOneRemarkTable Is Nothing Then
                        GroupOneRemarkTable.PrimaryKey = New DataColumn() {GroupOneRemarkTable.Columns(CallerVerifier.GetString2(-1144101327))}

                        For Each drAgent As DataRow In GroupOneRemarkTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(drAgent, False)
                        Next
                    End If
                End If


            End If

            ' The second section is independent of the first, so both can load in one call when
            ' both boxes are ticked.
            If ExportCheck.Checked Then

                ' StatusList, RegionList and IsSecondItemCountUnchanged play the roles that
                ' ItemList, ProductList and IsItemCountUnchanged play in the first section.
                If StatusList.EditValue.ToString.Length > 0 Then

                    ' The date fragments here differ from the first section's, and so does the
                    ' fallback used when RegionList is empty.
                    _currentQuery = CallerVerifier.GetString2(-1143673713) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710317), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710348) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710451), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143709974) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710040), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710073) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710115), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143710150) & AppHelper.FormatQuotedDate(EndDate.Text) &
                        CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(StartDate.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(RegionList.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & RegionList.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        IIf(IsSecondItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & StatusList.EditValue & CallerVerifier.GetString2(-1144051193))

                    ' The main table for this section gets the same key column and decimal column
                    ' as GroupOneMainTable, which RunSync's second pass relies on.
                    GroupTwoMainTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1144031639))

                    If Not GroupTwoMainTable Is Nothing Then

                        GroupTwoMainTable.PrimaryKey = New DataColumn() {GroupTwoMainTable.Columns(CallerVerifier.GetString2(-1144279418))}

                        DataAccess.AddDecimalColumn(GroupTwoMainTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, Decimal.Zero, -1)

                        For Each drIV2 As DataRow In GroupTwoMainTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(drIV2, False)
                        Next

                    End If

                End If

                ' The detail table is loaded regardless of the StatusList selection, and it uses
                ' the same three-part key order as the first section.
                _currentQuery = CallerVerifier.GetString2(-1143709933)
                GroupTwoDetailTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1143714943))

                If Not GroupTwoDetailTable Is Nothing Then
                    GroupTwoDetailTable.PrimaryKey = New DataColumn() {GroupTwoDetailTable.Columns(CallerVerifier.GetString2(-1144125052)), GroupTwoDetailTable.Columns(CallerVerifier.GetString2(-1144118778)), GroupTwoDetailTable.Columns(CallerVerifier.GetString2(-1144484059))}

                    For Each drIVL2 As DataRow In GroupTwoDetailTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(drIVL2, False)
                    Next
                End If

                ' With an empty StatusList, GroupTwoExtraTable is not reloaded. RunSync's second
                ' pass would then iterate whatever rows it still holds.
                If StatusList.EditValue.ToString.Length > 0 Then
                    _currentQuery = CallerVerifier.GetString2(-1143725991) & CStr(FormLauncher.ColorSchemeIndex) &
                        CallerVerifier.GetString2(-1143725405) & CStr(FormLauncher.ColorSchemeIndex) &
                        CallerVerifier.GetString2(-1143725422) & CStr(FormLauncher.ColorSchemeIndex) &
                        CallerVerifier.GetString2(-1143725496) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143725523), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1143725553) & AppHelper.FormatQuotedDate(EndDate.Text) &
                        CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(StartDate.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(RegionList.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & RegionList.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        CallerVerifier.GetString2(-1143725285) &
                        IIf(IsSecondItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1143724855) & StatusList.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143724884)

                    GroupTwoExtraTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1144031639))

                    If Not GroupTwoExtraTable Is Nothing Then
                        GroupTwoExtraTable.PrimaryKey = New DataColumn() {GroupTwoExtraTable.Columns(CallerVerifier.GetString2(-1143713922))}

                        For Each drPrev2 As DataRow In GroupTwoExtraTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(drPrev2, False)
                        Next
                    End If
                End If


                ' There is no link-table load in this section, and no alert for a table that fails
                ' to load.
                _currentQuery = CallerVerifier.GetString2(-1143724912)

                GroupTwoItemTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1143713548))

                If Not GroupTwoItemTable Is Nothing Then

                    GroupTwoItemTable.PrimaryKey = New DataColumn() {GroupTwoItemTable.Columns(CallerVerifier.GetString2(-1144746660)), GroupTwoItemTable.Columns(CallerVerifier.GetString2(-1144125052)), GroupTwoItemTable.Columns(CallerVerifier.GetString2(-1144118778)), GroupTwoItemTable.Columns(CallerVerifier.GetString2(-1144484059))}

                    DataAccess.AddDecimalColumn(GroupTwoItemTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, Decimal.Zero, -1)
                    DataAccess.AddDecimalColumn(GroupTwoItemTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, Decimal.Zero, -1)

                    For Each drPo2 As DataRow In GroupTwoItemTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(drPo2, False)
                    Next
                End If

                ' The remark table for this section is not reset at the top, so a skipped load
                ' leaves its earlier contents in place.
                If RegionList.EditValue.ToString.Length > 0 Then
                    _currentQuery = CallerVerifier.GetString2(-1143732136) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143724715) & AppHelper.FormatQuotedDate(EndDate.Text) &
                        CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(StartDate.Text) &
                        CallerVerifier.GetString2(-1144100262) &
                        IIf(RegionList.EditValue.ToString.Length > 0, CallerVerifier.GetString2(-1144963560) & RegionList.EditValue.ToString & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) &
                        CallerVerifier.GetString2(-1143725285) &
                        IIf(IsSecondItemCountUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & StatusList.EditValue & CallerVerifier.GetString2(-1144051193)) &
                        CallerVerifier.GetString2(-1143731823) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1143723604) &
                        CallerVerifier.GetString2(-1143723647)

                    GroupTwoRemarkTable = DataAccess2.FillDataTable(_currentQuery, CallerVerifier.GetString2(-1143723649))

                    If Not GroupTwoRemarkTable Is Nothing Then
                        GroupTwoRemarkTable.PrimaryKey = New DataColumn() {GroupTwoRemarkTable.Columns(CallerVerifier.GetString2(-1144101327))}

                        For Each drAgent2 As DataRow In GroupTwoRemarkTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(drAgent2, False)
                        Next
                    End If
                End If

            End If

            ' True only means no exception was raised. Tables may still be Nothing when a query
            ' returned nothing, and RunSync checks for that before its loops.
            Return True

        Catch ex As Exception

            ' The exception message is shown for 10000 milliseconds.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False

        Finally
            ' With False, CloseForm does not throw when no wait form is open, so this also runs if
            ' ShowForm itself failed.
            SplashScreenManager.CloseForm(False)

        End Try
    End Function

End Class
