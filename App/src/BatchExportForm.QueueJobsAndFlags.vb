' Builds text statements from this form's lookups, text boxes and check boxes and runs them
' against the data layer, then refreshes the registered RecordsForm6 view. Nearly every statement
' follows one pattern: a fixed prefix, a fragment chosen by DataAccess.IsLocalMode, a
' field-specific fragment and value, then _sessionTag and a closing fragment. Single-statement
' handlers store the text in _commandText and hand it to SendReport, which confirms, executes
' locally or remotely and shows any error. The queue handlers build a List(Of String) instead and
' pass it to DataAccess2.RunScriptsWithProgressAndSql. Each handler writes _filterText and
' _commandText before reading them, so values left by earlier clicks are not reused.
Imports DevExpress.XtraEditors

Partial Public Class BatchExportForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Validates TargetLookup before anything else, so an invalid selection stops with an error and
    ''' the user is never asked to confirm.
    ''' </summary>
    Private Sub ProcessSelectedItem(sender As Object, e As System.EventArgs)
        ' The colon keeps Exit Sub inside the single-line If, so the handler stops only when
        ' validation fails.
        If Not GridHelper.ValidateLookUpEdit(TargetLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        ' _filterText is set only after validation has passed, so EditValue is not read from an
        ' invalid lookup here.
        _filterText = TargetLookup.EditValue.ToString()
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993419) & _filterText & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        ' SendReport asks for confirmation itself, so validation happens first and the prompt
        ' second.
        SendReport(_commandText)
    End Sub

    ''' <summary>
    ''' Unlike ProcessSelectedItem, an invalid ScheduleLookup does not stop this handler; a fixed
    ''' fallback string takes the place of the selection.
    ''' </summary>
    Private Sub QueueSelectedPagesJob(sender As Object, e As System.EventArgs)
        ' The fallback is set when validation fails and the selected value otherwise, so
        ' _filterText always holds text before the statements are built.
        If Not GridHelper.ValidateLookUpEdit(ScheduleLookup, String.Empty, False, False) Then _filterText = CallerVerifier.GetString2(-1144129202) Else _filterText = ScheduleLookup.EditValue.ToString()
        ' Only Yes continues; No, Cancel and closing the dialog all skip the work, and Button2
        ' (No) is the default. The prompt shows _pendingItems.Length, so for 12 pending items it
        ' shows 12.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143634625)), _pendingItems.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                Dim mylist As List(Of String) = New List(Of String)
                ' The first statement follows the shared pattern, with ScheduleLookup's value
                ' placed between the field fragment and the session fragment.
                mylist.Add(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143634336) & _filterText & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
                ' The second statement uses its own prefix but the same _filterText and
                ' _sessionTag, so both statements in the batch refer to the same selection and
                ' session.
                mylist.Add(CallerVerifier.GetString2(-1143634353) & _filterText & CallerVerifier.GetString2(-1143634381) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
                ' Both statements are passed together in one RunScriptsWithProgressAndSql call
                ' rather than through SendReport, which takes a single string.
                DataAccess2.RunScriptsWithProgressAndSql(Me, mylist, 300, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                ' The refresh is inside the Try, so it runs only if the batch call returned
                ' without throwing.
                If Not ServiceRegistry.GetRecordsForm6() Is Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            Catch ex As Exception
                ' Exceptions from building or running the batch are shown here and not rethrown,
                ' so the form stays open.
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Same flow as QueueSelectedPagesJob, but it reads StatusLookup and uses different field and
    ''' second-statement fragments. Changes to one usually need matching changes in the other.
    ''' </summary>
    Private Sub QueueSelectedPagesJobWithSource(sender As Object, e As System.EventArgs)
        ' An invalid StatusLookup falls back to the same fixed string that QueueSelectedPagesJob
        ' uses.
        If Not GridHelper.ValidateLookUpEdit(StatusLookup, String.Empty, False, False) Then _filterText = CallerVerifier.GetString2(-1144129202) Else _filterText = StatusLookup.EditValue.ToString()
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143634625)), _pendingItems.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                Dim mylist As List(Of String) = New List(Of String)
                mylist.Add(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993592) & _filterText & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
                ' The second statement reuses the closing fragment of the other queue handler, so
                ' the two batches differ only in prefix and source control.
                mylist.Add(CallerVerifier.GetString2(-1143634401) & _filterText & CallerVerifier.GetString2(-1143634381) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
                DataAccess2.RunScriptsWithProgressAndSql(Me, mylist, 300, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                If Not ServiceRegistry.GetRecordsForm6() Is Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The four Report*Flag handlers that follow differ only in the field fragment and the lookup
    ''' they read. None of them validates its lookup first.
    ''' </summary>
    Private Sub ReportFirstFlag(sender As Object, e As System.EventArgs)
        ' GetLookUpEditText supplies the lookup's value as text, with no escaping applied here.
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993413) & GridHelper.GetLookUpEditText(EncodingLookup, False) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub

    ''' <summary>
    ''' Reads ModeLookup; otherwise identical to ReportFirstFlag.
    ''' </summary>
    Private Sub ReportSecondFlag(sender As Object, e As System.EventArgs)
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143633982) & GridHelper.GetLookUpEditText(ModeLookup, False) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub

    ''' <summary>
    ''' Reads sizeLookUp with its own field fragment.
    ''' </summary>
    Private Sub ReportThirdFlag(sender As Object, e As System.EventArgs)
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627090) & GridHelper.GetLookUpEditText(sizeLookUp, False) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub


    ''' <summary>
    ''' Reads outputLookUp with its own field fragment.
    ''' </summary>
    Private Sub ReportFourthFlag(sender As Object, e As System.EventArgs)
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993481) & GridHelper.GetLookUpEditText(outputLookUp, False) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub


    ''' <summary>
    ''' Confirms and runs its statement directly instead of calling SendReport. It repeats
    ''' SendReport's execute, refresh and error steps, so changes there may need to be mirrored
    ''' here.
    ''' </summary>
    Private Sub ApplyEditedValue(sender As Object, e As System.EventArgs)
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143634625)), _pendingItems.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' The comparison sits inside the Try, so a value that cannot be compared with 0 is
                ' reported through the error box rather than escaping the handler.
                If NameTextBox.EditValue = 0 Then
                    ' When NameTextBox is 0, the header part is DefaultBackgroundPath plus a fixed
                    ' suffix with no name value. PathTextBox text goes through EscapeQuotes before
                    ' it is appended.
                    _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143633962) & AppHelper.EscapeQuotes(PathTextBox.Text) & CallerVerifier.GetString2(-1143165451) & If(HasHeaderCheck.Checked, DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143633986), String.Empty) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
                ElseIf DataAccess.IsLocalMode Then
                    ' For a non-zero value in local mode, NameTextBox.EditValue is placed between
                    ' two local-mode fragments after DefaultBackgroundPath.
                    _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143633962) & AppHelper.EscapeQuotes(PathTextBox.Text) & CallerVerifier.GetString2(-1143165451) & If(HasHeaderCheck.Checked, DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143634035) & NameTextBox.EditValue & CallerVerifier.GetString2(-1143634026), String.Empty) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
                Else
                    ' The remote form uses a different pair of fragments around the value. When
                    ' HasHeaderCheck is unchecked, all three branches add an empty header part and
                    ' so produce the same text.
                    _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143633962) & AppHelper.EscapeQuotes(PathTextBox.Text) & CallerVerifier.GetString2(-1143165451) & If(HasHeaderCheck.Checked, DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143634103) & NameTextBox.EditValue & CallerVerifier.GetString2(-1143634086), String.Empty) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
                End If

                ' The same local/remote split as SendReport: local mode uses the shared
                ' DataAccess.Connection, remote mode goes through DataAccess2.
                If DataAccess.IsLocalMode Then
                    DataAccess.ExecuteNonQueryReport(_commandText, DataAccess.Connection, 100, True, True)
                Else
                    DataAccess2.ExecuteWithStatus(_commandText, 100, True, True, True)
                End If
                If Not ServiceRegistry.GetRecordsForm6() Is Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If


    End Sub


    ''' <summary>
    ''' Queues one statement built from LogTextBox. Its shape is chosen by LogCheck.
    ''' </summary>
    Private Sub QueueTextBatchJob(sender As Object, e As System.EventArgs)

        ' Only a completely empty box skips EscapeQuotes; text made only of spaces is still
        ' escaped and used as the filter.
        If LogTextBox.Text = String.Empty Then
            _filterText = String.Empty
        Else
            _filterText = AppHelper.EscapeQuotes(LogTextBox.Text)
        End If

        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143634625)), _pendingItems.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                Dim mylist As List(Of String) = New List(Of String)
                ' When checked, the statement is extended with a BuildQualifiedPath fragment. Both
                ' forms share the same prefix, filter and session tag. LogCheck also drives
                ' QueueAlternateTextBatchJob.
                If LogCheck.Checked Then
                    mylist.Add(CallerVerifier.GetString2(-1143634125) & _filterText & CallerVerifier.GetString2(-1143633684) & _sessionTag.ToString & CallerVerifier.GetString2(-1143595764) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142993681), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143633713))
                Else
                    mylist.Add(CallerVerifier.GetString2(-1143634125) & _filterText & CallerVerifier.GetString2(-1143633684) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
                End If
                ' The list always holds exactly one statement here, but the batch runner is used
                ' so the call matches the other queue handlers.
                DataAccess2.RunScriptsWithProgressAndSql(Me, mylist, 300, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                If Not ServiceRegistry.GetRecordsForm6() Is Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirrors QueueTextBatchJob with LimitTextBox and a different statement prefix. The two must
    ''' be kept in step when LogCheck's handling changes.
    ''' </summary>
    Private Sub QueueAlternateTextBatchJob(sender As Object, e As System.EventArgs)
        ' The empty-box rule matches QueueTextBatchJob: empty gives an empty filter; anything else
        ' is escaped.
        If LimitTextBox.Text = String.Empty Then
            _filterText = String.Empty
        Else
            _filterText = AppHelper.EscapeQuotes(LimitTextBox.Text)
        End If
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143634625)), _pendingItems.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                Dim mylist As List(Of String) = New List(Of String)


                ' This reads the same LogCheck that QueueTextBatchJob reads, not a control of
                ' its own.
                If LogCheck.Checked Then
                    ' The checked form adds the same closing fragment as QueueTextBatchJob, but
                    ' builds its qualified path from a different first argument.
                    mylist.Add(CallerVerifier.GetString2(-1143633701) & _filterText & CallerVerifier.GetString2(-1143633684) & _sessionTag.ToString & CallerVerifier.GetString2(-1143595764) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142993704), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143633713))
                Else
                    mylist.Add(CallerVerifier.GetString2(-1143633701) & _filterText & CallerVerifier.GetString2(-1143633684) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
                End If
                ' No refresh happens if this call throws, because the next line is skipped and
                ' control goes to the Catch.
                DataAccess2.RunScriptsWithProgressAndSql(Me, mylist, 300, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)


                If Not ServiceRegistry.GetRecordsForm6() Is Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes a yes/no value taken from AutoSaveCheck; the value comes from DataAccess.Yes2 or
    ''' DataAccess.No2, not from text the user typed.
    ''' </summary>
    Private Sub BuildCheckedOptionReport(sender As Object, e As System.EventArgs)
        ' IIf chooses between the two DataAccess values based only on the check box state.
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143624210) & IIf(AutoSaveCheck.Checked, DataAccess.Yes2, DataAccess.No2) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub


    ''' <summary>
    ''' Same queue flow as the two text batch jobs, but its filter comes from sizeTextEdit and its
    ''' statement shape from sizeCheckEdit.
    ''' </summary>
    Private Sub QueueCheckedTextBatchJob(sender As Object, e As System.EventArgs)
        ' Empty text gives an empty filter without calling EscapeQuotes.
        If sizeTextEdit.Text = String.Empty Then
            _filterText = String.Empty
        Else
            _filterText = AppHelper.EscapeQuotes(sizeTextEdit.Text)
        End If
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143634625)), _pendingItems.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                Dim mylist As List(Of String) = New List(Of String)
                ' Unlike the two text batch jobs, this handler is driven by sizeCheckEdit.
                If sizeCheckEdit.Checked Then
                    ' The checked form appends a BuildQualifiedPath fragment built with its own
                    ' first argument and the shared second argument and closing fragment.
                    mylist.Add(CallerVerifier.GetString2(-1143633853) & _filterText & CallerVerifier.GetString2(-1143633888) & _sessionTag.ToString & CallerVerifier.GetString2(-1143595764) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996912), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143633713))
                Else
                    mylist.Add(CallerVerifier.GetString2(-1143633853) & _filterText & CallerVerifier.GetString2(-1143633888) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262))
                End If
                ' As in the other queue handlers, the one-item list is run through the batch
                ' runner with the same fixed arguments.
                DataAccess2.RunScriptsWithProgressAndSql(Me, mylist, 300, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                If Not ServiceRegistry.GetRecordsForm6() Is Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The only Report handler here that passes True to GetLookUpEditText; every other call in this
    ''' file passes False.
    ''' </summary>
    Private Sub ReportOptionalFlag(sender As Object, e As System.EventArgs)
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143633912) & GridHelper.GetLookUpEditText(TieneProgramma, True) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub


    ''' <summary>
    ''' Shared tail for the single-statement handlers. It shows the same confirmation prompt as the
    ''' queue jobs, then executes sqlText through the local or remote path.
    ''' </summary>
    Private Sub SendReport(sqlText As String)
        ' Any answer except Yes returns before the Try, so nothing is executed and no refresh
        ' happens.
        If Not XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143634625)), _pendingItems.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub
        Try
            ' Local mode runs the statement on the shared DataAccess.Connection; otherwise
            ' DataAccess2 runs it. Both calls use the same numeric and flag arguments.
            If DataAccess.IsLocalMode Then
                DataAccess.ExecuteNonQueryReport(sqlText, DataAccess.Connection, 100, True, True)
            Else
                DataAccess2.ExecuteWithStatus(sqlText, 100, True, True, True)
            End If
            ' The detail view is refreshed only when the RecordsForm6 slot is registered. Because this is inside
            ' the Try, a failed statement skips the refresh.
            If Not ServiceRegistry.GetRecordsForm6() Is Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
        Catch ex As Exception
            ' The error box uses the same translated title as the validation error in
            ' ProcessSelectedItem.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Unlike the other handlers, this builds no statement and asks for no confirmation; it only
    ''' opens the lookup dialog bound to extraSecondLookUp.
    ''' </summary>
    Private Sub OpenLookupDialog(sender As Object, e As System.EventArgs)

        ' A DBNull selection is sent to the dialog as "0". extraSecondLookUp is the same control that
        ' ReportSixthFlag later reads.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143633778)), CallerVerifier.GetString2(-1143664209), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144265982)), extraSecondLookUp, 350, 600, CStr(IIf(IsDBNull(extraSecondLookUp.EditValue), 0, extraSecondLookUp.EditValue)), Nothing, 37)

    End Sub

    ''' <summary>
    ''' Reads ThresholdLookup with its own field fragment and no prior validation.
    ''' </summary>
    Private Sub ReportFifthFlag(sender As Object, e As System.EventArgs)
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993495) & GridHelper.GetLookUpEditText(ThresholdLookup, False) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub


    ''' <summary>
    ''' Unlike OpenLookupDialog, a DBNull value is not mapped to "0" here; the text comes straight
    ''' from GetLookUpEditText.
    ''' </summary>
    Private Sub ReportSixthFlag(sender As Object, e As System.EventArgs)
        ' This reads extraSecondLookUp, the control handed to OpenLookupDialog, so the value written
        ' is whatever that control holds when clicked.
        _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143633805) & GridHelper.GetLookUpEditText(extraSecondLookUp, False) & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString & CallerVerifier.GetString2(-1144100262)
        SendReport(_commandText)
    End Sub

End Class
