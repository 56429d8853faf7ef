' Runs confirmed batch updates for this form and refreshes the main form afterwards. Each action
' asks a Yes/No/Cancel question and continues only on Yes. It then builds a list of SQL statements
' from control values, advancing the progress bar once per source row or selected item. The list
' goes to DataAccess2.RunScriptsWithProgressAndSql only if it is not empty. After that, the main
' form is marked modified, reloaded, its rows are checked against ContextName, and the flag is
' cleared. Any exception ends the action with a timed alert.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchProcessForm3
    Inherits XtraForm

    Private Sub ApplyCaseConversion(sender As Object, e As EventArgs)
        Try
            ' The second button, No, is the default, so pressing Enter declines. No and Cancel
            ' both leave everything untouched.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143208290)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim fix As New List(Of String)
                ' The query is built from ContextName and the lookup's current value. The returned
                ' table drives both the progress maximum and the loop below.
                Dim VTSZ As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143206834) + ContextName + CallerVerifier.GetString2(-1143206424) & LookUpA.EditValue & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1143207981))
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' With Maximum set to the row count and a step of 1, the bar reaches 100% on the
                ' last row. An empty table skips the loop entirely.
                ProgressBar.Properties.Maximum = VTSZ.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                Dim changedCount As Integer = 0

                GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)
                For Each row As DataRow In VTSZ.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' DoEvents lets the bar repaint and the window respond during the loop, so
                    ' other handlers can run before it finishes.
                    Application.DoEvents()
                    ' Assigning a DBNull cell to a String fails the conversion, and the Catch then
                    ' ends the whole run before any statement is executed.
                    Dim value As String = row.Item(CallerVerifier.GetString2(-1143206454))
                    Dim newvalue As String = value
                    ' The two options combine in order: space replacement runs first, and
                    ' upper-casing is applied to its result. For example, "ab" with only the
                    ' upper-case option checked becomes "AB".
                    If CheckSpaces.Checked Then
                        newvalue = AppHelper.ReplaceDoubleSpaces(value)
                    End If
                    If CheckH.Checked Then
                        newvalue = newvalue.ToUpper
                    End If
                    ' Only rows whose text actually changes are counted and get a statement. A
                    ' value that is already upper case, with nothing to replace, adds nothing.
                    If Not value = newvalue Then
                        changedCount += 1
                        ' Only the new text passes through EscapeQuotes. The row key and the
                        ' lookup value are joined into the statement as they are.
                        fix.Add(CallerVerifier.GetString2(-1143206458) + AppHelper.EscapeQuotes(newvalue) + CallerVerifier.GetString2(-1143206517) & row.Item(CallerVerifier.GetString2(-1144622751)) & CallerVerifier.GetString2(-1143206762) & LookUpA.EditValue & CallerVerifier.GetString2(-1144100262))
                    End If
                Next
                ' With no changes, the script runner is skipped, but the main form still reloads
                ' and the count alert still shows 0.
                If fix.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, fix, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' isModified is True only while ReloadData and CheckRowsByList run, so these four
                ' calls must stay in this order.
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
                ' changedCount fills the placeholder in the translated message.
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209718)), changedCount), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenLinkInBrowser(sender As Object, e As EventArgs)
        Try
            ' Both the program and its argument text come from CallerVerifier, with TitleText
            ' inserted. Any failure to start is swallowed without a message.
            Process.Start(CallerVerifier.GetString2(-1144131564), String.Format(CallerVerifier.GetString2(-1144131079), TitleText.Text))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateCheckBoxCaption(sender As Object, e As EventArgs)
        If CheckK.Checked Then
            ' The caption follows the checked state and is translated again on every call.
            CheckK.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144235857))
        Else
            CheckK.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144234542))
        End If
    End Sub
    ''' <summary>
    ''' This works like the case conversion, but each element of SelectedItems gives one statement.
    ''' An empty array sets the maximum to 0 and runs no scripts, yet the main form still reloads.
    ''' </summary>
    Private Sub ListSelectedItems(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143206508)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim fix As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    fix.Add(CallerVerifier.GetString2(-1143206209) & SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If fix.Count > 0 Then
                    ' The only difference from the case conversion call is True as the sixth
                    ' argument.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, fix, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' This is identical to ListSelectedItems except for the statement's leading text.
    ''' </summary>
    Private Sub ListSelectedItemsAlternate(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143206508)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim fix As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    fix.Add(CallerVerifier.GetString2(-1143206367) & SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If fix.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, fix, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    Private Sub OpenAbout(sender As Object, e As EventArgs)
        ' This only delegates to ExportHelper.RefreshReportView.
        ExportHelper.RefreshReportView()
    End Sub
    Private Sub BuildFilteredReport(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim fix As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' An empty conversion result selects a fixed replacement text. Otherwise, the
                ' converted date is wrapped in the same delimiter on both sides.
                Dim eloidezo As String = DatabaseHelper.ToSqlDateTime(DateA.Text)
                If eloidezo = String.Empty Then
                    eloidezo = CallerVerifier.GetString2(-1144224437)
                Else
                    eloidezo = CallerVerifier.GetString2(-1144101247) & eloidezo & CallerVerifier.GetString2(-1144101247)
                End If
                Dim conditionText As String
                ' The values 0 and 1 each pick their own condition text, and any other value falls
                ' through to the third.
                If LookUpC.EditValue = 0 Then
                    conditionText = CallerVerifier.GetString2(-1143205981)
                ElseIf LookUpC.EditValue = 1 Then
                    conditionText = CallerVerifier.GetString2(-1143205964)
                Else
                    conditionText = CallerVerifier.GetString2(-1143205991)
                End If
                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ' The date and condition are computed once before the loop, so every statement
                    ' shares them and differs only by the selected item. IIf picks the text by
                    ' DataAccess.IsLocalMode.
                    fix.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144066343) &
                            conditionText & CallerVerifier.GetString2(-1144506537) & eloidezo & CallerVerifier.GetString2(-1144354543) &
                            SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If fix.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, fix, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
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

End Class
