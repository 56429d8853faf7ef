' Handlers of the batch form that turn each identifier in SelectedItems into one script, combining
' it with a value taken from the form, and run the collected list in a single
' DataAccess2.RunScriptsWithProgressAndSql call while ProgressBar tracks progress. All nine ask
' for confirmation on a Yes/No/Cancel prompt whose default is No, and the seven ValidateAndReport
' handlers first check a lookup editor with GridHelper.ValidateLookUpEdit and stop with an error
' box if it fails. Script text is assembled from CallerVerifier.GetString2 pieces placed around
' the item and a lookup's EditValue. After the run the main form from ServiceRegistry is reloaded
' and re-checked for ContextName, and any exception ends the handler with its message shown
' through GridHelper.ShowTimedAlert.
Partial Public NotInheritable Class BatchProcessForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds each script from _filterText followed by _currentMessage, both form fields rather
    ''' than locals, so after the handler they still hold the last values built.
    ''' </summary>
    Private Sub ApplyAndReportWithLog(aa As Object, as_ As EventArgs)
        Try
            ' Only Yes continues; No is the default button, and Cancel or closing the box ends the
            ' handler with nothing done.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' _filterText is set once before the loop and becomes the same leading text of
                ' every script in this run.
                Me._filterText = CallerVerifier.GetString2(-1143198768)
                Dim scripts As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' Maximum equals the selected item count and Step is 1, so one PerformStep per
                ' item fills the bar; with no items the loop is skipped.
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ' Resetting EditValue to 0 starts the bar empty even if an earlier run left it
                ' full.
                ProgressBar.EditValue = 0

                ' The loop only assembles text; DoEvents inside it lets the bar repaint and lets
                ' other pending events on the form run before the list is complete.
                For I As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()

                    ' DataAccess.IsLocalMode picks between two message layouts; both start with
                    ' the same pieces, placing the trimmed item first and the untrimmed item
                    ' later, each followed by DatabaseLookUp.EditValue.
                    If DataAccess.IsLocalMode Then
                        Me._currentMessage = CallerVerifier.GetString2(-1144044582) & SelectedItems(I).Trim & CallerVerifier.GetString2(-1144066343) & DatabaseLookUp.EditValue & CallerVerifier.GetString2(-1143198870) & CallerVerifier.GetString2(-1143198857) & SelectedItems(I) & CallerVerifier.GetString2(-1143198484) & DatabaseLookUp.EditValue & CallerVerifier.GetString2(-1144245696)
                    Else
                        ' Outside local mode the second part uses different leading text and also
                        ' carries DataAccess.No2 after the second DatabaseLookUp.EditValue, before
                        ' its own closing text.
                        Me._currentMessage = CallerVerifier.GetString2(-1144044582) & SelectedItems(I).Trim & CallerVerifier.GetString2(-1144066343) & DatabaseLookUp.EditValue & CallerVerifier.GetString2(-1143198870) & CallerVerifier.GetString2(-1143198520) & SelectedItems(I) & CallerVerifier.GetString2(-1143198484) & DatabaseLookUp.EditValue & CallerVerifier.GetString2(-1143198617) & DataAccess.No2 & CallerVerifier.GetString2(-1144051193)
                    End If

                    ' Each script is the shared prefix plus this item's message, so the list holds
                    ' exactly one entry per selected item.
                    scripts.Add(Me._filterText & Me._currentMessage)
                Next

                ' An empty selection leaves the list empty and nothing is run, though the main
                ' form below is still refreshed.
                If scripts.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If

                ' The main form's isModified is raised only while ReloadData and
                ' CheckRowsByList(ContextName) run, then lowered; CheckRowsByList comes after the
                ' reload.
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
            End If
        Catch ex As Exception
            ' Any exception from building, running or refreshing lands here and its message is
            ' shown; scripts that already ran are not undone by this handler.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as ApplyAndReportWithLog without the form fields or the local-mode choice:
    ''' each script is a fixed opening, the item, middle text, DatabaseLookUp.EditValue and a
    ''' closing piece.
    ''' </summary>
    Private Sub ApplyAndReport(aa As Object, as_ As EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Dim scripts As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For I As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()

                    ' The item is used untrimmed here, unlike its first position in
                    ' ApplyAndReportWithLog.
                    scripts.Add(CallerVerifier.GetString2(-1143198596) & SelectedItems(I) & CallerVerifier.GetString2(-1143198670) & DatabaseLookUp.EditValue & CallerVerifier.GetString2(-1144100262))

                Next

                If scripts.Count > 0 Then
                    ' The same ProgressBar that tracked building is passed in for the run.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If

                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Checks RecipientLookUp, then builds one script per selected item with the lookup value
    ''' placed before the item, and runs them as a single batch.
    ''' </summary>
    Private Sub ValidateAndReportFirstColumn(aa As Object, as_ As EventArgs)
        Try
            ' GridHelper.ValidateLookUpEdit gates the whole handler: on failure only an error box
            ' with an OK button is shown, and no prompt, progress or script follows.
            If Not GridHelper.ValidateLookUpEdit(RecipientLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                ' Validation happens before the prompt, so a failing lookup never reaches the
                ' confirmation; the prompt uses the same texts as ApplyAndReport.
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    Dim scripts As New List(Of String)
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = SelectedItems.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    For I As Integer = 0 To SelectedItems.Length - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' Order here is lookup value, then item; ValidateAndReportFirstPrefix uses
                        ' the same lookup with the item first and different text pieces, so the
                        ' two handlers produce different scripts.
                        scripts.Add(CallerVerifier.GetString2(-1143198301) & RecipientLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & SelectedItems(I) & CallerVerifier.GetString2(-1144100262))
                    Next

                    ' Scripts run only when at least one item is selected; the refresh of the main
                    ' form below happens either way.
                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If

                    ' The flag is up during ReloadData and CheckRowsByList and down again
                    ' afterwards, even when no script ran.
                    ServiceRegistry.GetMainForm4().isModified = True
                    ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                    ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                    ServiceRegistry.GetMainForm4().isModified = False
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same checks as ValidateAndReportFirstColumn on RecipientLookUp, but each script places the
    ''' selected item before the lookup value.
    ''' </summary>
    Private Sub ValidateAndReportFirstPrefix(aa As Object, as_ As EventArgs)
        Try
            ' Same validation gate as ValidateAndReportFirstColumn, with the same error texts.
            If Not GridHelper.ValidateLookUpEdit(RecipientLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    Dim scripts As New List(Of String)
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = SelectedItems.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    For I As Integer = 0 To SelectedItems.Length - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' The closing piece is the one also used by ApplyAndReport and the column
                        ' variants.
                        scripts.Add(CallerVerifier.GetString2(-1143198315) & SelectedItems(I) & CallerVerifier.GetString2(-1143198427) & RecipientLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                    Next

                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If

                    ServiceRegistry.GetMainForm4().isModified = True
                    ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                    ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                    ServiceRegistry.GetMainForm4().isModified = False
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Validates NotifyLookUp and builds value-then-item scripts, sharing the middle text that
    ''' ValidateAndReportFirstColumn places between value and item.
    ''' </summary>
    Private Sub ValidateAndReportSecondColumn(aa As Object, as_ As EventArgs)
        Try
            ' This NotifyLookUp check is the same gate used by ValidateAndReportSecondPrefix.
            If Not GridHelper.ValidateLookUpEdit(NotifyLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    Dim scripts As New List(Of String)
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = SelectedItems.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    For I As Integer = 0 To SelectedItems.Length - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' Only the opening text and the lookup differ from
                        ' ValidateAndReportFirstColumn; the middle and closing pieces are the
                        ' same.
                        scripts.Add(CallerVerifier.GetString2(-1143198436) & NotifyLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & SelectedItems(I) & CallerVerifier.GetString2(-1144100262))
                    Next

                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If

                    ServiceRegistry.GetMainForm4().isModified = True
                    ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                    ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                    ServiceRegistry.GetMainForm4().isModified = False
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as the other column variants, driven by ScheduleLookUp.
    ''' </summary>
    Private Sub ValidateAndReportThirdColumn(aa As Object, as_ As EventArgs)
        Try
            ' If ScheduleLookUp fails validation the handler stops after the error box.
            If Not GridHelper.ValidateLookUpEdit(ScheduleLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    Dim scripts As New List(Of String)
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = SelectedItems.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    For I As Integer = 0 To SelectedItems.Length - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' ScheduleLookUp's value first, then the item, with the shared middle and
                        ' closing pieces.
                        scripts.Add(CallerVerifier.GetString2(-1143198010) & ScheduleLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & SelectedItems(I) & CallerVerifier.GetString2(-1144100262))
                    Next

                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If

                    ServiceRegistry.GetMainForm4().isModified = True
                    ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                    ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                    ServiceRegistry.GetMainForm4().isModified = False
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape again, driven by ArchiveLookUp; only the opening text of each script differs from
    ''' the other column variants.
    ''' </summary>
    Private Sub ValidateAndReportFourthColumn(aa As Object, as_ As EventArgs)
        Try
            ' ArchiveLookUp failing validation shows the shared error box and ends the handler.
            If Not GridHelper.ValidateLookUpEdit(ArchiveLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    Dim scripts As New List(Of String)
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = SelectedItems.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    For I As Integer = 0 To SelectedItems.Length - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' EditValue is concatenated as the lookup returns it, so its text is
                        ' whatever the editor's value converts to.
                        scripts.Add(CallerVerifier.GetString2(-1143198069) & ArchiveLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & SelectedItems(I) & CallerVerifier.GetString2(-1144100262))
                    Next

                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If

                    ServiceRegistry.GetMainForm4().isModified = True
                    ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                    ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                    ServiceRegistry.GetMainForm4().isModified = False
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape, driven by LogLevelLookUp.
    ''' </summary>
    Private Sub ValidateAndReportFifthColumn(aa As Object, as_ As EventArgs)
        Try
            ' LogLevelLookUp is validated with the same arguments as every other lookup check
            ' here.
            If Not GridHelper.ValidateLookUpEdit(LogLevelLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    Dim scripts As New List(Of String)
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = SelectedItems.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    For I As Integer = 0 To SelectedItems.Length - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' One script per selected item, in SelectedItems order, as in every
                        ' handler in this file.
                        scripts.Add(CallerVerifier.GetString2(-1143198083) & LogLevelLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & SelectedItems(I) & CallerVerifier.GetString2(-1144100262))
                    Next

                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If

                    ServiceRegistry.GetMainForm4().isModified = True
                    ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                    ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                    ServiceRegistry.GetMainForm4().isModified = False
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Item-first counterpart for NotifyLookUp, as ValidateAndReportFirstPrefix is for
    ''' RecipientLookUp, with its own opening and middle text.
    ''' </summary>
    Private Sub ValidateAndReportSecondPrefix(aa As Object, as_ As EventArgs)
        Try
            ' Same NotifyLookUp check as ValidateAndReportSecondColumn.
            If Not GridHelper.ValidateLookUpEdit(NotifyLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    Dim scripts As New List(Of String)
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = SelectedItems.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    For I As Integer = 0 To SelectedItems.Length - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' Item first, then NotifyLookUp.EditValue, followed by the shared closing
                        ' piece.
                        scripts.Add(CallerVerifier.GetString2(-1143198169) & SelectedItems(I) & CallerVerifier.GetString2(-1143197705) & NotifyLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                    Next

                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If

                    ServiceRegistry.GetMainForm4().isModified = True
                    ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                    ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                    ServiceRegistry.GetMainForm4().isModified = False
                End If
            End If
        Catch ex As Exception
            ' Same exception handling as the rest of the file: the message is shown and the
            ' handler ends.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
