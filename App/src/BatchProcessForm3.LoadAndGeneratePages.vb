' Sets up a batch form from the comma-separated ContextName and turns each listed item into one
' script string. On load, the list is split into SelectedItems. The lookups are then bound and
' given starting values, the numeric boxes get masks and the date boxes are set, and finally the
' form is translated. GeneratePages reads the mode picked in ServerLookUp through GetSelectedMode
' and asks for confirmation. It builds one string per item, with a target that depends on
' AutoSaveCheck, and runs them with the progress bar. It then has the main form reload and
' re-check the same items, while isGenerating keeps a second run from overlapping the first.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchProcessForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These are declared WithEvents so that methods in this class can attach to their events with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents footerTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents footerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents footerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerVisibleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents footerLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents footerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents footerBoldCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerItalicCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerUnderlineCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerStrikeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerWrapCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerShrinkCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents footerTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents footerTextLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents themeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents themeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents themeDarkCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents themeApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents themeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents themeResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents themeAccentCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents themeSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents themeCancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents themeOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents logClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents logDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents logDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents logLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents logLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Set while GeneratePages is running and cleared in its Finally block, so a second call made
    ''' during Application.DoEvents returns at once instead of starting a nested run.
    ''' </summary>
    Private isGenerating As Boolean

    ''' <summary>
    ''' Runs on the form's Load event. Each step is inside one Try, so a failure in one binding
    ''' skips every later binding and default, but translation still happens in Finally.
    ''' </summary>
    Private Sub ApplySplitResult(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' For ContextName "5,8,13", SelectedItems holds three items, so the tab caption below
            ' shows 3. An empty ContextName still splits into one empty item, giving a count of 1.
            SelectedItems = ContextName.Split(",")

            NoteMemo.Text = ContextName
            AdvancedTabPage.Text = CallerVerifier.GetString2(-1143201190) + SelectedItems.Length.ToString + CallerVerifier.GetString2(-1144100262)
            ' The Tag is built from fixed pieces with translated labels between them, so the list
            ' text follows the current language. The same Tag is then passed to BindLookUpFromFile
            ' as its source, so the control keeps the text it was bound from.
            ServerLookUp.Tag = CallerVerifier.GetString2(-1144310755) + TranslationModule.Translate(CallerVerifier.GetString2(-1144234368)) + CallerVerifier.GetString2(-1143201231) + TranslationModule.Translate(CallerVerifier.GetString2(-1144234286)) + CallerVerifier.GetString2(-1144310401) + TranslationModule.Translate(CallerVerifier.GetString2(-1144235974)) + CallerVerifier.GetString2(-1144310472) + TranslationModule.Translate(CallerVerifier.GetString2(-1144234632)) + CallerVerifier.GetString2(-1144310041) + TranslationModule.Translate(CallerVerifier.GetString2(-1143200814)) + CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(ServerLookUp, ServerLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144462122), String.Empty, False, 12)
            ' Zero is the first case in GetSelectedMode, so a mode is selected from the start
            ' without any user choice.
            ServerLookUp.EditValue = 0
            logLookup.Tag = CallerVerifier.GetString2(-1144310755) + TranslationModule.Translate(CallerVerifier.GetString2(-1144235910)) + CallerVerifier.GetString2(-1143201231) + TranslationModule.Translate(CallerVerifier.GetString2(-1144236795)) + CallerVerifier.GetString2(-1144310401) + TranslationModule.Translate(CallerVerifier.GetString2(-1144236331)) + CallerVerifier.GetString2(-1144944424)
            GridHelper.BindLookUpFromFile(logLookup, logLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144462122), String.Empty, False, 12)
            logLookup.EditValue = 0
            footerTextLookup.Tag = CallerVerifier.GetString2(-1144310755) + TranslationModule.Translate(CallerVerifier.GetString2(-1143200879)) + CallerVerifier.GetString2(-1143201231) + TranslationModule.Translate(CallerVerifier.GetString2(-1143200908)) + CallerVerifier.GetString2(-1144944424)
            GridHelper.BindLookUpFromFile(footerTextLookup, footerTextLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144462122), String.Empty, False, 12)
            footerTextLookup.EditValue = 0
            TitleText.Text = DatabaseHelper.DateIn
            ' Unlike the other lookups, this one is bound to the table returned by
            ' RemoteSync.LoadSortedTree rather than to a Tag source, and no starting value is set
            ' for it.
            GridHelper.BindLookUpTable(DatabaseLookUp, RemoteSync.LoadSortedTree(CallerVerifier.GetString2(-1143200963), String.Empty), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1143200963), CallerVerifier.GetString2(-1143201004), False, 12)

            RecipientLookUp.Tag = CallerVerifier.GetString2(-1143200513)
            GridHelper.BindLookUpFromFile(RecipientLookUp, RecipientLookUp.Tag, CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234449), String.Empty, False, 12)
            ScheduleLookUp.Tag = CallerVerifier.GetString2(-1143200688)
            GridHelper.BindLookUpFromFile(ScheduleLookUp, ScheduleLookUp.Tag, CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144250315), String.Empty, False, 12)
            NotifyLookUp.Tag = CallerVerifier.GetString2(-1143200369)
            GridHelper.BindLookUpFromFile(NotifyLookUp, NotifyLookUp.Tag, CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144250215), String.Empty, False, 12)
            ArchiveLookUp.Tag = CallerVerifier.GetString2(-1143200082)
            GridHelper.BindLookUpFromFile(ArchiveLookUp, ArchiveLookUp.Tag, CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234129), String.Empty, False, 12)
            LogLevelLookUp.Tag = CallerVerifier.GetString2(-1143199771)
            GridHelper.BindLookUpFromFile(LogLevelLookUp, LogLevelLookUp.Tag, CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234034), String.Empty, False, 12)
            ProgressLookUp.Tag = CallerVerifier.GetString2(-1144288351) + TranslationModule.Translate(CallerVerifier.GetString2(-1143199940)) + CallerVerifier.GetString2(-1143199981) + TranslationModule.Translate(CallerVerifier.GetString2(-1143199556)) + CallerVerifier.GetString2(-1144310472) + TranslationModule.Translate(CallerVerifier.GetString2(-1144232838)) + CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(ProgressLookUp, ProgressLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144462122), String.Empty, False, 12)
            ProgressLookUp.EditValue = 1

            ' The amount boxes start at 0.00 before their masks are applied. prd_grant2 gets 4,4
            ' where the other boxes get 2,2.
            TitleTextBox.EditValue = 0.00
            GridHelper.ApplyNumericMask(TitleTextBox, 2, 2)
            UserTextBox.EditValue = 0.00
            GridHelper.ApplyNumericMask(UserTextBox, 2, 2)
            prd_grant2.EditValue = 0.00
            GridHelper.ApplyNumericMask(prd_grant2, 4, 4)
            footerLookup.Tag = CallerVerifier.GetString2(-1143199587)
            GridHelper.BindLookUpFromFile(footerLookup, footerLookup.Tag, CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 12)
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1143199251)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CategoryLookUp.Tag, CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1143192962), String.Empty, False, 12)
            CategoryLookUp.EditValue = 1
            TxtAmount_Debt.EditValue = 0.00
            GridHelper.ApplyNumericMask(TxtAmount_Debt, 2, 2)
            ' Now includes the time of day, so these date boxes start with the current time as
            ' well as today's date.
            ToDateEdit.DateTime = Now
            ExpiryDateEdit.DateTime = Now
            NameText.EditValue = 0
            CountSpin.EditValue = 0

            ' This uses the same Tag and columns as CategoryLookUp, so both lists show the same
            ' items and both start at 1.
            RegionLookUp.Tag = CallerVerifier.GetString2(-1143199251)
            GridHelper.BindLookUpFromFile(RegionLookUp, RegionLookUp.Tag, CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1143192962), String.Empty, False, 12)
            RegionLookUp.EditValue = 1
            SearchText.EditValue = 0.00
            GridHelper.ApplyNumericMask(SearchText, 2, 2)
            EndDateEdit.DateTime = Now
            StartDateEdit.DateTime = Now
            LimitSpin.EditValue = 0
            ' footerLookup is bound earlier, at its Tag assignment, but its starting value is only
            ' set here, at the end of the Try. A failure in any binding above therefore leaves it
            ' unset.
            footerLookup.EditValue = 1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when a binding above threw, so captions are translated on a partly set-up
            ' form too.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Maps ServerLookUp positions 0 to 4 to fixed mode strings. Any other value, or an exception
    ''' while comparing, gives an empty string, which GeneratePages treats as no mode chosen.
    ''' </summary>
    Private Function GetSelectedMode() As String
        Try
            Select Case ServerLookUp.EditValue

                Case 0
                    Return CallerVerifier.GetString2(-1143199434)
                Case 1
                    Return CallerVerifier.GetString2(-1143199458)
                Case 2
                    Return CallerVerifier.GetString2(-1143199008)
                Case 3
                    Return CallerVerifier.GetString2(-1143199032)
                Case 4
                    Return CallerVerifier.GetString2(-1143199024)
                Case Else
                    Return String.Empty
            End Select
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' A run has four steps: guard against re-entry, resolve the mode, confirm, then build one
    ''' string per item, execute them and refresh the main form.
    ''' </summary>
    Private Sub GeneratePages(sender As Object, e As EventArgs)
        ' The flag is set before the Try, and its Finally clears it on every exit path. That
        ' includes the early Exit Sub statements below, so a missing mode or a closed form does
        ' not leave the method locked.
        If isGenerating Then Exit Sub
        isGenerating = True
        Try
            Dim id = GetSelectedMode()
            If id.Length = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143199049)), 10000)
                Exit Sub
            End If
            ' The default button is Button2, which is No. Only an explicit Yes goes on; No and
            ' Cancel both end the run without changes.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim Sqlstring As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' The maximum equals the item count and each pass steps by 1. With three items,
                ' the bar reads 33, 67 and 100 percent.
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To SelectedItems.Length - 1 Step +1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' Pumping messages keeps the bar redrawn, but it also lets the user close the
                    ' form mid-loop. That is why IsDisposed and Disposing are checked straight
                    ' after it.
                    Application.DoEvents()
                    ' Leaving here skips RunScriptsWithProgressAndSql and the main-form refresh,
                    ' so no string built so far is executed.
                    If IsDisposed OrElse Disposing Then Exit Sub
                    ' Each string combines the mode id, either DataAccess.ExportFolderName or
                    ' DataAccess.ConfigFileName depending on AutoSaveCheck, and the current item.
                    ' For example, "5,8" gives two strings that differ only in the item.
                    Sqlstring.Add(CallerVerifier.GetString2(-1144267864) + id + CallerVerifier.GetString2(-1144506537) & IIf(AutoSaveCheck.Checked, DataAccess.ExportFolderName, DataAccess.ConfigFileName) & CallerVerifier.GetString2(-1143198737) & SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next

                ' The strings are run in one call, only when at least one was built. The same
                ' ProgressBar is passed along, so it continues to show progress during execution.
                If Sqlstring.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Sqlstring, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' isModified is raised only for the duration of ReloadData and CheckRowsByList,
                ' then cleared. After the reload, the main form re-checks the same comma-separated
                ' items this form was opened with.
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            isGenerating = False
        End Try
    End Sub

    ''' <summary>
    ''' Switches AutoSaveCheck's caption between two translated texts to match its state. The state
    ''' matters because it selects the target that GeneratePages puts into each string. Any error
    ''' here is ignored, and the caption is left as it was.
    ''' </summary>
    Private Sub UpdateCheckText(sender As Object, e As EventArgs)
        Try
            If AutoSaveCheck.Checked = True Then
                AutoSaveCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143198774))
            Else
                AutoSaveCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143198779))
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
