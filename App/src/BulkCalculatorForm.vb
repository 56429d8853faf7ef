' Applies one of a set of bulk recalculations to a list of selected item ids and, once the user
' confirms, submits the resulting statements as one batch. The load handler checks feature access,
' binds the code and operation lookups and resets the selection and percent inputs.
' SelectionButton's Tag carries the comma-separated ids that RunButton_Click iterates. For each id
' the click handler reads Decimal values through DataAccess2.ExecuteScalarDecimal, computes new
' values according to the chosen operation and appends one statement text to a list, reusing
' DataAccess.ControlTypeName as the buffer for every text. The helpers cnvo, curstransfvanz and
' procursvanz pick fragments and formulas by the same operation value, and
' OperationLookUp_EditValueChanged adjusts the percent label through showstadiu.
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Drawing

''' <summary>
''' All behaviour lives in the event handlers and three helper functions below, and it runs
''' synchronously on the UI thread.
''' </summary>
Public NotInheritable Class BulkCalculatorForm
    Private gen_nnfact As String = String.Empty
    Private gen_nncurs As Integer
    Private gen_suppress_event As Boolean = False

    ''' <summary>
    ''' Prepares the form: it checks that feature 201 is allowed, fills the code and operation
    ''' lookups, and resets the selection, percent and label state. A splash wait form stays up for
    ''' the whole setup, and the Finally block translates the form and closes the splash whether
    ''' setup succeeded or an exception was shown.
    ''' </summary>
    Private Sub BulkCalculatorForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' When MainMenuHelper refuses feature 201, an error naming the feature number and
            ' AppHelper.AppInfo is shown and Close is called. The handler does not return at that
            ' point, so the remaining setup lines still execute.
            If Not MainMenuHelper.IsFeatureAllowed(201, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 201 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The wait form is closed in the Finally block, so every exit from the Try, including
            ' an exception, removes it.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            gen_suppress_event = True
            ' The lookup source path is built from fixed fragments around
            ' DataAccess.ExportFolderName and kept in the Tag, which BindLookUpFromFile then reads
            ' as its source.
            CodeEdit.Tag = CallerVerifier.GetString2(-1144149036) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144149159)
            GridHelper.BindLookUpFromFile(CodeEdit, CodeEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            ' EditValue 0 is the "no code" state. Every branch in RunButton_Click tests
            ' CodeEdit.EditValue = 0 to choose between the general statement and the per-code one.
            CodeEdit.EditValue = 0
            SelectionButton.Text = CallerVerifier.GetString2(-1144931140)
            ' An empty Tag means no ids are selected yet. RunButton_Click splits this Tag on
            ' commas to get the item ids.
            SelectionButton.Tag = String.Empty
            SelectionButton.TabIndex = 1
            gen_suppress_event = False

            ' RunButton_Click splices MainMenuHelper.EditionName into every umc lookup, and this
            ' is the only call made before any run.
            MainMenuHelper.GetEditionName()

            ' The operation list is assembled inline from 19 translated labels interleaved with
            ' fixed fragments and closed by a final fragment, then stored in the Tag for
            ' BindLookUpFromFile. RunButton_Click, cnvo, curstransfvanz, procursvanz and
            ' OperationLookUp_EditValueChanged all switch on this lookup's numeric EditValue, so
            ' the entries here and those Select Case values must stay in step.
            OperationLookUp.Tag = CallerVerifier.GetString2(-1144931195) & TranslationModule.Translate(CallerVerifier.GetString2(-1144931229)) &
                                  CallerVerifier.GetString2(-1144931300) & TranslationModule.Translate(CallerVerifier.GetString2(-1144930935)) &
                                  CallerVerifier.GetString2(-1144931014) & TranslationModule.Translate(CallerVerifier.GetString2(-1144931051)) &
                                  CallerVerifier.GetString2(-1144930662) & TranslationModule.Translate(CallerVerifier.GetString2(-1144930699)) &
                                  CallerVerifier.GetString2(-1144930310) & TranslationModule.Translate(CallerVerifier.GetString2(-1144930347)) &
                                  CallerVerifier.GetString2(-1144930482) & TranslationModule.Translate(CallerVerifier.GetString2(-1144930503)) &
                                  CallerVerifier.GetString2(-1144946478) & TranslationModule.Translate(CallerVerifier.GetString2(-1144946547)) &
                                  CallerVerifier.GetString2(-1144946688) & TranslationModule.Translate(CallerVerifier.GetString2(-1144946189)) &
                                  CallerVerifier.GetString2(-1144946318) & TranslationModule.Translate(CallerVerifier.GetString2(-1144946387)) &
                                  CallerVerifier.GetString2(-1144945922) & TranslationModule.Translate(CallerVerifier.GetString2(-1144946007)) &
                                  CallerVerifier.GetString2(-1144946076) & TranslationModule.Translate(CallerVerifier.GetString2(-1144946091)) &
                                  CallerVerifier.GetString2(-1144945730) & TranslationModule.Translate(CallerVerifier.GetString2(-1144945809)) &
                                  CallerVerifier.GetString2(-1144945412) & TranslationModule.Translate(CallerVerifier.GetString2(-1144945491)) &
                                  CallerVerifier.GetString2(-1144945582) & TranslationModule.Translate(CallerVerifier.GetString2(-1144945661)) &
                                  CallerVerifier.GetString2(-1144945230) & TranslationModule.Translate(CallerVerifier.GetString2(-1144945309)) &
                                  CallerVerifier.GetString2(-1144945380) & TranslationModule.Translate(CallerVerifier.GetString2(-1144944947)) &
                                  CallerVerifier.GetString2(-1144945052) & TranslationModule.Translate(CallerVerifier.GetString2(-1144945067)) &
                                  CallerVerifier.GetString2(-1144944704) & TranslationModule.Translate(CallerVerifier.GetString2(-1144944719)) &
                                  CallerVerifier.GetString2(-1144944854) & TranslationModule.Translate(CallerVerifier.GetString2(-1144944869)) &
                                  CallerVerifier.GetString2(-1144944424)
            GridHelper.BindLookUpFromFile(OperationLookUp, OperationLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144944474), String.Empty, False, 12)

            ' Zero is the initial percent. RunButton_Click refuses to run most operations while
            ' the value stays at zero.
            PercentEdit.EditValue = 0.0R
            GridHelper.ApplyNumericMask(PercentEdit, 2, 2)
            ' Hides the percent label in mode 1, the same state OperationLookUp_EditValueChanged
            ' sets for operations 0 to 7 and on error.
            showstadiu(False, 1)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translation runs in Finally so the form's captions are translated even when setup
            ' failed part way.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the operation and percent, builds one statement text per selected id according to
    ''' the operation, and submits them all in one call after a Yes confirmation. PrimaryCountEdit
    ''' counts ids that produced no statement, and SecondaryCountEdit counts queued statements.
    ''' Every loop pass in every branch increments exactly one of the two counters, so their sum
    ''' equals the number of ids. RunScriptsWithProgressAndSql is reached only after the
    ''' confirmation; the loops themselves only call ExecuteScalarDecimal and fill qsnmatch.
    ''' </summary>
    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        Try
            ' An operation must be chosen. Otherwise a warning is shown and the handler returns
            ' before touching the progress bar or counters.
            If Not GridHelper.ValidateLookUpEdit(OperationLookUp, String.Empty, False, True) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144944497)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Operations 8, 9, 12 and 13 pass with any percent, including zero. Every other value,
            ' including 0 to 7 and 14 to 18, requires a non-zero PercentEdit value.
            Select Case OperationLookUp.EditValue
                Case 8, 9, 12, 13
                Case Else
                    If PercentEdit.EditValue = 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144944524)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
            End Select

            ' inv holds the selected ids; qsnmatch collects the statement texts to be submitted.
            Dim inv, qsnmatch As New List(Of String)
            ' Split keeps empty entries, so an empty Tag gives a single empty id and one loop
            ' pass. Ids are spliced into the statements exactly as they appear in the Tag.
            inv = SelectionButton.Tag.ToString.Split(",").ToList
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ' Maximum equals the id count and each loop pass calls PerformStep once, so the bar
            ' reaches 100 percent on the last id. The Update and Refresh calls inside the loops
            ' repaint the form because the work blocks the UI thread.
            ProgressBar.Properties.Maximum = inv.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            PrimaryCountEdit.EditValue = 0
            SecondaryCountEdit.EditValue = 0
            ' Each Case below follows the same pattern: look up values for the id, then either
            ' skip it or compute new values, build the statement into DataAccess.ControlTypeName,
            ' and add that text to qsnmatch. Every lookup overwrites DataAccess.ControlTypeName,
            ' so the text added to qsnmatch must be built after the last lookup of the pass.
            Select Case OperationLookUp.EditValue
                ' Operation 6 reads three values per id: umc from an edition-specific lookup, vu
                ' from a lookup whose fragment comes from cnvo (the fragment shared by 4, 6 and
                ' 7), and vuvat. It then applies vuvat and umc as successive percentage increases
                ' and writes both results.
                Case 6
                    Dim umc, vu, vuvat, vuval, prc As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        ' umc is looked up with MainMenuHelper.EditionName in the text, and the
                        ' Decimal that ExecuteScalarDecimal returns is used directly as a
                        ' percentage rate.
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944194) & cnvo() & CallerVerifier.GetString2(-1144944249) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944271) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vuvat = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        ' With SkipZeroCheck ticked, an id whose vu or vuvat is zero is only
                        ' counted in PrimaryCountEdit. Unticked, zeros go through the formula: vu
                        ' = 0 yields vuval and prc of 0, and vuvat = 0 leaves vuval equal to vu.
                        If SkipZeroCheck.Checked And (vu = 0 Or vuvat = 0) Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            ' Two chained percentage increases, each rounded to 4 decimals with
                            ' Decimal's default round-half-to-even. For example, vu = 100 and
                            ' vuvat = 19 give vuval = 119, then umc = 25 gives prc = 119 + 29.75 =
                            ' 148.75.
                            vuval = Math.Round(vu + (vu * vuvat / 100), 4)
                            prc = Math.Round(vuval + (vuval * umc / 100), 4)
                            ' With no code chosen, the statement depends on the id alone and
                            ' includes one of two fragments picked by DataAccess.IsDirty. With a
                            ' code chosen, the statement also carries CodeEdit's value.
                            If CodeEdit.EditValue = 0 Then
                                ' Each number is converted with CStr, which follows the current
                                ' culture, and is then passed through
                                ' AppHelper.NormalizeDecimalPoint before being spliced into the
                                ' text.
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144943880) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207782) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            End If
                            ' Only ids that were not skipped reach this point, and each Add is
                            ' paired with a SecondaryCountEdit increment, so qsnmatch.Count
                            ' matches that counter.
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operation 7 repeats operation 6 with a different vuvat lookup fragment and
                ' different write fragments; the arithmetic is identical.
                Case 7
                    Dim umc, vu, vuvat, vuval, prc As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944194) & cnvo() & CallerVerifier.GetString2(-1144944249) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943911) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vuvat = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        If SkipZeroCheck.Checked And (vu = 0 Or vuvat = 0) Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            vuval = Math.Round(vu + (vu * vuvat / 100), 4)
                            prc = Math.Round(vuval + (vuval * umc / 100), 4)
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144944021) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207415) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operation 8 raises a single value by PercentEdit. It reads vu with the same
                ' lookup fragment that operation 6 uses for vuvat.
                Case 8
                    Dim vu, vuval As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944271) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        If SkipZeroCheck.Checked And vu = 0 Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            ' PercentEdit.EditValue is an Object holding a Double, so this
                            ' expression is evaluated through late binding and the rounded result
                            ' is stored back as Decimal. For example, vu = 50 with percent 10
                            ' gives 55, and a negative percent lowers the value.
                            vuval = Math.Round(vu + (vu * PercentEdit.EditValue / 100), 4)
                            ' Operation 8 has only a no-code form. When a code is chosen, each id
                            ' shows the same warning and is counted as skipped, so one message box
                            ' appears per selected id.
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144944011) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144944041), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                PrimaryCountEdit.EditValue += 1
                                Continue For
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operation 9 mirrors 8, but reads vu with the fragment that operation 7 uses for
                ' vuvat and writes with a different fragment.
                Case 9
                    Dim vu, vuval As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943911) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        If SkipZeroCheck.Checked And vu = 0 Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            vuval = Math.Round(vu + (vu * PercentEdit.EditValue / 100), 4)
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144943688) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144944041), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                PrimaryCountEdit.EditValue += 1
                                Continue For
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operation 10 stores the percentage difference between two looked-up values
                ' instead of a raised value.
                Case 10
                    Dim vu, vuvat, vuval As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943717) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943790) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vuvat = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        ' VB's And binds tighter than Or, so vu = 0 always skips the id whatever
                        ' SkipZeroCheck says, which keeps the division below from having a zero
                        ' divisor. A zero vuvat only causes a skip when SkipZeroCheck is ticked.
                        If SkipZeroCheck.Checked And (vu = 0 Or vuvat = 0) Or (vu = 0) Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            ' Relative change in percent: vu = 80 and vuvat = 100 give ((100 - 80)
                            ' / 80) * 100 = 25. A vuvat below vu gives a negative result.
                            vuval = Math.Round(((vuvat - vu) / vu) * 100, 4)
                            ' As in 8 and 9, choosing a code turns every id into a counted
                            ' warning.
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144944011) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144944041), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                PrimaryCountEdit.EditValue += 1
                                Continue For
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operation 11 repeats 10 with another pair of lookups and the write fragment that
                ' operation 9 uses.
                Case 11
                    Dim vu, vuvat, vuval As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943390) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943431) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vuvat = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        If SkipZeroCheck.Checked And (vu = 0 Or vuvat = 0) Or (vu = 0) Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            vuval = Math.Round(((vuvat - vu) / vu) * 100, 4)
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144943688) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144944041), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                PrimaryCountEdit.EditValue += 1
                                Continue For
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operation 12 reads a base value, umc and vu. It raises vu by PercentEdit,
                ' applies umc on top, and also records in percent how far the new value lies from
                ' the base.
                Case 12
                    Dim baseval, umc, vu, vuval, prc, procnext As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943717) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        ' baseval comes from the lookup fragment that operation 10 uses for vu,
                        ' and vu below uses the one operation 10 uses for vuvat. baseval only
                        ' feeds procnext and never changes vuval.
                        baseval = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943790) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        If SkipZeroCheck.Checked And vu = 0 Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            ' For example, vu = 100 with percent 10 gives vuval = 110, and umc =
                            ' 20 then gives prc = 132.
                            vuval = Math.Round(vu + (vu * PercentEdit.EditValue / 100), 4)
                            prc = Math.Round(vuval + (vuval * umc / 100), 4)
                            ' A base of zero would divide by zero, and a negative base is treated
                            ' the same way, so procnext falls back to 0 whenever baseval is not
                            ' positive.
                            If baseval > 0 Then
                                ' With baseval = 100 and vuval = 110, procnext = ((110 - 100) /
                                ' 100) * 100 = 10.
                                procnext = Math.Round(((vuval - baseval) / baseval) * 100, 4)
                            Else
                                procnext = 0
                            End If
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144943880) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144943542) & AppHelper.NormalizeDecimalPoint(CStr(procnext)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207782) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operation 13 is operation 12 with a different vu lookup and the write fragments
                ' shared with operations 7, 16 and 17.
                Case 13
                    Dim baseval, umc, vu, vuval, prc, procnext As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943717) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        baseval = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943530) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        If SkipZeroCheck.Checked And vu = 0 Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            vuval = Math.Round(vu + (vu * PercentEdit.EditValue / 100), 4)
                            prc = Math.Round(vuval + (vuval * umc / 100), 4)
                            If baseval > 0 Then
                                procnext = Math.Round(((vuval - baseval) / baseval) * 100, 4)
                            Else
                                procnext = 0
                            End If
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144944021) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144943129) & AppHelper.NormalizeDecimalPoint(CStr(procnext)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207415) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
                ' Operations 14 to 17 take PercentEdit as an absolute value rather than a
                ' percentage. They do not consult SkipZeroCheck, so every id produces a statement.
                Case 14
                    Dim baseval, umc, vuval, prc, procnext As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943717) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        baseval = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        ' vuval is the entered number itself and is identical for every id; only
                        ' umc and baseval vary from id to id.
                        vuval = CDec(PercentEdit.EditValue)
                        ' Same markup as elsewhere: an entered 100 with umc = 21 gives prc = 121.
                        prc = Math.Round(vuval + (vuval * umc / 100), 4)
                        If baseval > 0 Then
                            procnext = Math.Round(((vuval - baseval) / baseval) * 100, 4)
                        Else
                            procnext = 0
                        End If
                        If CodeEdit.EditValue = 0 Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144943880) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144943542) & AppHelper.NormalizeDecimalPoint(CStr(procnext)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207782) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        End If
                        qsnmatch.Add(DataAccess.ControlTypeName)
                        SecondaryCountEdit.EditValue += 1
                    Next
                ' Operation 15 is the inverse of 14: the entered number is treated as the value
                ' with umc already applied.
                Case 15
                    Dim baseval, umc, vuval, prc, procnext As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943717) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        baseval = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        vuval = CDec(PercentEdit.EditValue)
                        ' Removes the umc markup: an entered 121 with umc = 21 gives 121 / 1.21 =
                        ' 100. A umc of -100 makes the divisor zero, and the resulting exception
                        ' is caught at the end of the handler, so nothing from the run is
                        ' submitted.
                        prc = Math.Round(vuval / (1 + (umc / 100)), 4)
                        If baseval > 0 Then
                            ' Here the comparison with baseval uses the derived prc, not the
                            ' entered value. For example, prc = 100 against baseval = 80 gives 25.
                            procnext = Math.Round(((prc - baseval) / baseval) * 100, 4)
                        Else
                            procnext = 0
                        End If
                        If CodeEdit.EditValue = 0 Then
                            ' The two numbers are written in swapped positions compared with
                            ' operation 14: prc fills the slot that holds vuval there, and the
                            ' entered value fills the slot that holds prc.
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144943880) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144943542) & AppHelper.NormalizeDecimalPoint(CStr(procnext)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207782) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207869) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        End If
                        qsnmatch.Add(DataAccess.ControlTypeName)
                        SecondaryCountEdit.EditValue += 1
                    Next
                ' Operation 16 is operation 14 with the write fragments of operations 13 and 17.
                Case 16
                    Dim baseval, umc, vuval, prc, procnext As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943717) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        baseval = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        vuval = CDec(PercentEdit.EditValue)
                        prc = Math.Round(vuval + (vuval * umc / 100), 4)
                        If baseval > 0 Then
                            procnext = Math.Round(((vuval - baseval) / baseval) * 100, 4)
                        Else
                            procnext = 0
                        End If
                        If CodeEdit.EditValue = 0 Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144944021) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144943129) & AppHelper.NormalizeDecimalPoint(CStr(procnext)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207415) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        End If
                        qsnmatch.Add(DataAccess.ControlTypeName)
                        SecondaryCountEdit.EditValue += 1
                    Next
                ' Operation 17 applies operation 15's inverse calculation with operation 16's
                ' write fragments, again with prc and vuval in swapped slots.
                Case 17
                    Dim baseval, umc, vuval, prc, procnext As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943717) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        baseval = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        vuval = CDec(PercentEdit.EditValue)
                        prc = Math.Round(vuval / (1 + (umc / 100)), 4)
                        If baseval > 0 Then
                            procnext = Math.Round(((prc - baseval) / baseval) * 100, 4)
                        Else
                            procnext = 0
                        End If
                        If CodeEdit.EditValue = 0 Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144944021) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144943129) & AppHelper.NormalizeDecimalPoint(CStr(procnext)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144207415) & AppHelper.NormalizeDecimalPoint(CStr(prc)) & CallerVerifier.GetString2(-1144207437) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        End If
                        qsnmatch.Add(DataAccess.ControlTypeName)
                        SecondaryCountEdit.EditValue += 1
                    Next
                ' Operation 18 writes the entered number unchanged to every id without any
                ' lookups. It has only a no-code form.
                Case 18
                    Dim vuval As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        vuval = CDec(PercentEdit.EditValue)
                        ' As in 8 to 11, choosing a code turns every id into a counted warning.
                        If CodeEdit.EditValue = 0 Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144943156) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144944041), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            PrimaryCountEdit.EditValue += 1
                            Continue For
                        End If
                        qsnmatch.Add(DataAccess.ControlTypeName)
                        SecondaryCountEdit.EditValue += 1
                    Next
                ' Values 0 to 5, and any value without its own Case, land here. vu is converted by
                ' umc in the direction procursvanz chooses and written to the fragment from
                ' curstransfvanz. For an unlisted value, procursvanz returns 0 and curstransfvanz
                ' returns an empty fragment.
                Case Else
                    Dim umc, vu, vuval As Decimal
                    For i As Integer = 0 To inv.Count - 1
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Me.Refresh()
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144944151) & inv(i) & CallerVerifier.GetString2(-1144253922)
                        umc = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                        ' cnvo picks the source fragment for vu. For each of 0 to 5 it returns the
                        ' fragment that curstransfvanz returns for the paired operation (0 with 1,
                        ' 2 with 3, 4 with 5), so the value is read from one side of a pair and
                        ' written to the other.
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944194) & cnvo() & CallerVerifier.GetString2(-1144944249) & inv(i) & CallerVerifier.GetString2(-1144153456)
                        vu = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

                        ' Only vu is checked here. A zero umc simply leaves vu unchanged through
                        ' procursvanz.
                        If SkipZeroCheck.Checked And vu = 0 Then
                            PrimaryCountEdit.EditValue += 1
                        Else
                            ' For example, operation 0 with vu = 100 and umc = 5 gives 105, and
                            ' operation 1 with vu = 105 and umc = 5 gives 100.
                            vuval = procursvanz(vu, umc)
                            If CodeEdit.EditValue = 0 Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144944382) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144066343) & curstransfvanz() & CallerVerifier.GetString2(-1144252835) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144132016) & inv(i) & CallerVerifier.GetString2(-1144100262)
                            Else
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144943152) & curstransfvanz() & CallerVerifier.GetString2(-1144252835) & AppHelper.NormalizeDecimalPoint(CStr(vuval)) & CallerVerifier.GetString2(-1144207392) & inv(i) & CallerVerifier.GetString2(-1144154896) & CodeEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            End If
                            qsnmatch.Add(DataAccess.ControlTypeName)
                            SecondaryCountEdit.EditValue += 1
                        End If
                    Next
            End Select


            ' The confirmation defaults to the second button, No. Only Yes submits; No and Cancel
            ' discard qsnmatch and leave the counters as the loop set them.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144943184)), TranslationModule.Translate(CallerVerifier.GetString2(-1144943347)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' All collected texts go in one call together with the same ProgressBar used by
                ' the loop. The Boolean result chooses between the success and failure messages.
                If DataAccess2.RunScriptsWithProgressAndSql(Nothing, qsnmatch, 30, ProgressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Refresh()
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942917)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            ' Any exception from a lookup, a late-bound conversion or a division ends the run
            ' here. qsnmatch is local, so nothing collected before the failure is submitted.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    ''' <summary>
    ''' Returns the target fragment spliced into the Case Else statements of RunButton_Click for
    ''' operations 0 to 5, a different fragment for each value. Any other value gives an empty
    ''' string.
    ''' </summary>
    Private Function curstransfvanz() As String
        Select Case OperationLookUp.EditValue
            Case 0
                Return CallerVerifier.GetString2(-1144232649)
            Case 1
                Return CallerVerifier.GetString2(-1144232197)
            Case 2
                Return CallerVerifier.GetString2(-1144232568)
            Case 3
                Return CallerVerifier.GetString2(-1144232732)
            Case 4
                Return CallerVerifier.GetString2(-1144232636)
            Case 5
                Return CallerVerifier.GetString2(-1144232832)
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Returns the source fragment for the vu lookup, assigning through the function name instead
    ''' of using Return. For 0 to 5 it mirrors curstransfvanz across the pairs 0/1, 2/3 and 4/5.
    ''' Operations 6 and 7 reuse the fragment of 4.
    ''' </summary>
    Private Function cnvo() As String
        Select Case OperationLookUp.EditValue
            Case 0
                cnvo = CallerVerifier.GetString2(-1144232197)
            Case 1
                cnvo = CallerVerifier.GetString2(-1144232649)
            Case 2
                cnvo = CallerVerifier.GetString2(-1144232732)
            Case 3
                cnvo = CallerVerifier.GetString2(-1144232568)
            Case 4, 6, 7
                cnvo = CallerVerifier.GetString2(-1144232832)
            Case 5
                cnvo = CallerVerifier.GetString2(-1144232636)
            Case Else
                cnvo = String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Converts a value by a percentage rate in the direction the operation implies. The even
    ''' values 0, 2 and 4 add the rate and the odd values 1, 3 and 5 remove it, so each pair is the
    ''' inverse of the other up to the rounding to 4 decimals.
    ''' </summary>
    Private Function procursvanz(value As Decimal, rate As Decimal) As Decimal
        Select Case OperationLookUp.EditValue
            ' For example, value 200 with rate 10 gives 220.
            Case 0, 2, 4
                Return Math.Round(value + (value * rate / 100), 4)
            ' For example, value 220 with rate 10 gives 220 / 1.1 = 200. A rate of -100 makes the
            ' divisor zero and throws.
            Case 1, 3, 5
                Return Math.Round(value / (1 + (rate / 100)), 4)
            ' Other operations yield 0, so a value outside 0 to 5 that reaches RunButton_Click's
            ' Case Else writes 0.
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Opens a fixed help report template through FormLauncher, passing this form and the template
    ''' name.
    ''' </summary>
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    ''' <summary>
    ''' Shows the percent label for the operations that read PercentEdit: mode 1 text for 8, 9, 12
    ''' and 13, mode 2 text for 14 to 17, and hidden for 0 to 7. Values with no Case, such as 18,
    ''' leave the label as the previous selection set it.
    ''' </summary>
    Private Sub OperationLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles OperationLookUp.EditValueChanged
        Try
            Select Case OperationLookUp.EditValue
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    showstadiu(False, 1)

                Case 8, 9, 12, 13
                    showstadiu(True, 1)
                Case 14, 15, 16, 17
                    showstadiu(True, 2)

            End Select

        Catch
            ' If evaluating the value throws, the label falls back to hidden in mode 1.
            showstadiu(False, 1)
        End Try

    End Sub

    ''' <summary>
    ''' Sets only the visibility and text of PercentLabel; PercentEdit itself is not touched. Mode 1
    ''' appends a fixed suffix to a translated caption, any other mode uses a different translated
    ''' caption, and any exception is swallowed.
    ''' </summary>
    Private Sub showstadiu(visible As Boolean, mode As Byte)
        Try
            PercentLabel.Visible = visible
            ' mode is compared only with 1, so every value other than 1 selects the second
            ' caption.
            If mode = 1 Then
                PercentLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144931540)) & CallerVerifier.GetString2(-1144943040)
            Else
                PercentLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144943011))
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens PageSelectorForm modally with SelectionButton among its arguments. RunButton_Click
    ''' later reads the chosen ids from SelectionButton.Tag as a comma-separated list, so whatever
    ''' writes the selection must keep that format.
    ''' </summary>
    Private Sub SelectionButton_Click(sender As System.Object, e As EventArgs) Handles SelectionButton.Click
        Dim obz As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, SelectionButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
        ' Added as an owned form before ShowDialog so that it stays above this form while it is
        ' open.
        Me.AddOwnedForm(obz)
        obz.ShowDialog()

    End Sub
End Class
