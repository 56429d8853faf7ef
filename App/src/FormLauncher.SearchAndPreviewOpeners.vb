' Opens the application's record, grid and preview windows for an owner form, each shown
' modelessly and added to the owner's owned forms (the list window only when keepOwned is True).
' The preview openers build text in the shared DataAccess.ControlTypeName field in a fixed order:
' a head piece, then one clause, then a tail piece. The clause comes from
' DataAccess.BuildWhereClause for filter, or else for defaultFilter, or else from a base condition
' alone. Each call overwrites what the previous opener left in that field. Most record openers
' come in pairs: a lookup variant that passes True, 0 and empty grid arguments with the search
' lookup editors, and a grid variant that opens only for a positive recordId. Every opener shows a
' wait indicator, either the splash form or the wait cursor, and clears it in a Finally block.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Module FormLauncher

    ''' <summary>
    ''' Builds the report text from ItemCodes, CodeChars, MainMenuHelper.EditionName and the
    ''' filters. It then builds a layout string with the precision values substituted and shows both
    ''' in a RecordGridForm52 owned by owner. Any exception raised on the way, including one from
    ''' the ItemCodes loop, goes to GridHelper.ShowTimedAlert, and the splash form is closed in
    ''' Finally.
    ''' </summary>
    Public Sub OpenFilteredReport(owner As XtraForm, ByVal filter As String, _
                         caption As String, _
                         ByVal defaultFilter As String)
        Try
            ' Fetched once and reused in both BuildWhereClause branches and in the plain fallback,
            ' so all three paths share the same base condition.
            Dim baseCondition As String = CallerVerifier.GetString2(-1143286791)
            ' The wait form opens before any string building so it covers the whole build and the
            ' form construction; the CloseForm call in Finally is its only matching close.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            Dim codeColumns As String = String.Empty
            Dim codeLayout As String = String.Empty
            ' The first code is handled apart from the loop because its column fragment uses its
            ' own lead piece and carries no index number, while codes 2 to 20 embed their
            ' position.
            If ItemCodes(0).Length > 0 Then
                codeColumns = CallerVerifier.GetString2(-1143297783) & ItemCodes(0) & CallerVerifier.GetString2(-1144186110)
                codeLayout = CallerVerifier.GetString2(-1144323419)
            End If
            ' Reads ItemCodes(1) through ItemCodes(19), so ItemCodes needs at least 20 entries; a
            ' shorter array or a Nothing entry throws, and the Catch reports it. Example: if only
            ' ItemCodes(0) and ItemCodes(2) are non-empty, codeColumns gets the first-code
            ' fragment plus one fragment numbered 3, and codeLayout gets the layout piece twice,
            ' once per non-empty code.
            For i As Integer = 2 To 20
                If ItemCodes(i - 1).Length > 0 Then
                    ' Every operand here is a String, so + concatenates just as & does, and mixing
                    ' the two operators does not change the result.
                    codeColumns = codeColumns + CallerVerifier.GetString2(-1144323405) & i.ToString() & CallerVerifier.GetString2(-1143297301) & ItemCodes(i - 1) & CallerVerifier.GetString2(-1144186110)
                    codeLayout = codeLayout & CallerVerifier.GetString2(-1144323419)
                End If
            Next
            Dim layout As String = String.Empty
            ' IIf evaluates both of its branches before choosing one, so every fetched string on
            ' this line is computed whatever CodeChars(2) and CodeChars(7) hold. IIf returns
            ' Object, and & turns it back into text. When no item code is set, codeColumns is
            ' empty and the fixed pieces on either side of it simply join.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143297305) & IIf(CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1143297522), String.Empty) & CallerVerifier.GetString2(-1143284733) & IIf(CodeChars(7) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1145007570)) & CallerVerifier.GetString2(-1143284312) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143284445) & CallerVerifier.GetString2(-1143284470) & CallerVerifier.GetString2(-1143283743) & CallerVerifier.GetString2(-1143283956) & CallerVerifier.GetString2(-1143297061) & CallerVerifier.GetString2(-1143296927) & CallerVerifier.GetString2(-1143296554) & codeColumns & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143296386)
            ' Precedence: a non-empty filter wins, and defaultFilter is used only when filter is
            ' empty. baseCondition is appended alone, after a fetched joining piece, only when
            ' both filters are empty. A Nothing filter throws on Length and ends in the timed
            ' alert.
            If filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(baseCondition, filter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(baseCondition, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf baseCondition.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144252861) & baseCondition
            End If
            ' The tail piece is appended on every path, including when no clause was added.
            DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1143284786)
            ' The layout follows the same pattern as the column text: an optional piece chosen by
            ' CodeChars(2), then one layout piece for each non-empty item code gathered in
            ' codeLayout.
            layout = CallerVerifier.GetString2(-1143295765) & IIf(CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144320469), String.Empty) & CallerVerifier.GetString2(-1143295751) & codeLayout
            ' Replace substitutes every occurrence of the token. For example, with
            ' DiscountPrecision = 2, each occurrence becomes "2", and the next line does the same
            ' with QuantityPrecision for a second token.
            layout = layout.Replace(CallerVerifier.GetString2(-1144129057), DiscountPrecision.ToString())
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), QuantityPrecision.ToString())
            ' Strings are immutable, so the value passed here stays fixed for frm even after a
            ' later opener reassigns DataAccess.ControlTypeName.
            Dim frm As New RecordGridForm52(DataAccess.ControlTypeName, caption, 1024, 728, layout, CallerVerifier.GetString2(-1143297733), True, True, True, True, True, True, True, True, True)
            ' As an owned form, frm stays above owner and is minimized and closed with it. Show is
            ' modeless, so the method returns right away and the splash closes while frm stays
            ' open.
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            ' Failures are reported with a timed alert rather than a modal box, passing 10000 as
            ' its timing argument; the form is not shown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on success, failure and early exit alike. Passing False means no exception is
            ' raised when no splash form is open, for example when ShowForm itself failed.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Lookup variant: opens RecordGridForm33 with True and 0, passes Nothing or String.Empty for
    ''' every grid argument, and hands over the two search lookup editors.
    ''' </summary>
    Public Sub OpenLookUpSearch(owner As XtraForm, ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, ByVal lookUpEdit As SearchLookUpEdit)
        Try
            ' Stops the open only when SentinelValue is 784512 and CodeChars(0) equals the fetched
            ' string; it then shows a translated warning and returns. The same block appears in
            ' OpenGridSearch and OpenHtmlPreview, so a change to the condition must be made in all
            ' three.
            If MainMenuHelper.SentinelValue = 784512 Then
                If CodeChars(0) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Exit Sub inside Try still runs Finally, so the cursor is set to Arrow even
                    ' though it was never changed.
                    Exit Sub
                End If
            End If
            ' The wait cursor covers the construction of RecordGridForm33 and is reset in Finally
            ' whether or not construction succeeds.
            owner.Cursor = Cursors.WaitCursor
            Dim frm = New RecordGridForm33(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, repositoryLookUp, lookUpEdit)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Sets Arrow explicitly rather than restoring the cursor the owner had before the
            ' call.
            owner.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Grid variant of OpenLookUpSearch: it passes the grid, query, status label, refresh flag,
    ''' parent form and view on to RecordGridForm33 together with recordId.
    ''' </summary>
    Public Sub OpenGridSearch(owner As XtraForm, ByVal recordId As Integer, _
                    ByVal grid As GridControl, _
                    ByVal query As String, _
                    ByVal statusLabel As ToolStripLabel, _
                    ByVal refreshGrid As Boolean, ByVal parentForm As Form, _
                    ByVal gridView As GridView, _
                    ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, _
                    ByVal lookUpEdit As SearchLookUpEdit)
        Try
            If MainMenuHelper.SentinelValue = 784512 Then
                If CodeChars(0) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            owner.Cursor = Cursors.WaitCursor
            ' Only a positive recordId opens the form. For recordId = 0 or below, the translated
            ' error box is shown, no form is created, and Finally still resets the cursor.
            If recordId > 0 Then
                Dim frm = New RecordGridForm33(False, recordId, refreshGrid, parentForm, grid, query, statusLabel, gridView, repositoryLookUp, lookUpEdit)
                owner.AddOwnedForm(frm)
                frm.Show()
            Else
                ' The same message and caption keys are shared by every grid variant in this
                ' module, so changing the text changes it for all of them.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            owner.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds a preview query whose base condition joins a fixed prefix to
    ''' DataAccess.ExportFolderName. It uses the same edition check as the lookup launchers. As in
    ''' the other previews, an exception here is reported by the timed alert.
    ''' </summary>
    Public Sub OpenHtmlPreview(owner As XtraForm, ByVal filter As String, _
                         caption As String, _
                         ByVal defaultFilter As String)
        Try
            If MainMenuHelper.SentinelValue = 784512 Then
                If CodeChars(0) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' This exit happens before ShowForm, so the CloseForm(False) in Finally then
                    ' runs with no splash open; the False argument keeps that from throwing.
                    Exit Sub
                End If
            End If
            Dim condition As String = CallerVerifier.GetString2(-1143295680) & DataAccess.ExportFolderName
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            Dim layout As String = String.Empty
            ' Assigning the head replaces whatever text an earlier opener left in the shared
            ' field, instead of appending to it.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143295703)
            If filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, filter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1143284786)
            layout = CallerVerifier.GetString2(-1143295395)
            ' Uses the same fetched token key that OpenFilteredReport fills with
            ' QuantityPrecision, but fills it here with ColorSchemeIndex.
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
            Dim frm As New GridListForm(DataAccess.ControlTypeName, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144099316), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Lookup variant for RecordForm. Unlike OpenLookUpSearch there is no edition check, and an
    ''' exception ends the method with no message; only the cursor is reset.
    ''' </summary>
    Public Sub OpenLookUpEditor(owner As XtraForm, ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, ByVal lookUpEdit As SearchLookUpEdit)
        Try
            owner.Cursor = Cursors.WaitCursor
            Dim frm = New RecordForm(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, repositoryLookUp, lookUpEdit)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch
        Finally
            owner.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Grid variant for RecordForm, with the same recordId rule and the same arguments as
    ''' OpenGridSearch but without the edition check.
    ''' </summary>
    Public Sub OpenGridEditor(owner As XtraForm, ByVal recordId As Integer, _
                    ByVal grid As GridControl, _
                    ByVal query As String, _
                    ByVal statusLabel As ToolStripLabel, _
                    ByVal refreshGrid As Boolean, ByVal parentForm As Form, _
                    ByVal gridView As GridView, _
                    ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, _
                    ByVal lookUpEdit As SearchLookUpEdit)
        Try
            owner.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim frm = New RecordForm(False, recordId, refreshGrid, parentForm, grid, query, statusLabel, gridView, repositoryLookUp, lookUpEdit)
                owner.AddOwnedForm(frm)
                frm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        Finally
            owner.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Preview whose base condition starts empty, so only filter or defaultFilter can add a clause;
    ''' its tail piece differs from the one OpenHtmlPreview appends.
    ''' </summary>
    Public Sub OpenTextPreview(owner As XtraForm, ByVal filter As String, _
                         caption As String, _
                         ByVal defaultFilter As String)
        Try
            Dim condition As String = String.Empty
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            Dim layout As String = String.Empty
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143295454)
            ' With an empty condition, BuildWhereClause works from the caller's filter alone. When
            ' both filter and defaultFilter are empty, the head is followed directly by the tail.
            If filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, filter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1143294859)
            layout = CallerVerifier.GetString2(-1143294929)
            ' Same token and the same ColorSchemeIndex substitution as OpenHtmlPreview, applied to
            ' this preview's own layout string.
            layout = layout.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
            Dim frm As New DataGridForm25(DataAccess.ControlTypeName, caption, 1024, 728, layout, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Lookup variant for EntryEditForm6, following the same argument pattern and cursor handling
    ''' as OpenLookUpEditor.
    ''' </summary>
    Public Sub OpenLookUpBrowser(owner As XtraForm, ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, ByVal lookUpEdit As SearchLookUpEdit)
        Try
            owner.Cursor = Cursors.WaitCursor
            Dim frm = New EntryEditForm6(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, repositoryLookUp, lookUpEdit)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch
        Finally
            owner.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Grid variant for EntryEditForm6; a non-positive recordId gets the shared translated error
    ''' box instead of a form.
    ''' </summary>
    Public Sub OpenGridBrowser(owner As XtraForm, ByVal recordId As Integer, _
                    ByVal grid As GridControl, _
                    ByVal query As String, _
                    ByVal statusLabel As ToolStripLabel, _
                    ByVal refreshGrid As Boolean, ByVal parentForm As Form, _
                    ByVal gridView As GridView, _
                    ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, _
                    ByVal lookUpEdit As SearchLookUpEdit)
        Try
            owner.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim frm = New EntryEditForm6(False, recordId, refreshGrid, parentForm, grid, query, statusLabel, gridView, repositoryLookUp, lookUpEdit)
                owner.AddOwnedForm(frm)
                frm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        Finally
            owner.Cursor = Cursors.Arrow
        End Try
    End Sub


    ''' <summary>
    ''' Lookup variant for RecordForm3; it covers construction with the splash form instead of the
    ''' wait cursor.
    ''' </summary>
    Public Sub OpenLookUpPopup(owner As XtraForm, ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, ByVal lookUpEdit As SearchLookUpEdit)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            Dim frm = New RecordForm3(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, repositoryLookUp, lookUpEdit)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid variant for RecordForm3. Because CloseForm runs only in Finally, the error box for a
    ''' non-positive recordId appears while the splash form is still open.
    ''' </summary>
    Public Sub OpenGridPopup(owner As XtraForm, ByVal recordId As Integer, _
                    ByVal grid As GridControl, _
                    ByVal query As String, _
                    ByVal statusLabel As ToolStripLabel, _
                    ByVal refreshGrid As Boolean, ByVal parentForm As Form, _
                    ByVal gridView As GridView, _
                    ByVal repositoryLookUp As RepositoryItemSearchLookUpEdit, _
                    ByVal lookUpEdit As SearchLookUpEdit)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            If recordId > 0 Then
                Dim frm = New RecordForm3(False, recordId, refreshGrid, parentForm, grid, query, statusLabel, gridView, repositoryLookUp, lookUpEdit)
                owner.AddOwnedForm(frm)
                frm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Preview with no layout substitution: a fetched layout string goes straight to DataGridForm24
    ''' after the usual head, clause and tail assembly.
    ''' </summary>
    Public Sub OpenDocumentPreview(owner As XtraForm, ByVal filter As String, _
                         caption As String, _
                         ByVal defaultFilter As String)
        Try
            Dim condition As String = String.Empty
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143294952)
            If filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, filter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1143293726)
            Dim frm As New DataGridForm24(DataAccess.ControlTypeName, caption, 1024, 728, CallerVerifier.GetString2(-1143293751), CallerVerifier.GetString2(-1144099316), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shares GridBrowserForm2 with OpenSummaryPreview; the two differ only in their head, tail and
    ''' layout keys.
    ''' </summary>
    Public Sub OpenStatementPreview(owner As XtraForm, ByVal filter As String, _
                         caption As String, _
                         ByVal defaultFilter As String)
        Try
            Dim condition As String = String.Empty
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143293765)
            If filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, filter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1143293366)
            Dim frm As New GridBrowserForm2(DataAccess.ControlTypeName, caption, 1024, 728, CallerVerifier.GetString2(-1143293431), CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same assembly as OpenStatementPreview, with its own head, tail and layout keys, opening the
    ''' same GridBrowserForm2.
    ''' </summary>
    Public Sub OpenSummaryPreview(owner As XtraForm, ByVal filter As String, _
                         caption As String, _
                         ByVal defaultFilter As String)
        Try
            Dim condition As String = String.Empty
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143292977)
            If filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, filter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1143308066)
            Dim frm As New GridBrowserForm2(DataAccess.ControlTypeName, caption, 1024, 728, CallerVerifier.GetString2(-1143308159), CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Preview whose head depends on DataAccess.IsDirty; after the head it follows the usual order
    ''' of filter clause, tail and GridForm7 window.
    ''' </summary>
    Public Sub OpenDetailPreview(owner As XtraForm, ByVal filter As String, _
                         caption As String, _
                         ByVal defaultFilter As String)
        Try
            Dim condition As String = String.Empty
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            ' Both branches build a head of the same shape: fetched pieces interleaved with three
            ' BuildDisplayText results and many copies of DataAccess.DefaultBackgroundPath. They
            ' differ only in some fixed pieces, so a change to the shape must be made in both
            ' branches. BuildDisplayText is called again for each of its three uses, with
            ' identical arguments.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143308174) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144102463), MainMenuHelper.DisplayFlag, String.Empty) & CallerVerifier.GetString2(-1143305125) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144102463), MainMenuHelper.DisplayFlag, String.Empty) & CallerVerifier.GetString2(-1143304380) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143303774) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144102463), MainMenuHelper.DisplayFlag, String.Empty) & CallerVerifier.GetString2(-1143303278) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143302657) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143301620) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143300368)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143300331) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144102463), MainMenuHelper.DisplayFlag, String.Empty) & CallerVerifier.GetString2(-1143247624) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144102463), MainMenuHelper.DisplayFlag, String.Empty) & CallerVerifier.GetString2(-1143247302) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143303774) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144102463), MainMenuHelper.DisplayFlag, String.Empty) & CallerVerifier.GetString2(-1143246709) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143246588) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143244908) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143300368)
            End If
            ' Same precedence as the other previews, applied after the head chosen above;
            ' condition is empty, so only the caller's filters add a clause.
            If filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, filter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf defaultFilter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(condition, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1143244212)
            Dim frm As New GridForm7(DataAccess.ControlTypeName, caption, 1024, 728, CallerVerifier.GetString2(-1143243785), CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens RecordEditForm2 in list mode with values, captions and title, passing owner as its
    ''' parent argument. The splash is shown with Nothing as its parent instead of owner.
    ''' </summary>
    Public Sub OpenListWindow(owner As XtraForm, ByVal values As List(Of String), ByVal captions As List(Of String), ByVal title As String, ByVal keepOwned As Boolean)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            Dim frm As New RecordEditForm2(True, 0, False, owner, Nothing, String.Empty, Nothing, Nothing, values, captions, title)
            ' When keepOwned is False, frm is not an owned form, so it does not minimize or close
            ' with owner, although owner still reaches its constructor.
            If keepOwned Then
                owner.AddOwnedForm(frm)
            End If
            frm.Show()
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid mode of RecordEditForm2. The form is always owned, owner takes the parent position, and
    ''' the list arguments are Nothing, Nothing and String.Empty.
    ''' </summary>
    Public Sub OpenGridWindow(owner As XtraForm, ByVal recordId As Integer, _
                    ByVal grid As GridControl, _
                    ByVal query As String, _
                    ByVal statusLabel As ToolStripLabel, _
                    ByVal refreshGrid As Boolean, ByVal gridView As GridView)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' A non-positive recordId gets the shared translated error box, shown while the splash
            ' form is still open, since CloseForm runs only in Finally.
            If recordId > 0 Then
                Dim frm As New RecordEditForm2(False, recordId, refreshGrid, owner, grid, query, statusLabel, gridView, Nothing, Nothing, String.Empty)
                owner.AddOwnedForm(frm)
                frm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Module
