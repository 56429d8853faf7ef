' Opens report, list and entry windows on top of a calling XtraForm, with one public Sub per
' window kind. The report openers share one flow: show the DevExpress wait form, rebuild the
' shared DataAccess.ControlTypeName from CallerVerifier.GetString2 texts, append a
' DataAccess.BuildWhereClause result for keyValue (or else altKeyValue), append closing text, pass
' the whole text to a new form, then add that form as owned, show it modelessly and close the wait
' form in Finally. The lookup openers instead switch ownerForm to a wait cursor, build an entry or
' editor form with either True and 0 or a positive recordId, and reset the cursor in Finally.
' OpenGridData uses the wait form and first lets ActivateOwnedForm handle the request. Every
' opener catches any exception and reports its message through GridHelper.ShowTimedAlert, so no
' error reaches the caller. Each report opener assigns ControlTypeName afresh before appending to
' it, so text from an earlier call never carries into the next one.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Module FormLauncher

    ''' <summary>
    ''' Builds a long multi-segment text into DataAccess.ControlTypeName, filters it by keyValue or
    ''' altKeyValue, and opens it in a RecordsForm6 owned by ownerForm. It differs from
    ''' OpenFullReportViewer only in its first two fixed texts, its closing text, the two text
    ''' arguments of the form and the last constructor flag (False here). The shared segments should
    ''' be edited in both methods together.
    ''' </summary>
    Public Sub OpenReportViewer(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            Dim condition As String = String.Empty
            ' With the DevExpress ShowForm overload, the last argument False means a wait form
            ' that is already open does not raise an exception. The Finally block closes the wait
            ' form whether the rest succeeds or fails.
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' Assignment, not append, resets the shared text before this call builds it. The text
            ' alternates fixed GetString2 pieces with MainMenuHelper.BuildDisplayText calls. Each
            ' call gets two texts, one Feature*Enabled flag and an empty fourth argument. Order
            ' matters because the results are concatenated as they appear. FeatureThreeEnabled is
            ' passed to four of the calls, and FeatureOneEnabled and FeatureFourEnabled to two
            ' each.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143276983) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144148153), MainMenuHelper.FeatureOneEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143276734) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143276779), CallerVerifier.GetString2(-1144333438), MainMenuHelper.FeatureTwoEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143276291) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143276504), CallerVerifier.GetString2(-1144911230), MainMenuHelper.FeatureElevenEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317358), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316990), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317130), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144316609) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1144316162), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1144184595), MainMenuHelper.FeatureFiveEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316326), CallerVerifier.GetString2(-1144315958), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144040915), CallerVerifier.GetString2(-1144181396), MainMenuHelper.FeatureEightEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144315951), CallerVerifier.GetString2(-1144328739), MainMenuHelper.FeatureNineEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143276535) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316300), CallerVerifier.GetString2(-1144328669), MainMenuHelper.FeatureSixEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143276108), CallerVerifier.GetString2(-1143276139), MainMenuHelper.FeatureOneEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143276210)
            ' keyValue takes precedence: altKeyValue is used only when keyValue has zero length. A
            ' Nothing keyValue throws here, and the Catch below shows that error as an alert.
            If keyValue.Length > 0 Then
                ' Both key branches call BuildWhereClause with the same condition, the same True
                ' flag and the same two texts. Only the key differs, so either key produces the
                ' same clause shape.
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                ' This branch is reached only when both keys are empty. Here condition still holds
                ' its initial value, because no BuildWhereClause call ran in this call.
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            ' Closing text is appended on every path, including when no filter was added.
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143275892)
            ' The constructor receives ControlTypeName as it stands now. Any later reassignment by
            ' another opener replaces the shared value but not the string reference already passed
            ' here.
            Dim reportForm As New RecordsForm6(DataAccess.ControlTypeName, formTitle, 1024, 728, CallerVerifier.GetString2(-1143275931), CallerVerifier.GetString2(-1144320058), True, True, True, True, True, True, True, True, True, False)
            ' Making reportForm owned keeps it above ownerForm and ties it to the owner's minimize
            ' and close, as WinForms does for owned forms.
            ownerForm.AddOwnedForm(reportForm)
            ' Show is modeless, so this method returns right away and the Finally closes the wait
            ' form while reportForm stays open.
            reportForm.Show()
        Catch ex As Exception
            ' Any failure, whether building the text, constructing the form or showing it, ends up
            ' here. The message is shown with 10000 as the second argument.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Passing False lets CloseForm run safely even if ShowForm never opened the wait form.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenReportViewer, producing a RecordsForm6 whose last constructor flag is True.
    ''' Its segment list matches OpenReportViewer's except for the first two fixed pieces and the
    ''' closing text before the filter.
    ''' </summary>
    Public Sub OpenFullReportViewer(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            Dim condition As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' Reset-and-build of the shared text: only the opening keys -1143275980 and
            ' -1143275619 and the tail key -1143275694 differ from OpenReportViewer. The
            ' BuildDisplayText segments are the same calls in the same order.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143275980) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144148153), MainMenuHelper.FeatureOneEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143275619) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143276779), CallerVerifier.GetString2(-1144333438), MainMenuHelper.FeatureTwoEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143276291) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143276504), CallerVerifier.GetString2(-1144911230), MainMenuHelper.FeatureElevenEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317358), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316990), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317130), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144316609) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1144316162), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1144184595), MainMenuHelper.FeatureFiveEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316326), CallerVerifier.GetString2(-1144315958), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144040915), CallerVerifier.GetString2(-1144181396), MainMenuHelper.FeatureEightEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144315951), CallerVerifier.GetString2(-1144328739), MainMenuHelper.FeatureNineEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143276535) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316300), CallerVerifier.GetString2(-1144328669), MainMenuHelper.FeatureSixEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143276108), CallerVerifier.GetString2(-1143276139), MainMenuHelper.FeatureOneEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143275694)
            ' Same precedence as the other report openers: keyValue first, then altKeyValue, and
            ' otherwise condition if it has any characters.
            If keyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143275892)
            ' Ten boolean arguments follow the two texts here, as in OpenReportViewer. The forms
            ' built by the other report openers take nine.
            Dim reportForm As New RecordsForm6(DataAccess.ControlTypeName, formTitle, 1024, 728, CallerVerifier.GetString2(-1143290537), CallerVerifier.GetString2(-1144265681), True, True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(reportForm)
            reportForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shorter report opener: the query text is a single GetString2 piece plus the optional filter
    ''' and a closing piece. The result goes to a MainForm11 rather than a RecordsForm6.
    ''' </summary>
    Public Sub OpenReportList(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            Dim condition As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' A single fixed text replaces whatever an earlier opener left in ControlTypeName.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143290163)
            If keyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            ' This closing text differs from the viewers' closing text. Changing it affects only
            ' this list window.
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143289350)
            ' MainForm11 gets the same sixth argument text as OpenReportDetail and
            ' OpenFullReportViewer, key -1144265681. Its fifth argument text matches
            ' OpenReportDetail's.
            Dim listForm As New MainForm11(DataAccess.ControlTypeName, formTitle, 1024, 728, CallerVerifier.GetString2(-1143289416), CallerVerifier.GetString2(-1144265681), True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(listForm)
            listForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same single-piece flow as OpenReportList, but with its own opening and closing texts. The
    ''' result opens in a GridBrowserForm4.
    ''' </summary>
    Public Sub OpenReportDetail(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            Dim condition As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' Overwrites the shared text. The filter appended below therefore joins only this
            ' method's opening piece.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143289498)
            If keyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143288764)
            ' The constructor arguments after the query text are identical to OpenReportList's.
            ' Only the form type and query text differ.
            Dim browserForm As New GridBrowserForm4(DataAccess.ControlTypeName, formTitle, 1024, 728, CallerVerifier.GetString2(-1143289416), CallerVerifier.GetString2(-1144265681), True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(browserForm)
            browserForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an EntryEditorForm2 with True and 0 in its first two arguments and Nothing or empty
    ''' values for the grid context. Only searchLookUp, flag, repositoryLookUp and mode come from
    ''' the caller.
    ''' </summary>
    Public Sub OpenLookUpSearch(ByVal ownerForm As DevExpress.XtraEditors.XtraForm, ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit, ByVal flag As Boolean, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, ByVal mode As Integer)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            ' The text key -1144101327 is the same one OpenLookUpEdit passes to DataEntryForm2 in
            ' that position. The mode parameter is passed straight through, whereas
            ' OpenLookUpSearchGrid always passes 3.
            Dim editorForm As New EntryEditorForm2(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, searchLookUp, CallerVerifier.GetString2(-1144101327), flag, repositoryLookUp, mode)
            ' This form is shown without AddOwnedForm, so unlike the other openers here it is not
            ' an owned form of ownerForm.
            editorForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The cursor is set back to Arrow rather than to whatever it was before, and this
            ' happens even when construction throws.
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Opens a RecordEditorForm15 for recordId unless ActivateOwnedForm reports it has handled the
    ''' request. Only recordId and option reach the new form; the other arguments are not read in
    ''' this method.
    ''' </summary>
    Public Sub OpenGridData(ByVal ownerForm As DevExpress.XtraEditors.XtraForm, ByVal recordId As Integer, ByVal grid As DevExpress.XtraGrid.GridControl, ByVal gridText As String, ByVal statusLabel As System.Windows.Forms.ToolStripLabel, ByVal flag As Boolean, ByVal parentForm As System.Windows.Forms.Form, ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit, ByVal lookUpText As String, ByVal [option] As Boolean)
        Try
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' A new editor is created only on a False result. A True result ends the method
            ' without opening another form.
            If ActivateOwnedForm(ownerForm, CallerVerifier.GetString2(-1143288801)) = False Then
                ' Unlike the lookup openers, recordId is not range-checked here, so zero or
                ' negative ids are passed to RecordEditorForm15 as they are.
                Dim editorForm As New RecordEditorForm15(recordId, True, [option])
                ownerForm.AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
            ' The alert text is a fixed GetString2 prefix followed by the exception message,
            ' unlike the other openers, which show the message alone.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143288351) & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an EntryEditorForm2 for an existing record together with its grid context, or shows an
    ''' error box when recordId is not positive.
    ''' </summary>
    Public Sub OpenLookUpSearchGrid(ByVal ownerForm As DevExpress.XtraEditors.XtraForm, ByVal recordId As Integer, ByVal grid As DevExpress.XtraGrid.GridControl, ByVal gridText As String, ByVal statusLabel As System.Windows.Forms.ToolStripLabel, ByVal flag As Boolean, ByVal parentForm As System.Windows.Forms.Form, ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit, ByVal lookUpText As String, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            ' Zero and negative ids are rejected before any form is built. For example, recordId =
            ' 0 takes the Else branch and shows the message box.
            If recordId > 0 Then
                ' False and recordId take the place of True and 0 used by OpenLookUpSearch. The
                ' caller's grid, gridText, statusLabel, gridView, parentForm and flag are
                ' forwarded. The eleventh argument is fixed at False and the mode argument at 3,
                ' whatever the caller passes.
                Dim editorForm As New EntryEditorForm2(False, recordId, flag, parentForm, grid, gridText, statusLabel, gridView, searchLookUp, lookUpText, False, repositoryLookUp, 3)
                ownerForm.AddOwnedForm(editorForm)
                editorForm.Show()
            Else
                ' Both the message and the caption pass through TranslationModule.Translate. The
                ' same two keys are used by OpenLookUpEditGrid and OpenRepositoryLookUpGrid, so
                ' the three share one error text.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs after either branch and after any exception, so the wait cursor never stays
            ' set.
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Counterpart of OpenLookUpSearch that builds a DataEntryForm2 and does add it as an owned
    ''' form of ownerForm.
    ''' </summary>
    Public Sub OpenLookUpEdit(ByVal ownerForm As DevExpress.XtraEditors.XtraForm, ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            ' The first nine arguments follow the same True, 0, Nothing and empty pattern as
            ' OpenLookUpSearch. The tenth is the same GetString2 text. No flag, repository item or
            ' mode is passed.
            Dim entryForm As New DataEntryForm2(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, searchLookUp, CallerVerifier.GetString2(-1144101327))
            ownerForm.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Existing-record counterpart of OpenLookUpEdit. It forwards the full grid context into a
    ''' DataEntryForm2 when recordId is positive.
    ''' </summary>
    Public Sub OpenLookUpEditGrid(ByVal ownerForm As DevExpress.XtraEditors.XtraForm, ByVal recordId As Integer, ByVal grid As DevExpress.XtraGrid.GridControl, ByVal gridText As String, ByVal statusLabel As System.Windows.Forms.ToolStripLabel, ByVal flag As Boolean, ByVal parentForm As System.Windows.Forms.Form, ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit, ByVal lookUpText As String)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            If recordId > 0 Then
                ' The caller's lookUpText is forwarded here, whereas OpenLookUpEdit always passes
                ' the fixed text.
                Dim entryForm As New DataEntryForm2(False, recordId, flag, parentForm, grid, gridText, statusLabel, gridView, searchLookUp, lookUpText)
                ownerForm.AddOwnedForm(entryForm)
                entryForm.Show()
            Else
                ' This is the same translated error box as in OpenLookUpSearchGrid, shown for
                ' recordId of zero or below.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Single-piece report opener whose result opens in a RecordGridForm9. The filter handling is
    ''' the same as in the other report openers.
    ''' </summary>
    Public Sub OpenReportPreview(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            Dim condition As String = String.Empty
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            ' This opening text and the closing text appended after the filter are specific to
            ' this preview window.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143288449)
            If keyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143287172)
            ' The fifth argument text here, key -1143287255, is used only by this opener.
            Dim gridForm As New RecordGridForm9(DataAccess.ControlTypeName, formTitle, 1024, 728, CallerVerifier.GetString2(-1143287255), CallerVerifier.GetString2(-1144265681), True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a blank DataEntryForm5 with True and 0 in its first two arguments, bound to the
    ''' caller's repository item and search lookup.
    ''' </summary>
    Public Sub OpenRepositoryLookUp(ByVal ownerForm As DevExpress.XtraEditors.XtraForm, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            ' In DataEntryForm5 the repository item comes before the search lookup, the reverse of
            ' the EntryEditorForm2 and DataEntryForm2 argument order.
            Dim entryForm As New DataEntryForm5(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, repositoryLookUp, searchLookUp)
            ownerForm.AddOwnedForm(entryForm)
            entryForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Existing-record version of OpenRepositoryLookUp. It checks recordId before building a
    ''' DataEntryForm5 with the caller's grid context.
    ''' </summary>
    Public Sub OpenRepositoryLookUpGrid(ByVal ownerForm As DevExpress.XtraEditors.XtraForm, ByVal recordId As Integer, ByVal grid As DevExpress.XtraGrid.GridControl, ByVal gridText As String, ByVal statusLabel As System.Windows.Forms.ToolStripLabel, ByVal flag As Boolean, ByVal parentForm As System.Windows.Forms.Form, ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit)
        Try
            ownerForm.Cursor = Cursors.WaitCursor
            ' The same positive-id rule as the other grid lookup openers applies: an id of 0 or
            ' below shows the translated error box instead.
            If recordId > 0 Then
                ' The repository item and search lookup are again passed in repository-first
                ' order, matching OpenRepositoryLookUp.
                Dim entryForm As New DataEntryForm5(False, recordId, flag, parentForm, grid, gridText, statusLabel, gridView, repositoryLookUp, searchLookUp)
                ownerForm.AddOwnedForm(entryForm)
                entryForm.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ownerForm.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Report opener whose condition starts from a GetString2 text instead of an empty string. When
    ''' both keys are empty, that text can still be appended through the third branch.
    ''' </summary>
    Public Sub OpenReportPrint(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            ' Because condition may be non-empty here, it is also passed into BuildWhereClause
            ' when a key is given. This is the same pattern as in both template openers.
            Dim condition As String = CallerVerifier.GetString2(-1143286791)
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143286847)
            If keyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143286768)
            ' ResultsForm gets String.Empty as its sixth argument, where the other report forms
            ' receive a GetString2 text.
            Dim resultsForm As New ResultsForm(DataAccess.ControlTypeName, formTitle, 1024, 728, CallerVerifier.GetString2(-1143286363), String.Empty, True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(resultsForm)
            resultsForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a query text that varies with DatabaseHelper.ServerType and with CodeChars(2) and
    ''' CodeChars(7). It also builds a separate column text with precision values filled in, and
    ''' opens both in a RecordGridForm52.
    ''' </summary>
    Public Sub OpenReportTemplate(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            ' Uses the same starting condition key as OpenReportPrint and OpenReportTemplateAlt.
            Dim condition As String = CallerVerifier.GetString2(-1143286791)
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            Dim columnText As String = String.Empty
            ' IIf is a function, so both of its alternatives, including the nested IIf and all
            ' their GetString2 calls, are evaluated before one is chosen. The result is an Object
            ' joined with &. ServerType = 1 selects the first text of each pair. When CodeChars(2)
            ' equals the compared text, an extra middle segment is inserted; otherwise that
            ' position adds nothing.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143286396) & IIf(DatabaseHelper.ServerType = 1, CallerVerifier.GetString2(-1144234313), CallerVerifier.GetString2(-1144249795)) &
                CallerVerifier.GetString2(-1143286408) &
                IIf(CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1143286069) & IIf(DatabaseHelper.ServerType = 1, CallerVerifier.GetString2(-1144249874), CallerVerifier.GetString2(-1144247675)) & CallerVerifier.GetString2(-1143286053), String.Empty) &
                CallerVerifier.GetString2(-1143286092) &
                IIf(CodeChars(7) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1145007570)) &
                CallerVerifier.GetString2(-1143286185) & CallerVerifier.GetString2(-1143285957) & CallerVerifier.GetString2(-1143285668) & CallerVerifier.GetString2(-1143285423) & CallerVerifier.GetString2(-1143285128)
            ' Filtering follows the fixed query text, so any text inserted by the CodeChars(2)
            ' test comes before the clause from BuildWhereClause.
            If keyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            ' The closing key -1143284786 is shared with OpenReportTemplateAlt. Editing it changes
            ' both template windows.
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143284786)
            ' The column text gains an extra middle piece under the same CodeChars(2) test used in
            ' the query. This keeps the optional column in step with the optional query segment.
            columnText = CallerVerifier.GetString2(-1143284830) & IIf(CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144320469), String.Empty) & CallerVerifier.GetString2(-1143284815)
            ' Each occurrence of the placeholder text is replaced by DiscountPrecision's string
            ' form. For example, with DiscountPrecision = 2 every occurrence becomes "2".
            columnText = columnText.Replace(CallerVerifier.GetString2(-1144129057), DiscountPrecision.ToString())
            ' The quantity placeholder is replaced after the discount one, in the same way, using
            ' QuantityPrecision.ToString().
            columnText = columnText.Replace(CallerVerifier.GetString2(-1144074046), QuantityPrecision.ToString())
            ' The built columnText, not a fixed text, fills the fifth argument. This is the only
            ' place the precision values reach the form.
            Dim gridForm As New RecordGridForm52(DataAccess.ControlTypeName, formTitle, 1024, 728, columnText, CallerVerifier.GetString2(-1144320058), True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Variant of OpenReportTemplate with different fixed pieces, MainMenuHelper.EditionName
    ''' spliced raw into the query text, a different opening column piece and a different sixth form
    ''' argument.
    ''' </summary>
    Public Sub OpenReportTemplateAlt(ownerForm As DevExpress.XtraEditors.XtraForm, keyValue As String, formTitle As String, altKeyValue As String)
        Try
            Dim condition As String = CallerVerifier.GetString2(-1143286791)
            SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
            Dim columnText As String = String.Empty
            ' The same IIf rules apply as in OpenReportTemplate: both alternatives are evaluated,
            ' and ServerType = 1 picks the first text. EditionName is concatenated as it is, so
            ' its content becomes part of the query text. The ten fixed pieces after it are
            ' appended in the order written.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143284955) & IIf(DatabaseHelper.ServerType = 1, CallerVerifier.GetString2(-1144234313), CallerVerifier.GetString2(-1144249795)) &
                CallerVerifier.GetString2(-1143284967) &
                IIf(CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1143286069) & IIf(DatabaseHelper.ServerType = 1, CallerVerifier.GetString2(-1144249874), CallerVerifier.GetString2(-1144247675)) & CallerVerifier.GetString2(-1143284654), String.Empty) &
                CallerVerifier.GetString2(-1143284733) &
                IIf(CodeChars(7) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1145007570)) &
                CallerVerifier.GetString2(-1143284312) & MainMenuHelper.EditionName &
                CallerVerifier.GetString2(-1143284445) & CallerVerifier.GetString2(-1143284470) & CallerVerifier.GetString2(-1143283743) & CallerVerifier.GetString2(-1143283956) &
                CallerVerifier.GetString2(-1143300056) & CallerVerifier.GetString2(-1143299446) & CallerVerifier.GetString2(-1143299147) & CallerVerifier.GetString2(-1143298924) &
                CallerVerifier.GetString2(-1143298072) & CallerVerifier.GetString2(-1143298227)
            If keyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, keyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf altKeyValue.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(condition, altKeyValue, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf condition.Length > 0 Then
                DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & condition
            End If
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143284786)
            ' Only the opening piece differs from OpenReportTemplate's column text. The optional
            ' middle piece and the tail key -1143284815 are the same, so both precision
            ' replacements below still apply.
            columnText = CallerVerifier.GetString2(-1143297705) & IIf(CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144320469), String.Empty) & CallerVerifier.GetString2(-1143284815)
            columnText = columnText.Replace(CallerVerifier.GetString2(-1144129057), DiscountPrecision.ToString())
            columnText = columnText.Replace(CallerVerifier.GetString2(-1144074046), QuantityPrecision.ToString())
            ' The sixth argument key -1143297733 is used only by this opener. Otherwise the call
            ' matches OpenReportTemplate's RecordGridForm52 construction.
            Dim gridForm As New RecordGridForm52(DataAccess.ControlTypeName, formTitle, 1024, 728, columnText, CallerVerifier.GetString2(-1143297733), True, True, True, True, True, True, True, True, True)
            ownerForm.AddOwnedForm(gridForm)
            gridForm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Module
