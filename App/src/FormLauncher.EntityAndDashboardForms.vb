' Opens the application's entity, report and dashboard windows from a calling form, each as a
' modeless window owned by that form. The list-style openers first build a window title in the
' shared field DataAccess.ControlTypeName: a prefix, then one filter part, then an optional
' suffix. That finished string is handed to the new form's constructor, so the field keeps the
' last title built until the next opener overwrites it. The record openers instead check for a
' positive record id and pass it on. Each opener shows a wait form or a wait cursor while it
' works, reports any exception through GridHelper.ShowTimedAlert, and restores the waiting state
' in Finally.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Module FormLauncher

    ''' <summary>
    ''' Runs only if MainMenuHelper.IsFeatureAllowed(94, "Clân") passes. It then builds the title in
    ''' DataAccess.ControlTypeName and opens a RecordsForm9 owned by ownerForm. Both branches of the
    ''' IsDirty test assign the field, so nothing from an earlier call survives into this title.
    ''' </summary>
    Public Sub OpenReportViewer3(ByVal ownerForm As XtraForm, ByVal primaryValue As String, ByVal sourceName As String, ByVal secondaryValue As String)
        Try
            ' On denial the method warns and leaves before any form is built. Because the Return
            ' sits inside Try, the Finally block's CloseForm still runs even though no wait form
            ' was shown on this path.
            If Not MainMenuHelper.IsFeatureAllowed(94, "Clân") Then
                XtraMessageBox.Show(TranslationModule.Translate("clan") & " " & AppHelper.AppInfo, TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Nothing assigns filter before the branch test below. So when primaryValue and
            ' secondaryValue are both empty, filter.Length is 0 and no filter part is added
            ' between prefix and suffix.
            Dim filter As String = String.Empty
            ' The wait form is parented to ownerForm and stays up until the Finally block closes
            ' it, on success, on error and on the early Return alike.
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143448756)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143447630)
            End If
            ' primaryValue takes precedence: secondaryValue is used only when primaryValue is
            ' empty, and never both. A Nothing argument makes .Length throw a
            ' NullReferenceException, which the Catch turns into a timed alert.
            If primaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, primaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, secondaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & " and " & filter
            End If
            ' The suffix is appended last, after the filter part, so the finished title always
            ' reads prefix, filter part, suffix.
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143462917)
            ' The form receives the finished title string, the 1024 by 728 size and a run of True
            ' flags. It is built after ControlTypeName is complete, so it never sees a partial
            ' title.
            Dim recordsForm As New RecordsForm9(DataAccess.ControlTypeName, sourceName, 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True)
            ' An owned form stays in front of ownerForm and is minimised and closed together with
            ' it. Show is modeless, so this method returns at once and Finally closes the wait
            ' form.
            ownerForm.AddOwnedForm(recordsForm)
            recordsForm.Show()
        Catch ex As Exception
            ' The exception message is shown through GridHelper.ShowTimedAlert with 10000 as its
            ' duration argument. The exception is not rethrown, so callers never see a failure.
            GridHelper.ShowTimedAlert("Eroare: " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OpenLookUpForm(ByVal ownerForm As XtraForm, ByVal repositoryEdit As RepositoryItemSearchLookUpEdit, ByVal lookUpEdit As SearchLookUpEdit)
        Try
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' Opens the data browser in the mode used for lookups: True, record id 0 and no grid,
            ' label or parent. It passes both lookup editors so that window can work with them,
            ' unlike OpenGridDetail, which passes False and a real id.
            Dim browserForm As New DataBrowserForm(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, repositoryEdit, lookUpEdit)
            ownerForm.AddOwnedForm(browserForm)
            browserForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare: " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a DataBrowserForm for one record and hands it the caller's grid, key name, count
    ''' label, parent form and lookup editors. This lets that window work against the caller's grid.
    ''' It refuses a recordId of zero or below.
    ''' </summary>
    Public Sub OpenGridDetail(ByVal ownerForm As XtraForm, ByVal recordId As Integer, ByVal gridControl As GridControl, ByVal keyName As String, ByVal countLabel As ToolStripLabel, ByVal optionFlag As Boolean, ByVal parentForm As Form, ByVal gridView As GridView, ByVal repositoryEdit As RepositoryItemSearchLookUpEdit, ByVal lookUpEdit As SearchLookUpEdit)
        Try
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' Only a positive id opens the window. Zero, the value OpenLookUpForm passes, and
            ' negative ids both fall to the warning.
            If recordId > 0 Then
                Dim browserForm As New DataBrowserForm(False, recordId, optionFlag, parentForm, gridControl, keyName, countLabel, gridView, repositoryEdit, lookUpEdit)
                ownerForm.AddOwnedForm(browserForm)
                browserForm.Show()
            Else
                ' The wait form is closed before the modal message box so the box is not covered
                ' by it. The second CloseForm in Finally then runs on an already closed wait form.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare: " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OpenGridForm(ByVal ownerForm As XtraForm, ByVal gridControl As GridControl, ByVal gridView As GridView, ByVal keyName As String)
        Try
            ' Opens the editor with True and record id 0, with no splash or id check.
            ' OpenGridChildForm calls the same constructor with False and a positive id. The
            ' "Club" text and the grid, view and key name are passed through unchanged in both.
            Dim editorForm As New EntryEditorForm3(True, "Club", 0, gridControl, gridView, keyName)
            ownerForm.AddOwnedForm(editorForm)
            editorForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same editor as OpenGridForm, but for an existing record, so the id must be positive. The
    ''' count label, option flag and parent form are accepted but not passed to the editor.
    ''' </summary>
    Public Sub OpenGridChildForm(ByVal ownerForm As XtraForm, ByVal recordId As Integer, ByVal gridControl As GridControl, ByVal keyName As String, ByVal countLabel As ToolStripLabel, ByVal optionFlag As Boolean, ByVal parentForm As Form, ByVal gridView As GridView)
        Try
            If recordId > 0 Then
                ' Here the wait form is parented to the form returned by AppHost.AppHost.AppHost()
                ' rather than ownerForm. It is shown only on the positive id path.
                SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
                Dim editorForm As New EntryEditorForm3(False, "Club", recordId, gridControl, gridView, keyName)
                ownerForm.AddOwnedForm(editorForm)
                editorForm.Show()
            Else
                ' No wait form is shown on this path, so the message box needs no CloseForm before
                ' it. The one in Finally still runs.
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare: " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a title and opens a DataGridForm3. Unlike OpenReportViewer3, filter holds a fixed
    ''' text, so the third branch can add it. The form also gets a url and a caption text.
    ''' </summary>
    Public Sub OpenChartPreview(ByVal ownerForm As XtraForm, ByVal primaryValue As String, ByVal sourceName As String, ByVal secondaryValue As String)
        Try
            Dim filter As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            Dim url As String = String.Empty
            ' Example: with primaryValue = "" and secondaryValue = "", the third branch appends "
            ' and Dosar funerar" between the prefix and the suffix. When either value is set,
            ' BuildWhereClause receives this same filter text as its first argument.
            filter = "Dosar funerar"
            ' When IsDirty is False the title starts empty, so nothing this module-wide field
            ' still holds from an earlier call carries over.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143463014)
            Else
                DataAccess.ControlTypeName = String.Empty
            End If
            ' As in OpenReportViewer3, primaryValue wins over secondaryValue. The fixed filter
            ' text is appended only when both are empty.
            If primaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, primaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, secondaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & " and " & filter
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143459973)
            url = "https://www.portal.example/cemetery"
            ' Replace swaps any {{user}} placeholder for the text of ColorSchemeIndex. A url
            ' without that placeholder passes through unchanged.
            url = url.Replace("{{user}}", ColorSchemeIndex.ToString)
            ' The form is built only after both the title and the url are final, so it receives
            ' the completed values.
            Dim gridForm As New DataGridForm3(DataAccess.ControlTypeName, sourceName, 1024, 728, url, "tombstone maker", True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            ' Here and in the next two openers, the alert prefixes the message with
            ' "reconstructie" and no separator, so it reads directly into the exception text.
            GridHelper.ShowTimedAlert("reconstructie" & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same build steps as OpenChartPreview, with its own title prefix and url. It opens a
    ''' BarGridForm instead of a DataGridForm3.
    ''' </summary>
    Public Sub OpenGridReport(ByVal ownerForm As XtraForm, ByVal primaryValue As String, ByVal sourceName As String, ByVal secondaryValue As String)
        Try
            Dim filter As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            Dim url As String = String.Empty
            filter = "Dosar funerar"
            ' Same rule as in OpenChartPreview: without IsDirty the title starts empty.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143459703)
            Else
                DataAccess.ControlTypeName = String.Empty
            End If
            If primaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, primaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, secondaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & " and " & filter
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143459973)
            url = "https://www.portal.example/plan-printer"
            url = url.Replace("{{user}}", ColorSchemeIndex.ToString)
            ' Receives the same size, caption and flags as the DataGridForm3 openers. Only the
            ' form type, title prefix and url differ.
            Dim gridForm As New BarGridForm(DataAccess.ControlTypeName, sourceName, 1024, 728, url, "tombstone maker", True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("reconstructie" & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same build steps as OpenChartPreview, including the same DataGridForm3 type and suffix. It
    ''' differs only in its title prefix and url.
    ''' </summary>
    Public Sub OpenChartReport(ByVal ownerForm As XtraForm, ByVal primaryValue As String, ByVal sourceName As String, ByVal secondaryValue As String)
        Try
            Dim filter As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            Dim url As String = String.Empty
            filter = "Dosar funerar"
            ' Same rule as in OpenChartPreview: without IsDirty the title starts empty.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143457162)
            Else
                DataAccess.ControlTypeName = String.Empty
            End If
            If primaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, primaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, secondaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & " and " & filter
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143459973)
            url = "https://www.portal.example/plan-printer-pdf"
            url = url.Replace("{{user}}", ColorSchemeIndex.ToString)
            ' The same form type as OpenChartPreview with a different url, so the url is what
            ' tells these two windows apart.
            Dim gridForm As New DataGridForm3(DataAccess.ControlTypeName, sourceName, 1024, 728, url, "tombstone maker", True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("reconstructie" & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a PaymentEditForm for a positive record id. It uses a wait cursor on ownerForm instead
    ''' of a wait form. The following record openers repeat this pattern with another form type and
    ''' alert text each.
    ''' </summary>
    Public Sub OpenEntityForm(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ' The cursor is set before the id check, so even a rejected id briefly shows the wait
            ' cursor until Finally resets it.
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New PaymentEditForm(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere client" & ex.Message.ToString, 10000)
        Finally
            ' Finally always sets Cursors.Arrow, not whatever cursor ownerForm had before. It runs
            ' on success, on the warning path and after an exception alike.
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening an EntryEditForm for the given id.
    ''' </summary>
    Public Sub OpenEntityDetail(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New EntryEditForm(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere click: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening an ItemEditForm2 for the given id.
    ''' </summary>
    Public Sub OpenEntityEdit(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New ItemEditForm2(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere client website: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening a PaymentEntryForm for the given id.
    ''' </summary>
    Public Sub OpenEntityList(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New PaymentEntryForm(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere cont pantheon: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening a LotEditForm for the given id.
    ''' </summary>
    Public Sub OpenEntityReport(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New LotEditForm(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere cont canal: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Opens a RecordCountsForm for a positive record id. Unlike the cursor-based openers, it shows
    ''' a wait form parented to AppHost.AppHost.AppHost().
    ''' </summary>
    Public Sub OpenEntityView(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ' The wait form appears before the id check, so the invalid id path must close it
            ' itself before warning.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            If recordId > 0 Then
                Dim countsForm As New RecordCountsForm(recordId)
                ownerForm.AddOwnedForm(countsForm)
                countsForm.Show()
            Else
                ' Closing here keeps the modal warning from being hidden behind the wait form.
                ' Finally calls CloseForm again afterwards.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere client zimbru: " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening a RecordEditForm9 for the given id.
    ''' </summary>
    Public Sub OpenEntityHistory(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New RecordEditForm9(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere cont gallery: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening a RecordEditForm6 for the given id.
    ''' </summary>
    Public Sub OpenEntityAudit(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New RecordEditForm6(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere cont wave: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening an EntryForm for the given id.
    ''' </summary>
    Public Sub OpenEntityExport(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New EntryForm(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere client skyvis: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same cursor and id rules as OpenEntityForm, opening a RecordEditForm14 for the given id.
    ''' </summary>
    Public Sub OpenEntityImport(ByVal ownerForm As XtraForm, ByVal recordId As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                Dim editForm As New RecordEditForm14(recordId)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere client sonder: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds a title from a fixed literal prefix with no IsDirty test and no suffix. It then opens
    ''' a RecordListForm8. The alert shows the bare exception message.
    ''' </summary>
    Public Sub OpenDashboard(ByVal ownerForm As XtraForm, ByVal primaryValue As String, ByVal sourceName As String, ByVal secondaryValue As String)
        Try
            Dim filter As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            Dim url As String = String.Empty
            ' Assigning the literal resets the shared field, so no earlier title carries over. The
            ' trailing space keeps the prefix apart from any appended filter part.
            DataAccess.ControlTypeName = "Layout sistem web "
            If primaryValue.Length > 0 Then
                ' filter is never assigned here, so with both values empty the title stays as the
                ' bare prefix.
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, primaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, secondaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & " and " & filter
            End If
            url = "https://www.portal.example/graph-settings.html"
            ' As in the other url openers, only a {{user}} placeholder would change the url.
            ' Otherwise it is passed on unchanged.
            url = url.Replace("{{user}}", ColorSchemeIndex.ToString)
            Dim listForm As New RecordListForm8(DataAccess.ControlTypeName, sourceName, 1024, 728, url, "web title f107d7", True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(listForm)
            listForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as OpenDashboard, with its own prefix. It also appends " [Selectați un client]"
    ''' and opens a RecordGridForm26.
    ''' </summary>
    Public Sub OpenDashboardPage(ByVal ownerForm As XtraForm, ByVal primaryValue As String, ByVal sourceName As String, ByVal secondaryValue As String)
        Try
            Dim filter As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            Dim url As String = String.Empty
            DataAccess.ControlTypeName = "Layout mini-site "
            If primaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, primaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, secondaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & " and " & filter
            End If
            ' The suffix is appended after the filter part. Example: with both values empty and
            ' filter empty, the title is "Layout mini-site " followed by " [Selectați un client]",
            ' so two spaces sit between the parts.
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & " [Selectați un client]"
            url = "https://www.portal.example/official-printer"
            url = url.Replace("{{user}}", ColorSchemeIndex.ToString)
            Dim gridForm As New RecordGridForm26(DataAccess.ControlTypeName, sourceName, 1024, 728, url, "tombstone maker", True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OpenGridEntityChild(ByVal ownerForm As XtraForm, ByVal recordId As Integer, ByVal gridControl As GridControl, ByVal keyName As String, ByVal countLabel As ToolStripLabel, ByVal optionFlag As Boolean, ByVal parentForm As Form, ByVal gridView As GridView)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                ' Opens a RecordEditForm4 with False, "Mini-site" and the positive id, together
                ' with the caller's grid, view and key name. The count label, option flag and
                ' parent form are accepted but not passed on.
                Dim editForm As New RecordEditForm4(False, "Mini-site", recordId, gridControl, gridView, keyName)
                ownerForm.AddOwnedForm(editForm)
                editForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nici un client selectat"), TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Eroare deschidere cont mini-site: " & ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when AppHelper.IsLicenseValid is True. It then builds a title with the fixed
    ''' prefix and suffix and opens a GridForm.
    ''' </summary>
    Public Sub OpenDocumentPreview2(ByVal ownerForm As XtraForm, ByVal primaryValue As String, ByVal sourceName As String, ByVal secondaryValue As String)
        Try
            ' As in OpenReportViewer3, the early Return still passes through Finally, so CloseForm
            ' runs though no wait form was shown.
            If Not AppHelper.IsLicenseValid Then
                XtraMessageBox.Show(TranslationModule.Translate("Aceasta optiune") & " " & AppHelper.AppInfo, TranslationModule.Translate("Avertizment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim filter As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' The literal resets the shared title, so no earlier value carries over. With both
            ' values empty the title is this prefix plus the suffix only.
            DataAccess.ControlTypeName = "Graph settings "
            If primaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, primaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondaryValue.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & DataAccess.BuildWhereClause(filter, secondaryValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf filter.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & " and " & filter
            End If
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & " [Selectați un client]"
            ' This form gets 960 by 700, smaller than the 1024 by 728 the other openers use. Its
            ' url is passed directly, with no Replace step.
            Dim gridForm As New GridForm(DataAccess.ControlTypeName, sourceName, 960, 700, "https://www.portal.example/admin/graph-setting-auto", "tombstone maker", True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Module
