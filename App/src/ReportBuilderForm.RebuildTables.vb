' RebuildTables reloads the form's cached DataTables from the database while a wait form is shown.
' Two header tables are always loaded. One group of tables loads only when ProxyCheck is checked
' and a parallel group only when SslCheck is checked. Each query string is built by joining
' CallerVerifier.GetString2 fragments with qualified paths, the start and end dates, and the page,
' group and exclude selector values. Every loaded table is stored in a form field, may get a
' primary key and added decimal columns, and then has each row passed to
' DataAccess.FillNullColumnsWithDefaults. Tables whose block is skipped keep whatever they held
' before.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ReportBuilderForm
    Inherits XtraForm


    ''' <summary>
    ''' Returns True only when every query and key assignment in the enabled blocks completes
    ''' without throwing. Any exception is reported in the Catch block and the method returns False.
    ''' </summary>
    Private Function RebuildTables() As Boolean
        Try

            ' The wait form opens before the first query and is closed in the Finally block, so it
            ' closes on success and on failure alike. The last argument stops ShowForm from
            ' throwing if a wait form is already open.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' QueryText is a form field that every block overwrites before it runs a query. After
            ' the call it holds the last query built.
            QueryText = CallerVerifier.GetString2(-1143729969)
            HeaderTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144328328))
            ' There is no Nothing check here. If FillDataTable returns Nothing, this loop throws
            ' and the method returns False through the Catch block.
            For Each r As DataRow In HeaderTable.Rows
                DataAccess.FillNullColumnsWithDefaults(r, False)
            Next

            QueryText = CallerVerifier.GetString2(-1143730014)
            HeaderDetailTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143730018))
            For Each r As DataRow In HeaderDetailTable.Rows
                DataAccess.FillNullColumnsWithDefaults(r, False)
            Next

            If ProxyCheck.Checked Then
                ' With an empty group selection the checked-part query is skipped, and
                ' CheckedPartTable keeps its previous contents.
                If GroupSelector.EditValue.ToString().Length > 0 Then
                    ' Four qualified paths share the same second argument. The end date is joined
                    ' before the start date. The page filter fragment is used only when
                    ' PageSelector is non-empty, and otherwise a fixed fragment replaces it. The
                    ' group filter is appended only when IsTagListUnchanged returns False.
                    QueryText = CallerVerifier.GetString2(-1143718624) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143715341) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143715445) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143715518) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143715560) & AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144100262) & _
                                IIf(PageSelector.EditValue.ToString().Length > 0, CallerVerifier.GetString2(-1144919876) & AppHelper.EscapeQuotes(PageSelector.EditValue.ToString()) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & _
                                IIf(IsTagListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & AppHelper.EscapeQuotes(GroupSelector.EditValue.ToString()) & CallerVerifier.GetString2(-1144051193))

                    ' The same table-name argument is used for CheckedPartTable, PartDetailTable,
                    ' AltPartTable and AltDetailTable.
                    CheckedPartTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144031639))
                    If Not CheckedPartTable Is Nothing Then
                        ' Setting a primary key makes ADO.NET check that the column holds unique,
                        ' non-null values. Duplicates make this line throw, and RebuildTables
                        ' returns False.
                        CheckedPartTable.PrimaryKey = {CheckedPartTable.Columns(CallerVerifier.GetString2(-1144279418))}
                        DataAccess.AddDecimalColumn(CheckedPartTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        For Each r As DataRow In CheckedPartTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(r, False)
                        Next
                    End If
                End If

                QueryText = CallerVerifier.GetString2(-1143714834)
                PartKeyTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143714943))
                If Not PartKeyTable Is Nothing Then
                    PartKeyTable.PrimaryKey = {PartKeyTable.Columns(CallerVerifier.GetString2(-1144125052)), PartKeyTable.Columns(CallerVerifier.GetString2(-1144118778)), PartKeyTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each r As DataRow In PartKeyTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(r, False)
                    Next
                End If

                If GroupSelector.EditValue.ToString().Length > 0 Then
                    ' FormLauncher.ColorSchemeIndex is spliced into the query text three times
                    ' through string concatenation.
                    QueryText = CallerVerifier.GetString2(-1143715036) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714418) & FormLauncher.ColorSchemeIndex & _
                                CallerVerifier.GetString2(-1143714446) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143714515) & _
                                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143714553) & AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144100262) & _
                                IIf(PageSelector.EditValue.ToString().Length > 0, CallerVerifier.GetString2(-1144919876) & AppHelper.EscapeQuotes(PageSelector.EditValue.ToString()) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & _
                                CallerVerifier.GetString2(-1143713814) & _
                                IIf(IsTagListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143713832) & AppHelper.EscapeQuotes(GroupSelector.EditValue.ToString()) & CallerVerifier.GetString2(-1144051193)) & _
                                CallerVerifier.GetString2(-1143713867)

                    PartDetailTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144031639))
                    If Not PartDetailTable Is Nothing Then
                        PartDetailTable.PrimaryKey = {PartDetailTable.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each r As DataRow In PartDetailTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(r, False)
                        Next
                    End If
                End If

                QueryText = CallerVerifier.GetString2(-1143713974)
                DetailLookup = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143713548))
                ' Unlike the neighbouring blocks, there is no Nothing check before the key is set.
                ' A failed query throws here and ends the rebuild with False.
                DetailLookup.PrimaryKey = {DetailLookup.Columns(CallerVerifier.GetString2(-1144746660)), DetailLookup.Columns(CallerVerifier.GetString2(-1144125052)), DetailLookup.Columns(CallerVerifier.GetString2(-1144118778)), DetailLookup.Columns(CallerVerifier.GetString2(-1144484059))}
                DataAccess.AddDecimalColumn(DetailLookup, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(DetailLookup, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                For Each r As DataRow In DetailLookup.Rows
                    DataAccess.FillNullColumnsWithDefaults(r, False)
                Next

                QueryText = CallerVerifier.GetString2(-1143713569)
                CodeLookup = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143713637))
                If Not CodeLookup Is Nothing Then
                    CodeLookup.PrimaryKey = {CodeLookup.Columns(CallerVerifier.GetString2(-1144101327))}
                    For Each r As DataRow In CodeLookup.Rows
                        DataAccess.FillNullColumnsWithDefaults(r, False)
                    Next
                Else
                    ' CodeLookup is the only table whose Nothing result raises an alert and lets
                    ' the rebuild carry on. The method can therefore still return True without it.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143713688)), 10000)
                End If

                ' The outer test already requires PageSelector to be non-empty, so the IIf inside
                ' this query always takes its page-filter branch.
                If PageSelector.EditValue.ToString().Length > 0 Then
                    ' This is the only query in the ProxyCheck block that uses the other second
                    ' argument for BuildQualifiedPath. The qualified path appears twice, around
                    ' the date and filter fragments.
                    QueryText = CallerVerifier.GetString2(-1143730069) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & _
                                CallerVerifier.GetString2(-1143713419) & AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144100262) & _
                                IIf(PageSelector.EditValue.ToString().Length > 0, CallerVerifier.GetString2(-1144919876) & AppHelper.EscapeQuotes(PageSelector.EditValue.ToString()) & CallerVerifier.GetString2(-1144155616), CallerVerifier.GetString2(-1144919957)) & _
                                CallerVerifier.GetString2(-1143713814) & _
                                IIf(IsTagListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143715326) & AppHelper.EscapeQuotes(GroupSelector.EditValue.ToString()) & CallerVerifier.GetString2(-1144051193)) & _
                                CallerVerifier.GetString2(-1143729729) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143713438), CallerVerifier.GetString2(-1144100244)) & _
                                CallerVerifier.GetString2(-1143712307) & CallerVerifier.GetString2(-1143712338)

                    ExtraDetailTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143712384))
                    If Not ExtraDetailTable Is Nothing Then
                        ExtraDetailTable.PrimaryKey = {ExtraDetailTable.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each r As DataRow In ExtraDetailTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(r, False)
                        Next
                    End If
                End If
            End If

            ' This block mirrors the ProxyCheck block table for table. It uses AltGroupSelector,
            ' ExcludeSelector and IsOtherListUnchanged in place of GroupSelector, PageSelector and
            ' IsTagListUnchanged.
            If SslCheck.Checked Then
                If AltGroupSelector.EditValue.ToString().Length > 0 Then
                    QueryText = CallerVerifier.GetString2(-1143729412) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710317), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143710348) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710451), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143709974) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710040), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143710073) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143710115), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143710150) & AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144100262) & _
                                IIf(ExcludeSelector.EditValue.ToString().Length > 0, CallerVerifier.GetString2(-1144963560) & ExcludeSelector.EditValue.ToString() & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & _
                                IIf(IsOtherListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & AltGroupSelector.EditValue & CallerVerifier.GetString2(-1144051193))

                    AltPartTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144031639))
                    If Not AltPartTable Is Nothing Then
                        AltPartTable.PrimaryKey = {AltPartTable.Columns(CallerVerifier.GetString2(-1144279418))}
                        DataAccess.AddDecimalColumn(AltPartTable, CallerVerifier.GetString2(-1143701684), True, String.Empty, 0D, -1)
                        For Each r As DataRow In AltPartTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(r, False)
                        Next
                    End If
                End If

                QueryText = CallerVerifier.GetString2(-1143709933)
                AltKeyTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143714943))
                If Not AltKeyTable Is Nothing Then
                    AltKeyTable.PrimaryKey = {AltKeyTable.Columns(CallerVerifier.GetString2(-1144125052)), AltKeyTable.Columns(CallerVerifier.GetString2(-1144118778)), AltKeyTable.Columns(CallerVerifier.GetString2(-1144484059))}
                    For Each r As DataRow In AltKeyTable.Rows
                        DataAccess.FillNullColumnsWithDefaults(r, False)
                    Next
                End If

                ' The alt detail query runs only with a non-empty alt group selection. Otherwise
                ' AltDetailTable keeps its previous contents.
                If AltGroupSelector.EditValue.ToString().Length > 0 Then
                    QueryText = CallerVerifier.GetString2(-1143725991) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725405) & FormLauncher.ColorSchemeIndex & _
                                CallerVerifier.GetString2(-1143725422) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143725496) & _
                                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143725523), CallerVerifier.GetString2(-1144099316)) & _
                                CallerVerifier.GetString2(-1143725553) & AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144100262) & _
                                IIf(ExcludeSelector.EditValue.ToString().Length > 0, CallerVerifier.GetString2(-1144963560) & ExcludeSelector.EditValue.ToString() & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & _
                                CallerVerifier.GetString2(-1143725285) & _
                                IIf(IsOtherListUnchanged(), String.Empty, CallerVerifier.GetString2(-1143724855) & AltGroupSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & _
                                CallerVerifier.GetString2(-1143724884)

                    AltDetailTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144031639))
                    If Not AltDetailTable Is Nothing Then
                        AltDetailTable.PrimaryKey = {AltDetailTable.Columns(CallerVerifier.GetString2(-1143713922))}
                        For Each r As DataRow In AltDetailTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(r, False)
                        Next
                    End If
                End If

                QueryText = CallerVerifier.GetString2(-1143724912)
                AltSummaryTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143713548))
                ' As with DetailLookup, there is no Nothing check before the key is assigned.
                AltSummaryTable.PrimaryKey = {AltSummaryTable.Columns(CallerVerifier.GetString2(-1144746660)), AltSummaryTable.Columns(CallerVerifier.GetString2(-1144125052)), AltSummaryTable.Columns(CallerVerifier.GetString2(-1144118778)), AltSummaryTable.Columns(CallerVerifier.GetString2(-1144484059))}
                DataAccess.AddDecimalColumn(AltSummaryTable, CallerVerifier.GetString2(-1143703405), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(AltSummaryTable, CallerVerifier.GetString2(-1143703431), True, String.Empty, 0D, -1)
                For Each r As DataRow In AltSummaryTable.Rows
                    DataAccess.FillNullColumnsWithDefaults(r, False)
                Next

                ' The outer test guarantees a non-empty ExcludeSelector, so the inner IIf always
                ' takes its first branch.
                If ExcludeSelector.EditValue.ToString().Length > 0 Then
                    QueryText = CallerVerifier.GetString2(-1143729378) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & _
                                CallerVerifier.GetString2(-1143724715) & AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144100262) & _
                                IIf(ExcludeSelector.EditValue.ToString().Length > 0, CallerVerifier.GetString2(-1144963560) & ExcludeSelector.EditValue.ToString() & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143709916)) & _
                                CallerVerifier.GetString2(-1143725285) & _
                                IIf(IsOtherListUnchanged(), String.Empty, CallerVerifier.GetString2(-1144963513) & AltGroupSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & _
                                CallerVerifier.GetString2(-1143729106) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143724722), CallerVerifier.GetString2(-1144100244)) & _
                                CallerVerifier.GetString2(-1143723604) & CallerVerifier.GetString2(-1143723647)

                    AltExtraTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1143723649))
                    If Not AltExtraTable Is Nothing Then
                        AltExtraTable.PrimaryKey = {AltExtraTable.Columns(CallerVerifier.GetString2(-1144101327))}
                        For Each r As DataRow In AltExtraTable.Rows
                            DataAccess.FillNullColumnsWithDefaults(r, False)
                        Next
                    End If
                End If
            End If

            ' Reaching this line means each enabled query ran. Skipped blocks do not make the
            ' result False.
            Return True

        Catch ex As Exception
            ' Tables assigned before the failing step keep their new data and later ones keep
            ' their old data. A False result can therefore leave the fields mixed.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            ' The False argument lets CloseForm run even when no wait form is open.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

End Class
