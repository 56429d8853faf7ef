' Opens the application's report grids, record editors and text windows, each as a modeless form
' owned by either the given parent form or the form returned by AppHost.AppHost.AppHost(). Most
' report launchers follow the same order: show a WaitForm splash, build a command string from
' CallerVerifier.GetString2 fragments, append a filter from DataAccess.BuildWhereClause, add a
' closing fragment, and pass the result with a 1024 by 728 size to a grid form. When
' DataAccess.IsDirty is True, several launchers switch to a different first fragment. The
' launchers that write the shared DataAccess.ControlTypeName assign it fresh before appending, so
' each form gets only the string built in that call. Failures inside a Try are shown through
' GridHelper.ShowTimedAlert with 10000, and the Finally block either closes the splash or resets
' the cursor.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Friend Module FormLauncher

    ''' <summary>
    ''' Opens a RecordEditorForm25 with True as its first argument, record id 0 and no owner, grid,
    ''' filter, status label or view, so it is not tied to an existing record. The wait cursor is
    ''' shown only while the form is built and attached. Because AddOwnedForm makes parentForm its
    ''' owner, WinForms minimises and closes the editor together with parentForm.
    ''' </summary>
    Public Sub ShowWaitForm(ByVal parentForm As DevExpress.XtraEditors.XtraForm)
        Try
            parentForm.Cursor = Cursors.WaitCursor
            Dim editor As New RecordEditorForm25(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing)
            parentForm.AddOwnedForm(editor)
            editor.Show()
        Catch ex As Exception
            ' A failure in the constructor or in Show is shown as a timed alert rather than passed
            ' to the caller.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Always resets to Arrow, not to whatever cursor the parent had before, and this runs
            ' on the error path as well.
            parentForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Opens an existing record in RecordEditorForm25, with False as its first argument where
    ''' ShowWaitForm passes True. The grid, view, filter and status label go straight to the editor,
    ''' along with the separate Owner form and the ScadPrimaNota flag. parentForm is used only for
    ''' the cursor and for ownership.
    ''' </summary>
    Public Sub ShowGridReport(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal recordId As Integer, ByVal grid As GridControl, ByVal filter As String, ByVal statusLabel As ToolStripLabel,
                         ByVal ScadPrimaNota As Boolean, ByVal Owner As System.Windows.Forms.Form, ByVal view As GridView)
        Try
            parentForm.Cursor = Cursors.WaitCursor
            ' Only a positive id opens the editor. An id of 0 or any negative value shows an error
            ' box instead, so the form never receives an id that cannot name a record.
            If recordId > 0 Then
                Dim Form As New RecordEditorForm25(False, recordId, ScadPrimaNota, Owner, grid, filter, statusLabel, view)
                parentForm.AddOwnedForm(Form)
                Form.Show()
            Else
                ' Both the message and the caption go through TranslationModule.Translate. The
                ' caption fragment is the same one the other error boxes in this module use.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            parentForm.Cursor = Cursors.Arrow
        End Try
    End Sub


    ''' <summary>
    ''' Builds a grid command string in DataAccess.ControlTypeName and shows it in a GridListForm2.
    ''' The command can also include a list read from two settings values. The local recordId stays
    ''' empty unless BuildWhereClause changes it.
    ''' </summary>
    Public Sub ShowReportPreview2(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            Dim recordId As String = String.Empty
            ' The splash is shown before any string work, and the Finally block always closes it,
            ' even when building the string or the form throws.
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim holder As String = String.Empty
            ' The first setting acts as a switch and the second supplies the list. holder is
            ' filled only when the switch is truthy and the list text is not empty. For example, a
            ' list of "4;7;9" becomes "4,7,9".
            If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0) = True Then
                ' Reads the same settings value a second time instead of reusing the value from
                ' the test, so the two reads must agree.
                holder = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            End If

            Dim AdditionalFunction As String = String.Empty

            ' IsDirty picks one of two fragment sets. Both sets embed ColorSchemeIndex three times
            ' in the same positions, and both add the holder section only when holder is not
            ' empty. Any change to the shared parts has to be made in both branches.
            If DataAccess.IsDirty = True Then
                ' IIf evaluates both of its results, which is harmless here because each is plain
                ' concatenation. Its Object result joins the string through &.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143225098) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224877) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224938) & ColorSchemeIndex & CallerVerifier.GetString2(-1143225003) &
                  IIf(holder.Length > 0, CallerVerifier.GetString2(-1143223874) & holder & CallerVerifier.GetString2(-1144155616), String.Empty) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143223955) &
                  CallerVerifier.GetString2(-1143223727) &
                  CallerVerifier.GetString2(-1143223511) &
                  CallerVerifier.GetString2(-1143223139) &
                  CallerVerifier.GetString2(-1143222880) &
                  CallerVerifier.GetString2(-1143223016) &
                  CallerVerifier.GetString2(-1143222709) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143222397) &
                  CallerVerifier.GetString2(-1143222195) &
                  CallerVerifier.GetString2(-1143221948) &
                  CallerVerifier.GetString2(-1143221746) &
                  CallerVerifier.GetString2(-1143221421) &
                  CallerVerifier.GetString2(-1143221186) &
                  CallerVerifier.GetString2(-1143220896) &
                  CallerVerifier.GetString2(-1143220971) &
                  CallerVerifier.GetString2(-1143220685) &
                  CallerVerifier.GetString2(-1143220407) &
                  CallerVerifier.GetString2(-1143220043) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143220170) &
                  CallerVerifier.GetString2(-1143219472) &
                  CallerVerifier.GetString2(-1143219342) &
                  CallerVerifier.GetString2(-1143219093) &
                  CallerVerifier.GetString2(-1143218757) &
                  CallerVerifier.GetString2(-1143218907) &
                  CallerVerifier.GetString2(-1143218578) &
                  CallerVerifier.GetString2(-1143220971) &
                  CallerVerifier.GetString2(-1143218669) &
                  CallerVerifier.GetString2(-1143218390) &
                  CallerVerifier.GetString2(-1143234410) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143234537) &
                  CallerVerifier.GetString2(-1143233907)
            Else
                ' This branch differs from the dirty one from its fourth fragment onward. It has
                ' fewer body fragments, but the same holder handling.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143225098) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224877) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224938) & ColorSchemeIndex & CallerVerifier.GetString2(-1143233941) &
                  IIf(holder.Length > 0, CallerVerifier.GetString2(-1143223874) & holder & CallerVerifier.GetString2(-1144155616), String.Empty) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143232787) &
                  CallerVerifier.GetString2(-1143232708) &
                  CallerVerifier.GetString2(-1143232503) &
                  CallerVerifier.GetString2(-1143232209) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143231900) &
                  CallerVerifier.GetString2(-1143231411) &
                  CallerVerifier.GetString2(-1143231231) &
                  CallerVerifier.GetString2(-1143230944) &
                  CallerVerifier.GetString2(-1143230600) &
                  CallerVerifier.GetString2(-1143230351) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143229956) &
                  CallerVerifier.GetString2(-1143229499) &
                  CallerVerifier.GetString2(-1143229287) &
                  CallerVerifier.GetString2(-1143230944) &
                  CallerVerifier.GetString2(-1143229000) &
                  CallerVerifier.GetString2(-1143228751) &
                  CallerVerifier.GetString2(-1144960889) &
                  CallerVerifier.GetString2(-1143228868) &
                  CallerVerifier.GetString2(-1143228250)
            End If

            ' firstFilter takes precedence, and secondFilter is used only when firstFilter is
            ' empty. Both go through BuildWhereClause with the same flag and the same two
            ' delimiter fragments, so a filter produces the same clause shape whichever parameter
            ' carries it.
            If firstFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                DataAccess.ControlTypeName += CallerVerifier.GetString2(-1144252861) + recordId
            End If

            ' The closing fragment has to come after any filter clause, so this append stays last.
            DataAccess.ControlTypeName += CallerVerifier.GetString2(-1143228297)

            ' The extra-function text is a template. Every occurrence of the placeholder fragment
            ' is replaced by the current ColorSchemeIndex, so an index of 3 puts "3" at each
            ' placeholder.
            AdditionalFunction = CallerVerifier.GetString2(-1143228386)
            AdditionalFunction = AdditionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' GridListForm2 receives the finished ControlTypeName, the caller's sourceName as a
            ' title or source, a fixed 1024 by 728 size, the filled template, a fixed fragment and
            ' nine True flags.
            Dim Scheda As New GridListForm2(DataAccess.ControlTypeName, sourceName, 1024, 728, AdditionalFunction, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
            ' Show rather than ShowDialog keeps the grid modeless. Ownership keeps it with
            ' parentForm when the parent is minimised or closed.
            parentForm.AddOwnedForm(Scheda)
            Scheda.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' CloseForm(False) runs on both the normal path and the error path, so the splash
            ' cannot stay open after a failure.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as ShowReportPreview2 but without the settings list, and uses its own
    ''' fragments before opening a DataGridForm40. Its base string still embeds ColorSchemeIndex
    ''' three times.
    ''' </summary>
    Public Sub ShowDocumentPreview(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            Dim recordId As String = String.Empty
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim AdditionalFunction As String = String.Empty
            ' Only the first and last fragments change with IsDirty. The two ColorSchemeIndex
            ' separators are shared with ShowReportPreview2.
            If DataAccess.IsDirty = True Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143227940) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224877) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224938) & ColorSchemeIndex & CallerVerifier.GetString2(-1143227735)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143239511) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224877) & ColorSchemeIndex & CallerVerifier.GetString2(-1143224938) & ColorSchemeIndex & CallerVerifier.GetString2(-1143239260)
            End If

            ' The filter precedence matches the other launchers: firstFilter first, then
            ' secondFilter.
            If firstFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                DataAccess.ControlTypeName += CallerVerifier.GetString2(-1144252861) + recordId
            End If

            ' The closing fragment is specific to this report and must follow the filter.
            DataAccess.ControlTypeName += CallerVerifier.GetString2(-1143234993)

            AdditionalFunction = CallerVerifier.GetString2(-1143235046)
            AdditionalFunction = AdditionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            ' The same 1024 by 728 size and nine True flags as GridListForm2, but a different form
            ' type.
            Dim Scheda As New DataGridForm40(DataAccess.ControlTypeName, sourceName, 1024, 728, AdditionalFunction, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
            parentForm.AddOwnedForm(Scheda)
            Scheda.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the other preview launchers, except that a gate on MainMenuHelper.SentinelValue
    ''' and CodeChars(7) runs first, and MainMenuHelper.EditionName is inserted throughout the
    ''' command. The result opens in a GridViewerForm5.
    ''' </summary>
    Public Sub ShowLicensedReport(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            ' The error box appears only when both conditions hold: SentinelValue equals 784512
            ' and the eighth entry of CodeChars equals the fragment. When it appears, no splash is
            ' shown and no query is built.
            If MainMenuHelper.SentinelValue = 784512 And CodeChars(7) = CallerVerifier.GetString2(-1144101506) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                ' Exit Sub inside Try still runs the Finally block, so CloseForm is called even
                ' though ShowForm was not.
                Exit Sub
            End If

            Dim recordId As String = String.Empty
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim AdditionalFunction As String = String.Empty
            ' The dirty branch inserts EditionName seven times and the other branch five times.
            ' Each insertion sits between fixed fragments, so the edition text is repeated
            ' throughout the command.
            If DataAccess.IsDirty = True Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143234623) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803097) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803295) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1145009493) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1145023194) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1143444252)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143444453) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803097) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1144803295) & MainMenuHelper.EditionName &
                  CallerVerifier.GetString2(-1143441015)
            End If

            ' Same precedence as the other launchers: firstFilter, then secondFilter.
            If firstFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                DataAccess.ControlTypeName += CallerVerifier.GetString2(-1144252861) + recordId
            End If

            ' The closing fragment is appended after the optional filter.
            DataAccess.ControlTypeName += CallerVerifier.GetString2(-1143440799)

            ' The placeholder is replaced by ColorSchemeIndex, as in the other launchers.
            AdditionalFunction = CallerVerifier.GetString2(-1143440884)
            AdditionalFunction = AdditionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)

            Dim Scheda As New GridViewerForm5(DataAccess.ControlTypeName, sourceName, 1024, 728, AdditionalFunction, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
            parentForm.AddOwnedForm(Scheda)
            Scheda.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a RecordEditorForm5 with fixed fragment arguments, three True flags, no extra object,
    ''' and the caller's two ids, filter and mode passed through unchanged. This method does not
    ''' check the ids; any rule about their ranges belongs to the editor.
    ''' </summary>
    Public Sub ShowEditDialog(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstId As Integer, ByVal secondId As Integer, ByVal filter As String, ByVal mode As Integer)
        Try
            ' Unlike ShowWaitForm, this editor is wrapped in the splash, which the Finally block
            ' closes again.
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim editor As New RecordEditorForm5(CallerVerifier.GetString2(-1143440453), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, firstId, secondId, filter, mode)
            parentForm.AddOwnedForm(editor)
            editor.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the command in the local html variable instead of DataAccess.ControlTypeName, so this
    ''' call leaves the shared property as it was. The result opens in a ResultGridForm.
    ''' </summary>
    Public Sub ShowFormattedReport(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            Dim recordId As String = String.Empty
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim html As String
            Dim additionalFunction As String = String.Empty
            recordId = String.Empty
            ' In the dirty case, AppDataFolderName fills placeholder {0} of a format fragment.
            ' Otherwise it is concatenated between two fragments. Either way the folder name ends
            ' up inside the base text.
            If DataAccess.IsDirty = True Then
                html = String.Format(CallerVerifier.GetString2(-1143440459), DataAccess.AppDataFolderName)
            Else
                html = CallerVerifier.GetString2(-1143439613) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143455231)
            End If
            ' Same filter precedence as the other launchers. html receives whichever clause
            ' applies.
            If firstFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                html += CallerVerifier.GetString2(-1144252861) + recordId
            End If
            ' This closing fragment is also used by ShowListReport, so changing its id affects
            ' both reports.
            html += CallerVerifier.GetString2(-1143454971)
            additionalFunction = CallerVerifier.GetString2(-1143454477)
            additionalFunction = additionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)
            ' ResultGridForm takes ten True flags and four trailing Nothing arguments, unlike the
            ' nine-flag forms used by the ControlTypeName launchers.
            Dim reportForm As New ResultGridForm(html, sourceName, 1024, 728, additionalFunction, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
            parentForm.AddOwnedForm(reportForm)
            reportForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Has no IsDirty branch: a single fragment pair wraps AppDataFolderName before the filter, and
    ''' the result opens in a DataGridForm.
    ''' </summary>
    Public Sub ShowTextReport(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            Dim recordId As String = String.Empty
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim html As String
            Dim additionalFunction As String = String.Empty
            recordId = String.Empty
            ' The folder name goes directly between the fragments, so whatever AppDataFolderName
            ' holds becomes part of the command as written.
            html = CallerVerifier.GetString2(-1143454547) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143453748)
            If firstFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                html += CallerVerifier.GetString2(-1144252861) + recordId
            End If
            ' ShowSummaryReport uses the same closing fragment, and the extra-function fragment
            ' that follows is shared by this report, ShowSummaryReport and ShowListReport.
            html += CallerVerifier.GetString2(-1143453443)
            additionalFunction = CallerVerifier.GetString2(-1143453528)
            additionalFunction = additionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)
            ' Uses the same ten-flag, four-Nothing constructor shape as ResultGridForm.
            Dim reportForm As New DataGridForm(html, sourceName, 1024, 728, additionalFunction, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
            parentForm.AddOwnedForm(reportForm)
            reportForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds its base text from two BuildQualifiedPath results that share the same second
    ''' argument, joined by fixed fragments. It then applies the usual filter and closing steps and
    ''' opens a DataGridForm44.
    ''' </summary>
    Public Sub ShowSummaryReport(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            Dim recordId As String = String.Empty
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim html As String
            Dim additionalFunction As String = String.Empty
            recordId = String.Empty
            ' BuildQualifiedPath is called twice, with a different first fragment each time. Its
            ' results sit between the fixed fragments, so their order in the text follows these
            ' arguments.
            html = CallerVerifier.GetString2(-1143453562) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143026183), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143453432) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143452513), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144051193)
            If firstFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                html += CallerVerifier.GetString2(-1144252861) + recordId
            End If
            ' Shares its closing fragment with ShowTextReport.
            html += CallerVerifier.GetString2(-1143453443)
            additionalFunction = CallerVerifier.GetString2(-1143453528)
            additionalFunction = additionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)
            ' Same constructor shape as the other html-based report forms.
            Dim reportForm As New DataGridForm44(html, sourceName, 1024, 728, additionalFunction, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
            parentForm.AddOwnedForm(reportForm)
            reportForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from a single fixed fragment with no folder, path or colour inserted, then adds the
    ''' filter and closing fragment and opens a DataGridForm26.
    ''' </summary>
    Public Sub ShowListReport(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            Dim recordId As String = String.Empty
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim html As String
            Dim additionalFunction As String = String.Empty
            recordId = String.Empty
            html = CallerVerifier.GetString2(-1143452557)
            If firstFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                html += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                html += CallerVerifier.GetString2(-1144252861) + recordId
            End If
            ' Shares its closing fragment with ShowFormattedReport, not with ShowTextReport.
            html += CallerVerifier.GetString2(-1143454971)
            additionalFunction = CallerVerifier.GetString2(-1143453528)
            additionalFunction = additionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)
            Dim reportForm As New DataGridForm26(html, sourceName, 1024, 728, additionalFunction, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
            parentForm.AddOwnedForm(reportForm)
            reportForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a DocumentEditorForm bound to the given MemoEdit, owned by the application host form
    ''' rather than a caller's form.
    ''' </summary>
    Public Sub ShowMemoEditor(ByVal memo As DevExpress.XtraEditors.MemoEdit)
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            ' A new editor is created only when ActivateOwnedForm returns False for the host and
            ' the given fragment. While it returns True, repeated calls open no second editor.
            If Not ActivateOwnedForm(AppHost.AppHost.AppHost(), CallerVerifier.GetString2(-1144207347)) Then
                ' The memo is the only caller input passed in. The other arguments are empty
                ' strings, zeros, False, Nothing and one fixed fragment.
                Dim editor As New DocumentEditorForm(Nothing, String.Empty, 0, False, memo, String.Empty, String.Empty, CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                AppHost.AppHost.AppHost().AddOwnedForm(editor)
                editor.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The splash was shown on the host form, and this closes it whether or not an editor
            ' was opened.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows text in a modeless SourceViewForm with the given size and title. There is no Try
    ''' block, so a failure in the constructor or in Show reaches the caller.
    ''' </summary>
    Public Sub ShowTextWindow(ByVal text As String, ByVal flag As Boolean, ByVal width As Integer, ByVal height As Integer, ByVal title As String)
        Dim viewer As New SourceViewForm(text, flag, width, height, title)
        AppHost.AppHost.AppHost().AddOwnedForm(viewer)
        viewer.Show()
    End Sub

    ''' <summary>
    ''' Same steps as ShowTextWindow, but opens a PageViewerForm. Failures also reach the caller.
    ''' </summary>
    Public Sub OpenRecordWindow(ByVal text As String, ByVal flag As Boolean, ByVal width As Integer, ByVal height As Integer, ByVal title As String)
        Dim viewer As New PageViewerForm(text, flag, width, height, title)
        AppHost.AppHost.AppHost().AddOwnedForm(viewer)
        viewer.Show()
    End Sub

    ''' <summary>
    ''' Opens a StartupNoticeForm with the given text, owned by the host form. There is no error
    ''' handling.
    ''' </summary>
    Public Sub ShowInfoWindow(ByVal text As String)
        Dim frm As StartupNoticeForm = New StartupNoticeForm(text)
        AppHost.AppHost.AppHost().AddOwnedForm(frm)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens a MessageDialog with the given text and title as a modeless owned form, so the caller
    ''' does not wait for it to close.
    ''' </summary>
    Public Sub ShowTitledWindow(ByVal text As String, ByVal title As String)
        Dim dialog As New MessageDialog(text, title)
        AppHost.AppHost.AppHost().AddOwnedForm(dialog)
        dialog.Show()
    End Sub

    ''' <summary>
    ''' Checks the feature with IsFeatureAllowed(94, ...), builds a command from fragments and
    ''' DataAccess.DefaultBackgroundPath, and opens it in a RecordGridForm51. The settings list is
    ''' added through recordId, not through a separate section.
    ''' </summary>
    Public Sub ShowExportPreview(ByVal parentForm As DevExpress.XtraEditors.XtraForm, ByVal firstFilter As String, ByVal sourceName As String, ByVal secondFilter As String)
        Try
            '**** controllo se è presente la specifica licenza

            If MainMenuHelper.IsFeatureAllowed(94, CallerVerifier.GetString2(-1144247508)) = False Then
                ' The message joins a translated text, a separator fragment and AppHelper.AppInfo.
                ' Only the first part is translated.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143451159)) & CallerVerifier.GetString2(-1143451186) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Unlike the other launchers, recordId can be non-empty here: when the switch setting
            ' is truthy and the list is filled, "4;7" becomes "4,7", wrapped in two fragments.
            Dim recordId As String = String.Empty
            Dim holder As String = String.Empty
            If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0) = True Then
                holder = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                ' The wrapped list is used when both filters are empty, and it is also passed to
                ' BuildWhereClause when a filter is present.
                recordId += CallerVerifier.GetString2(-1143451174) + holder + CallerVerifier.GetString2(-1143451215)
            End If

            ' The splash appears only after the feature check passes and the settings are read.
            SplashScreenManager.ShowForm(parentForm, GetType(WaitForm), True, True, False)
            Dim additionalFunction As String = String.Empty
            ' The two branches differ only in their first fragment. DefaultBackgroundPath is
            ' inserted twelve times in each, so any change to the repeated middle section must be
            ' copied to both.
            If DataAccess.IsDirty = True Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143451294) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144043021) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144043094) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1143450508) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030458) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144029953) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1143450192)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143449351) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144043021) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144043094) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1143450508) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030458) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144029953) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath +
                     CallerVerifier.GetString2(-1143450192)
            End If
            ' With firstFilter and secondFilter empty and a list setting present, the clause
            ' becomes the fragment before recordId followed by the wrapped list.
            If firstFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                DataAccess.ControlTypeName += DataAccess.BuildWhereClause(recordId, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf recordId.Length > 0 Then
                DataAccess.ControlTypeName += CallerVerifier.GetString2(-1144252861) + recordId
            End If
            ' The closing fragment is specific to this report and follows the clause.
            DataAccess.ControlTypeName += CallerVerifier.GetString2(-1143448638)
            additionalFunction = CallerVerifier.GetString2(-1143448646)
            additionalFunction = additionalFunction.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString)
            ' Uses the nine-flag constructor shape with String.Empty where the other
            ' ControlTypeName forms pass a fragment.
            Dim reportForm As New RecordGridForm51(DataAccess.ControlTypeName, sourceName, 1024, 728, additionalFunction, String.Empty, True, True, True, True, True, True, True, True, True)
            parentForm.AddOwnedForm(reportForm)
            reportForm.Show()
        Catch ex As Exception
            ' Unlike the other launchers, the alert text has a fragment placed before the
            ' exception message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143448713) & ex.Message.ToString, 10000)
        Finally
            ' Closes the splash on every path, including the early exit after a failed feature
            ' check.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Module
