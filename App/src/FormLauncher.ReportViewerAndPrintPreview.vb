' Opens the application's grid, edit and filter windows and owns no state of its own. Six report
' launchers each assemble a query string and a layout string from fetched text fragments, the
' settings key, DataAccess.IsDirty and the shared LineCount, ColumnCount, ActiveFilterCount and
' ColorSchemeIndex values. Each then hands both strings to a grid form owned by ownerForm. The
' edit-form launchers pass their arguments straight to RecordEditForm5, and OpenStartForm creates
' a DateRangeFilterForm2 when ActivateOwnedForm returns False. Every method catches any exception
' and shows its message in a timed alert for 10000 ms, so callers never see a thrown error.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Module FormLauncher

    ''' <summary>
    ''' Shows a wait form over ownerForm, builds the query string and layout string, then opens a
    ''' RecordGridForm41 owned by ownerForm. The Finally block closes the wait form whether the grid
    ''' opened or an exception was raised.
    ''' </summary>
    Sub OpenReportViewer2(ByVal ownerForm As XtraForm, ByVal filterText As String, ByVal caption As String, ByVal defaultFilter As String)
        Try
            Dim baseFilter As String = String.Empty

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)

            Dim query As String

            Dim layout As String = String.Empty

            ' The base filter starts from a fixed fetched fragment and is always handed to
            ' BuildWhereClause, so it is applied even when the caller supplies its own filter
            ' text.
            baseFilter = CallerVerifier.GetString2(-1143243856)

            Dim branchList As String = String.Empty

            ' VB's And does not short-circuit, so both settings are read every time. The flag must
            ' compare equal to 1; a missing flag falls back to False, which converts to 0 and
            ' skips the branch clause.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0 Then
                ' The stored list uses semicolons and is rewritten with commas before being
                ' wrapped between the two fragments, so "3;7;12" is embedded as "3,7,12".
                branchList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
                baseFilter += CallerVerifier.GetString2(-1143243933) + branchList + CallerVerifier.GetString2(-1144051193)
            End If
            ' DataAccess.IsDirty picks which of two base query texts is used; everything appended
            ' afterwards is the same for both.
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1143243938)
            Else
                query = CallerVerifier.GetString2(-1143242800)
            End If

            ' The filter sources are tried in order: filterText, then defaultFilter, then the bare
            ' base filter. When filterText is non-empty, defaultFilter is ignored entirely. If all
            ' three are empty, no filter fragment is appended at all.
            If filterText.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf baseFilter.Length > 0 Then
                ' The base filter is appended directly after a joining fragment, without going
                ' through BuildWhereClause.
                query += CallerVerifier.GetString2(-1144252861) + baseFilter
            End If

            ' The closing fragment is appended on every path, including when no filter was added.
            query &= CallerVerifier.GetString2(-1144100300)

            layout = CallerVerifier.GetString2(-1143258577)

            ' A placeholder token in the layout text is replaced with the current
            ' ColorSchemeIndex, so an index of 3 is embedded as "3".
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' The grid form takes the finished query and layout together with the caption, the
            ' fixed 1024 and 728 values, one more fetched string and nine True flags.
            Dim gridForm As New RecordGridForm41(query, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)

            ownerForm.AddOwnedForm(gridForm)

            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a RecordEditForm5 in list mode: the first argument is True and the record id is 0, and
    ''' it receives the column names and captions. The form is attached to ownerForm only when
    ''' addOwned is set.
    ''' </summary>
    Sub OpenReportList(ByVal ownerForm As XtraForm, ByVal columnNames As List(Of String), ByVal columnCaptions As List(Of String), ByVal title As String, ByVal addOwned As Boolean, ByVal closeOwner As Boolean, ByVal selectLine As Boolean, ByVal selectSaved As Boolean, ByVal readOnlyMode As Boolean)
        Try
            ' The wait form is shown with no owner here, unlike the report launchers, which pass
            ' ownerForm.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            Dim editForm As New RecordEditForm5(True, 0, False, ownerForm, Nothing, String.Empty, Nothing, Nothing, columnNames, columnCaptions, title, selectLine, False, readOnlyMode)

            If addOwned Then
                ownerForm.AddOwnedForm(editForm)
            End If

            ' The form is shown before its lookup is given a value, so the value is set on a live
            ' form.
            editForm.Show()

            ' selectLine preselects the shared LineCount. selectSaved runs afterwards, so when
            ' both flags are set and a saved value exists, the saved value overwrites LineCount.
            If selectLine = True Then
                DirectCast(editForm.CategoryLookUp2, BaseEdit).EditValue = LineCount
            End If
            If selectSaved = True Then
                ' The read with a String.Empty default means a missing setting skips the
                ' preselection. A stored value that is not an integer makes Integer.Parse throw,
                ' which ends in the timed alert.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143258132), String.Empty) <> String.Empty Then
                    DirectCast(editForm.CategoryLookUp2, BaseEdit).EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143258132)))
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            ' Because this sits in Finally, ownerForm is closed when closeOwner is set even if
            ' creating or showing the edit form failed.
            If closeOwner = True Then
                ownerForm.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens a RecordEditForm5 for one existing record. The grid, view and count label are passed
    ''' so the edit form can work against the caller's grid, together with the showDetails,
    ''' allowEdit and refreshOnClose flags.
    ''' </summary>
    Sub OpenGridDetail(ByVal ownerForm As XtraForm, ByVal recordId As Integer, ByVal grid As GridControl, ByVal tableName As String, ByVal countLabel As ToolStripLabel, ByVal isNew As Boolean, ByVal view As GridView, ByVal showDetails As Boolean, ByVal allowEdit As Boolean, ByVal refreshOnClose As Boolean)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' Only positive ids open the form. An id of 0 or any negative id shows a translated
            ' warning message box instead, and nothing is opened.
            If recordId > 0 Then
                Dim editForm As New RecordEditForm5(False, recordId, isNew, ownerForm, grid, tableName, countLabel, view, Nothing, Nothing, String.Empty, showDetails, allowEdit, refreshOnClose)

                ownerForm.AddOwnedForm(editForm)

                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Brings up the date-range filter window under ownerForm.
    ''' </summary>
    Sub OpenStartForm(ByVal ownerForm As XtraForm)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)

            ' A new DateRangeFilterForm2 is created and attached only when ActivateOwnedForm
            ' reports False for the fetched name, so the window is opened only when that lookup
            ' does not find one.
            If ActivateOwnedForm(ownerForm, CallerVerifier.GetString2(-1143258162)) = False Then
                Dim filterForm As New DateRangeFilterForm2

                ownerForm.AddOwnedForm(filterForm)

                filterForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the export or preview grid. Unlike OpenReportViewer2, it shows no wait form, and its
    ''' Finally block is empty.
    ''' </summary>
    Sub OpenPrintPreview(ByVal ownerForm As XtraForm, ByVal filterText As String, ByVal caption As String, ByVal defaultFilter As String, ByVal filterByLine As Boolean, ByVal skipFilter As Boolean, ByVal showLines As Boolean, ByVal showColumns As Boolean, ByVal useExport As Boolean)
        Try
            ' The caption argument is replaced here on both paths, so the value passed in by the
            ' caller is never displayed; useExport alone picks one of two fetched captions.
            If useExport = True Then
                caption = CallerVerifier.GetString2(-1144295002)
            Else
                caption = CallerVerifier.GetString2(-1144045123)
            End If

            Dim baseFilter As String = String.Empty

            Dim query As String
            Dim layout As String = String.Empty

            ' The single format placeholder receives either DataAccess.ExportFolderName or a
            ' fetched string, chosen by useExport. IIf evaluates both arguments before choosing,
            ' so ExportFolderName is read even when it is not used.
            baseFilter = String.Format(CallerVerifier.GetString2(-1143258154), IIf(useExport = True, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)))

            Dim extraColumns As String
            Dim branchList As String = String.Empty

            ' Uses a different pair of setting names and a different opening fragment from
            ' OpenReportViewer2, but has the same rules: the flag must equal 1, the list must be
            ' non-empty, and semicolons become commas.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                branchList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                baseFilter &= CallerVerifier.GetString2(-1143258254) + branchList + CallerVerifier.GetString2(-1144051193)
            End If

            extraColumns = String.Empty

            Dim layoutColumns As String = String.Empty

            ' The extra query columns and the matching layout columns are switched on together, so
            ' the query and the grid layout stay in step. Either showLines or showColumns is
            ' enough to switch them on.
            If showLines = True Or showColumns = True Then
                extraColumns = CallerVerifier.GetString2(-1143258333)
                layoutColumns = CallerVerifier.GetString2(-1143258014)
            End If

            ' When skipFilter is False, exactly two clauses are appended: one for LineCount and
            ' one for ColumnCount. Each uses one of two prefixes, and the count itself is embedded
            ' either way.
            If skipFilter = False Then
                ' The first prefix is used only when the flag is set and the count is above zero.
                ' Otherwise the second prefix is used; for example, LineCount 0 appends the second
                ' prefix followed by "0".
                If filterByLine = True And LineCount > 0 Then
                    baseFilter &= CallerVerifier.GetString2(-1143257987) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143258026) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If

                ' The column clause follows the same rule as the line clause but is keyed on
                ' showColumns and ColumnCount.
                If showColumns = True And ColumnCount > 0 Then
                    baseFilter &= CallerVerifier.GetString2(-1143257987) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143258026) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If
            End If

            ' There are three query variants. A dirty state with at least one active filter gets
            ' its own opening and closing fragments. A dirty state with no active filters shares
            ' its opening with the clean state but has its own closing. Each variant embeds
            ' MainMenuHelper.BuildDisplayText's result and the optional extra columns at the same
            ' place.
            If DataAccess.IsDirty Then
                If ActiveFilterCount > 0 Then
                    query = CallerVerifier.GetString2(-1143258098) + MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.UseCodePrefix, String.Empty) + CallerVerifier.GetString2(-1143257849) + extraColumns + CallerVerifier.GetString2(-1143257552)
                Else
                    query = CallerVerifier.GetString2(-1143256424) + MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.UseCodePrefix, String.Empty) + CallerVerifier.GetString2(-1143257849) + extraColumns + CallerVerifier.GetString2(-1143256136)
                End If
            Else
                query = CallerVerifier.GetString2(-1143256424) + MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.UseCodePrefix, String.Empty) + CallerVerifier.GetString2(-1143255494) + extraColumns + CallerVerifier.GetString2(-1143255181)
            End If

            If filterText.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf baseFilter.Length > 0 Then
                query += CallerVerifier.GetString2(-1144252861) + baseFilter
            End If

            ' This closing fragment differs from the one used by OpenReportViewer2 and is shared
            ' by all the MainGridForm launchers below.
            query &= CallerVerifier.GetString2(-1144061936)

            ' The layout gains one extra fetched segment only when ActiveFilterCount is above
            ' zero, which matches the query variant chosen for a dirty state with active filters.
            ' layoutColumns is inserted only when the extra query columns were added.
            layout = CallerVerifier.GetString2(-1143254187) & IIf(ActiveFilterCount > 0, CallerVerifier.GetString2(-1143254234), String.Empty) & CallerVerifier.GetString2(-1143254221) & layoutColumns & CallerVerifier.GetString2(-1143254245)
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' The three trailing arguments pass showLines, showColumns and useExport to the grid
            ' form unchanged.
            Dim gridForm As New MainGridForm(query, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True, showLines, showColumns, useExport)

            ownerForm.AddOwnedForm(gridForm)

            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' A fixed MainGridForm launcher that takes no line or skip options. It always filters on
    ''' ColumnCount and shows no wait form.
    ''' </summary>
    Sub OpenPreviewReport(ByVal ownerForm As XtraForm, ByVal filterText As String, ByVal caption As String, ByVal defaultFilter As String)
        Try
            Dim baseFilter As String = String.Empty

            Dim query As String

            Dim layout As String = String.Empty

            ' Starts from the same fetched base fragment as OpenFilteredReport,
            ' OpenFilteredReportWithWait and OpenSummaryReport.
            baseFilter = CallerVerifier.GetString2(-1143253816)

            Dim branchList As String = String.Empty

            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                branchList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                baseFilter += CallerVerifier.GetString2(-1143258254) + branchList + CallerVerifier.GetString2(-1144051193)
            End If

            ' The column clause is added on every call, with no skipFilter check. A count above
            ' zero picks the first prefix; 0 or below picks the second, and the count is embedded
            ' either way.
            If ColumnCount > 0 Then
                baseFilter += CallerVerifier.GetString2(-1143257987) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
            Else
                baseFilter += CallerVerifier.GetString2(-1143258026) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
            End If

            ' Both query variants share the opening fragment and BuildDisplayText's result;
            ' IsDirty only changes the closing fragment.
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1143256424) + MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.UseCodePrefix, String.Empty) + CallerVerifier.GetString2(-1143253832)
            Else
                query = CallerVerifier.GetString2(-1143256424) + MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.UseCodePrefix, String.Empty) + CallerVerifier.GetString2(-1143253227)
            End If

            If filterText.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf baseFilter.Length > 0 Then
                query += CallerVerifier.GetString2(-1144252861) + baseFilter
            End If

            query &= CallerVerifier.GetString2(-1144061936)

            ' The layout is one fixed fetched string with no extra columns, because this launcher
            ' never adds extra query columns.
            layout = CallerVerifier.GetString2(-1143251748)

            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' The trailing flags are fixed at False, True, True, whatever the caller passed.
            Dim gridForm As New MainGridForm(query, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True, False, True, True)

            ownerForm.AddOwnedForm(gridForm)

            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenPrintPreview but without the export switch, so the caller's caption is
    ''' kept. It uses its own extra-column, query and layout fragments and shows no wait form.
    ''' </summary>
    Sub OpenFilteredReport(ByVal ownerForm As XtraForm, ByVal filterText As String, ByVal caption As String, ByVal defaultFilter As String, ByVal filterByLine As Boolean, ByVal skipFilter As Boolean, ByVal showLines As Boolean, ByVal showColumns As Boolean)
        Try
            Dim baseFilter As String = String.Empty

            Dim query As String
            Dim layout As String = String.Empty

            baseFilter = CallerVerifier.GetString2(-1143253816)

            Dim extraColumns As String
            Dim branchList As String = String.Empty

            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                branchList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                baseFilter &= CallerVerifier.GetString2(-1143258254) + branchList + CallerVerifier.GetString2(-1144051193)
            End If

            extraColumns = String.Empty

            Dim layoutColumns As String = String.Empty

            ' Either flag turns on this launcher's own extra query columns and its matching layout
            ' segment.
            If showLines = True Or showColumns = True Then
                extraColumns = CallerVerifier.GetString2(-1143251857)
                layoutColumns = CallerVerifier.GetString2(-1144320469)
            End If

            ' Repeats the line and column clause rules of OpenPrintPreview, with the same prefixes
            ' and the same rule that the count is embedded on both branches.
            If skipFilter = False Then
                If filterByLine = True And LineCount > 0 Then
                    baseFilter &= CallerVerifier.GetString2(-1143257987) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143258026) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If

                If showColumns = True And ColumnCount > 0 Then
                    baseFilter &= CallerVerifier.GetString2(-1143257987) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143258026) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If
            End If

            ' IsDirty chooses between two query variants that both embed BuildDisplayText's
            ' result. Only ActiveFilterCount-free variants exist here, unlike OpenPrintPreview.
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1143256424) + MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.UseCodePrefix, String.Empty) + CallerVerifier.GetString2(-1143251908) + extraColumns + CallerVerifier.GetString2(-1143251220)
            Else
                query = CallerVerifier.GetString2(-1143256424) + MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.UseCodePrefix, String.Empty) + CallerVerifier.GetString2(-1143267066) + extraColumns + CallerVerifier.GetString2(-1143266306)
            End If

            If filterText.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf baseFilter.Length > 0 Then
                query += CallerVerifier.GetString2(-1144252861) + baseFilter
            End If

            query &= CallerVerifier.GetString2(-1144061936)

            ' layoutColumns is empty unless showLines or showColumns was set, so the fixed layout
            ' segments are simply joined.
            layout = CallerVerifier.GetString2(-1143265316) + layoutColumns + CallerVerifier.GetString2(-1143265354)
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' showLines and showColumns are passed on to the grid form, and the last flag is
            ' always True.
            Dim gridForm As New MainGridForm(query, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True, showLines, showColumns, True)

            ownerForm.AddOwnedForm(gridForm)

            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same structure as OpenFilteredReport, but wrapped in a wait form that the Finally block
    ''' always closes. It uses its own set of filter prefixes and query fragments.
    ''' </summary>
    Sub OpenFilteredReportWithWait(ByVal ownerForm As XtraForm, ByVal filterText As String, ByVal caption As String, ByVal defaultFilter As String, ByVal filterByLine As Boolean, ByVal skipFilter As Boolean, ByVal showLines As Boolean, ByVal showColumns As Boolean)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)

            Dim baseFilter As String = String.Empty

            Dim query As String
            Dim layout As String = String.Empty

            baseFilter = CallerVerifier.GetString2(-1143253816)

            Dim extraColumns As String
            Dim branchList As String = String.Empty

            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                branchList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                ' This launcher and OpenSummaryReport use a different opening fragment for the
                ' branch clause from the launchers above, followed by the same comma-joined list
                ' and closing fragment.
                baseFilter &= CallerVerifier.GetString2(-1143265434) + branchList + CallerVerifier.GetString2(-1144051193)
            End If

            extraColumns = String.Empty

            Dim layoutColumns As String = String.Empty

            ' Only showLines turns on the extra columns here. showColumns affects just the column
            ' clause of the filter below.
            If showLines = True Then
                extraColumns = CallerVerifier.GetString2(-1143258333)
                layoutColumns = CallerVerifier.GetString2(-1143258014)
            End If

            If skipFilter = False Then
                If filterByLine = True And LineCount > 0 Then
                    ' Same choice as the other launchers: the first prefix only when the flag is
                    ' set and LineCount is above zero, otherwise the second prefix, with the count
                    ' embedded in both cases.
                    baseFilter &= CallerVerifier.GetString2(-1143265449) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143265528) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If

                If showColumns = True And ColumnCount > 0 Then
                    baseFilter &= CallerVerifier.GetString2(-1143265449) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143265528) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If
            End If

            ' The query does not include BuildDisplayText's result. The two variants differ in
            ' both their opening and closing fragments around the optional extra columns.
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1143265056) + extraColumns + CallerVerifier.GetString2(-1143264880)
            Else
                query = CallerVerifier.GetString2(-1143264142) + extraColumns + CallerVerifier.GetString2(-1143263517)
            End If

            If filterText.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf baseFilter.Length > 0 Then
                query += CallerVerifier.GetString2(-1144252861) + baseFilter
            End If

            query &= CallerVerifier.GetString2(-1144061936)

            layout = CallerVerifier.GetString2(-1143262924) + layoutColumns + CallerVerifier.GetString2(-1143262954)
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' showColumns is not passed on: the grid form's second flag is always False here, and
            ' only showLines reaches it.
            Dim gridForm As New MainGridForm(query, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True, showLines, False, True)

            ownerForm.AddOwnedForm(gridForm)

            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Differs from OpenFilteredReportWithWait only in its query and layout fragments. Filtering,
    ''' the wait form and error handling are the same.
    ''' </summary>
    Sub OpenSummaryReport(ByVal ownerForm As XtraForm, ByVal filterText As String, ByVal caption As String, ByVal defaultFilter As String, ByVal filterByLine As Boolean, ByVal skipFilter As Boolean, ByVal showLines As Boolean, ByVal showColumns As Boolean)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)

            Dim baseFilter As String = String.Empty

            Dim query As String
            Dim layout As String = String.Empty

            baseFilter = CallerVerifier.GetString2(-1143253816)

            Dim extraColumns As String
            Dim branchList As String = String.Empty

            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                branchList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                baseFilter &= CallerVerifier.GetString2(-1143265434) + branchList + CallerVerifier.GetString2(-1144051193)
            End If

            extraColumns = String.Empty

            Dim layoutColumns As String = String.Empty

            If showLines = True Then
                extraColumns = CallerVerifier.GetString2(-1143258333)
                layoutColumns = CallerVerifier.GetString2(-1143258014)
            End If

            If skipFilter = False Then
                If filterByLine = True And LineCount > 0 Then
                    baseFilter &= CallerVerifier.GetString2(-1143265449) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143265528) + LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If

                If showColumns = True And ColumnCount > 0 Then
                    baseFilter &= CallerVerifier.GetString2(-1143265449) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                Else
                    baseFilter &= CallerVerifier.GetString2(-1143265528) + ColumnCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If
            End If

            ' Both variants share the same opening fragment; IsDirty only swaps the closing
            ' fragment that follows the optional extra columns.
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1143262515) + extraColumns + CallerVerifier.GetString2(-1143262281)
            Else
                query = CallerVerifier.GetString2(-1143262515) + extraColumns + CallerVerifier.GetString2(-1143261612)
            End If

            If filterText.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                query &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf baseFilter.Length > 0 Then
                query += CallerVerifier.GetString2(-1144252861) + baseFilter
            End If

            query &= CallerVerifier.GetString2(-1144061936)

            ' The summary layout wraps layoutColumns between its own two fetched segments, and
            ' layoutColumns is non-empty only when showLines was set.
            layout = CallerVerifier.GetString2(-1143260541) + layoutColumns + CallerVerifier.GetString2(-1143260568)
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' As in OpenFilteredReportWithWait, only showLines reaches the grid form; its column
            ' flag is always False and its last flag is always True.
            Dim gridForm As New MainGridForm(query, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True, showLines, False, True)

            ownerForm.AddOwnedForm(gridForm)

            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Module
