' Imports rows from two source tables into detail and summary tables, and handles a few small
' control events for the form. ImportRecords runs up to two passes, each switched on by its own
' check box. Each pass walks one source table, finds a reference row by a three-part key, adds or
' adds to a detail row with a four-part key, and adds both rounded amounts to a summary row. A
' wait form covers the whole import while a progress bar and caption track each row, and failures
' append text to _errorText and return False. The other handlers open a save-file browser, run a
' line-append helper, show a picker dialog and keep count captions in step with comma-separated
' selections.
Imports DevExpress.XtraSplashScreen

Partial Class ReportFilterForm9
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when every enabled pass finishes and False on the first bad row or any
    ''' exception. The shared fields _errorText, the eight cached tables and the progress controls
    ''' must be set up before the call.
    ''' </summary>
    Public Function ImportRecords() As Boolean
        Dim referenceRow As DataRow
        Dim detailRow As DataRow
        Dim newRow As DataRow
        Dim summaryRow As DataRow
        Try
            ' The wait form stays up for the whole import, and the Finally block closes it on
            ' every exit, including the early Return False paths.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' rowId is shared by both passes and never reset. If the first pass creates 4 detail
            ' rows (IDs 1 to 4), the first new row in the second pass gets ID 5.
            Dim rowId As Integer = 0
            Dim secondReferenceKeys As Object()
            Dim secondDetailKeys As Object()
            If OptionCheck51.Checked Then
                ' All four tables must exist for this pass to run. If any is missing, the alert
                ' below shows for ten seconds, the pass is skipped and the method can still return
                ' True.
                If _dataTableCache2 IsNot Nothing And _dataTableCache4 IsNot Nothing And _dataTableCache3 IsNot Nothing And _dataTableCache1 IsNot Nothing Then
                    ProgressBar13.Properties.Step = 1
                    ProgressBar13.Properties.PercentView = True
                    ' PerformStep runs at the top of each row, so EditValue counts from 1 to N.
                    ' With 3 source rows the caption shows 1, 2 and 3 against a maximum of 3.
                    ProgressBar13.Properties.Maximum = _dataTableCache3.Rows.Count
                    ProgressBar13.Properties.Minimum = 0
                    ProgressBar13.EditValue = 0
                    For Each sourceRow As DataRow In _dataTableCache3.Rows
                        ProgressBar13.PerformStep()
                        ProgressBar13.Update()
                        CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143722057)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)
                        ' A row with an empty third key stops the import, and the error names the
                        ' row by another column. Rows already added or updated earlier in this
                        ' pass stay in the tables.
                        If AppHelper.IsNullOrEmptyValue(sourceRow(CallerVerifier.GetString2(-1144227789))) Then
                            _errorText += CallerVerifier.GetString2(-1143722168) & sourceRow(CallerVerifier.GetString2(-1144123753))
                            Return False
                        End If
                        Dim referenceKeys As Object() = New Object() {sourceRow(CallerVerifier.GetString2(-1144125052)), sourceRow(CallerVerifier.GetString2(-1144118778)), sourceRow(CallerVerifier.GetString2(-1144227789))}
                        ' Rows.Find needs a primary key on _dataTableCache2 made of these three
                        ' columns in this order. Without a primary key, Find throws and the Catch
                        ' block handles it.
                        referenceRow = _dataTableCache2.Rows.Find(referenceKeys)
                        Dim detailKeys As Object()
                        If referenceRow Is Nothing Then
                            _errorText += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143722219)), sourceRow(CallerVerifier.GetString2(-1144246894)), sourceRow(CallerVerifier.GetString2(-1143721912)), sourceRow(CallerVerifier.GetString2(-1144228702)), sourceRow(CallerVerifier.GetString2(-1144125052)))
                            Return False
                        End If
                        ' The reference row must fill at least one of its two columns. Those two
                        ' columns later decide which amount columns a detail row gets.
                        If AppHelper.IsNullOrEmptyValue(referenceRow(CallerVerifier.GetString2(-1143382262))) And AppHelper.IsNullOrEmptyValue(referenceRow(CallerVerifier.GetString2(-1143398230))) Then
                            _errorText += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721903)), sourceRow(CallerVerifier.GetString2(-1144246894)), sourceRow(CallerVerifier.GetString2(-1144228702)), sourceRow(CallerVerifier.GetString2(-1144125052)))
                            Return False
                        End If
                        ' The detail key puts the source's fourth column in front of the three
                        ' reference keys. So one reference combination can yield several detail
                        ' rows, one for each value of that column.
                        detailKeys = New Object() {sourceRow(CallerVerifier.GetString2(-1144746660)), sourceRow(CallerVerifier.GetString2(-1144125052)), sourceRow(CallerVerifier.GetString2(-1144118778)), sourceRow(CallerVerifier.GetString2(-1144227789))}
                        detailRow = _dataTableCache4.Rows.Find(detailKeys)
                        If detailRow Is Nothing Then
                            ' A new detail row copies the keys and both reference columns. The
                            ' third key is written to a different column from the one it was read
                            ' from.
                            newRow = _dataTableCache4.NewRow()
                            rowId += 1
                            newRow(CallerVerifier.GetString2(-1144101327)) = rowId
                            newRow(CallerVerifier.GetString2(-1144746660)) = sourceRow(CallerVerifier.GetString2(-1144746660))
                            newRow(CallerVerifier.GetString2(-1144125052)) = sourceRow(CallerVerifier.GetString2(-1144125052))
                            newRow(CallerVerifier.GetString2(-1144118778)) = sourceRow(CallerVerifier.GetString2(-1144118778))
                            newRow(CallerVerifier.GetString2(-1144484059)) = sourceRow(CallerVerifier.GetString2(-1144227789))
                            newRow(CallerVerifier.GetString2(-1143382262)) = referenceRow(CallerVerifier.GetString2(-1143382262))
                            newRow(CallerVerifier.GetString2(-1143398230)) = referenceRow(CallerVerifier.GetString2(-1143398230))
                            ' Each amount is stored only when its matching reference column is
                            ' non-empty, and it is rounded to five decimals, so 3.1415926 becomes
                            ' 3.14159.
                            If Not AppHelper.IsNullOrEmptyValue(newRow(CallerVerifier.GetString2(-1143382262))) Then
                                newRow(CallerVerifier.GetString2(-1143703405)) = Math.Round(sourceRow(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(newRow(CallerVerifier.GetString2(-1143398230))) Then
                                newRow(CallerVerifier.GetString2(-1143703431)) = Math.Round(sourceRow(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                            End If
                            _dataTableCache4.Rows.Add(newRow)
                        Else
                            ' Adding checks the detail row's own copy of the reference columns,
                            ' which was set when the row was created. So an amount column is only
                            ' added to if it was filled at creation: 1.25 followed by 0.5 gives
                            ' 1.75.
                            If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143382262))) Then
                                detailRow.BeginEdit()
                                detailRow(CallerVerifier.GetString2(-1143703405)) = detailRow(CallerVerifier.GetString2(-1143703405)) + Math.Round(sourceRow(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                detailRow.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143398230))) Then
                                detailRow.BeginEdit()
                                detailRow(CallerVerifier.GetString2(-1143703431)) = detailRow(CallerVerifier.GetString2(-1143703431)) + Math.Round(sourceRow(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                detailRow.EndEdit()
                            End If
                        End If
                        ' The summary row is keyed by the fourth column alone. If no summary row
                        ' matches, the import stops with an error that names that value.
                        summaryRow = _dataTableCache1.Rows.Find(sourceRow(CallerVerifier.GetString2(-1144746660)))
                        If summaryRow Is Nothing Then
                            _errorText += TranslationModule.Translate(CallerVerifier.GetString2(-1143721621)) & sourceRow(CallerVerifier.GetString2(-1144746660))
                            Return False
                        End If
                        summaryRow.BeginEdit()
                        ' The summary total gains both rounded amounts, whichever reference
                        ' columns are set. Amounts of 1.5 and 2.25 add 3.75 to it.
                        summaryRow(CallerVerifier.GetString2(-1143701684)) = summaryRow(CallerVerifier.GetString2(-1143701684)) + Math.Round(sourceRow(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero) + Math.Round(sourceRow(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                        summaryRow.EndEdit()
                        ' DoEvents lets the progress bar and caption repaint and keeps the window
                        ' responding while the loop runs on the UI thread.
                        Application.DoEvents()
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143721712)), 10000)
                End If
            End If
            ' The second pass mirrors the first, using the other four tables and its own messages.
            ' It runs after the first pass when both boxes are checked, and is never reached if
            ' the first pass returned False.
            If OptionCheck53.Checked Then
                ProgressBar13.Properties.Step = 1
                ProgressBar13.Properties.PercentView = True
                If _dataTableCache11 IsNot Nothing And _dataTableCache13 IsNot Nothing And _dataTableCache12 IsNot Nothing And _dataTableCache10 IsNot Nothing Then
                    ProgressBar13.Properties.Maximum = _dataTableCache12.Rows.Count
                    ProgressBar13.Properties.Minimum = 0
                    ProgressBar13.EditValue = 0
                    For Each sourceRow As DataRow In _dataTableCache12.Rows
                        ProgressBar13.PerformStep()
                        ProgressBar13.Update()
                        ' In this pass DoEvents also runs before the caption update, as well as at
                        ' the end of each row.
                        Application.DoEvents()
                        CaptionLabel12.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721299)), ProgressBar13.EditValue, ProgressBar13.Properties.Maximum)
                        If AppHelper.IsNullOrEmptyValue(sourceRow(CallerVerifier.GetString2(-1144227789))) Then
                            _errorText += CallerVerifier.GetString2(-1143722168) & sourceRow(CallerVerifier.GetString2(-1144123753))
                            Return False
                        End If
                        secondReferenceKeys = New Object() {sourceRow(CallerVerifier.GetString2(-1144125052)), sourceRow(CallerVerifier.GetString2(-1144118778)), sourceRow(CallerVerifier.GetString2(-1144227789))}
                        referenceRow = _dataTableCache11.Rows.Find(secondReferenceKeys)
                        If referenceRow Is Nothing Then
                            _errorText += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721374)), sourceRow(CallerVerifier.GetString2(-1144246894)), sourceRow(CallerVerifier.GetString2(-1143721912)), sourceRow(CallerVerifier.GetString2(-1144228702)), sourceRow(CallerVerifier.GetString2(-1144125052)))
                            Return False
                        End If
                        If AppHelper.IsNullOrEmptyValue(referenceRow(CallerVerifier.GetString2(-1143382262))) And AppHelper.IsNullOrEmptyValue(referenceRow(CallerVerifier.GetString2(-1143398230))) Then
                            _errorText += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721023)), sourceRow(CallerVerifier.GetString2(-1144246894)), sourceRow(CallerVerifier.GetString2(-1144228702)), sourceRow(CallerVerifier.GetString2(-1144125052)))
                            Return False
                        End If
                        secondDetailKeys = New Object() {sourceRow(CallerVerifier.GetString2(-1144746660)), sourceRow(CallerVerifier.GetString2(-1144125052)), sourceRow(CallerVerifier.GetString2(-1144118778)), sourceRow(CallerVerifier.GetString2(-1144227789))}
                        detailRow = _dataTableCache13.Rows.Find(secondDetailKeys)
                        If detailRow Is Nothing Then
                            newRow = _dataTableCache13.NewRow()
                            ' This keeps counting from where the first pass stopped, so IDs in
                            ' _dataTableCache13 follow on from those given in _dataTableCache4.
                            rowId += 1
                            newRow(CallerVerifier.GetString2(-1144101327)) = rowId
                            newRow(CallerVerifier.GetString2(-1144746660)) = sourceRow(CallerVerifier.GetString2(-1144746660))
                            newRow(CallerVerifier.GetString2(-1144125052)) = sourceRow(CallerVerifier.GetString2(-1144125052))
                            newRow(CallerVerifier.GetString2(-1144118778)) = sourceRow(CallerVerifier.GetString2(-1144118778))
                            newRow(CallerVerifier.GetString2(-1144484059)) = sourceRow(CallerVerifier.GetString2(-1144227789))
                            newRow(CallerVerifier.GetString2(-1143382262)) = referenceRow(CallerVerifier.GetString2(-1143382262))
                            newRow(CallerVerifier.GetString2(-1143398230)) = referenceRow(CallerVerifier.GetString2(-1143398230))
                            If Not AppHelper.IsNullOrEmptyValue(newRow(CallerVerifier.GetString2(-1143382262))) Then
                                newRow(CallerVerifier.GetString2(-1143703405)) = Math.Round(sourceRow(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(newRow(CallerVerifier.GetString2(-1143398230))) Then
                                newRow(CallerVerifier.GetString2(-1143703431)) = Math.Round(sourceRow(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                            End If
                            _dataTableCache13.Rows.Add(newRow)
                        Else
                            If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143382262))) Then
                                detailRow.BeginEdit()
                                detailRow(CallerVerifier.GetString2(-1143703405)) = detailRow(CallerVerifier.GetString2(-1143703405)) + Math.Round(sourceRow(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                detailRow.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(detailRow(CallerVerifier.GetString2(-1143398230))) Then
                                detailRow.BeginEdit()
                                detailRow(CallerVerifier.GetString2(-1143703431)) = detailRow(CallerVerifier.GetString2(-1143703431)) + Math.Round(sourceRow(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                detailRow.EndEdit()
                            End If
                        End If
                        ' The summary lookup here uses _dataTableCache10, keyed by the same single
                        ' column as in the first pass.
                        summaryRow = _dataTableCache10.Rows.Find(sourceRow(CallerVerifier.GetString2(-1144746660)))
                        If summaryRow Is Nothing Then
                            _errorText += TranslationModule.Translate(CallerVerifier.GetString2(-1143721160)) & sourceRow(CallerVerifier.GetString2(-1144746660))
                            Return False
                        End If
                        summaryRow.BeginEdit()
                        summaryRow(CallerVerifier.GetString2(-1143701684)) = summaryRow(CallerVerifier.GetString2(-1143701684)) + Math.Round(sourceRow(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero) + Math.Round(sourceRow(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                        summaryRow.EndEdit()
                        Application.DoEvents()
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143720799)), 10000)
                End If
            End If
            ' True is also returned when neither box is checked or when a pass was skipped because
            ' a table was missing.
            Return True
        Catch ex As Exception
            ' Only exceptions copy _errorText into NotesField22. After a validation failure, the
            ' caller has to read _errorText itself.
            NotesField22.Text = _errorText
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' The current path is passed to the browser as the starting value, and the string it returns
    ''' replaces the text. The second handler does the same with the same first argument.
    ''' </summary>
    Private Sub NormalizeFirstText(sender As Object, e As EventArgs)
        TextField10.Text = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144130682), TextField10.Text)
    End Sub

    Private Sub NormalizeSecondText(sender As Object, e As EventArgs)
        TextField24.Text = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144130682), TextField24.Text)
    End Sub

    ''' <summary>
    ''' The helper's Boolean result chooses between a warning notice and a timed alert. Any
    ''' exception shows its message in a timed alert.
    ''' </summary>
    Private Sub CheckOptionsAndNotify(sender As Object, e As EventArgs)
        Try
            If AppHelper.AppendMissingLines(CallerVerifier.GetString2(-1143720838), New List(Of String)(New String() {CallerVerifier.GetString2(-1144482450), CallerVerifier.GetString2(-1143720877), CallerVerifier.GetString2(-1143720910)}), CallerVerifier.GetString2(-1144098366)) Then
                GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144109796))
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143720943), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenPreviewDialog(sender As Object, e As EventArgs)
        ' The picker is 1024 by 728 and is built around ChoiceList32, with the remaining options
        ' passed as empty strings, True flags and Nothing.
        Dim pickerForm As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, ChoiceList32, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        ' Making the picker an owned form keeps it tied to this form while it is open.
        AddOwnedForm(pickerForm)
        pickerForm.ShowDialog()
        ' ShowDialog blocks until the picker closes. A form shown modally is not disposed when it
        ' closes, so it is disposed here.
        pickerForm.Dispose()
    End Sub

    ''' <summary>
    ''' Counts the comma-separated entries in ChoiceList32, shows the count in CaptionLabel31 and
    ''' stores it in _baselineCount. This is the only handler here that stores its count.
    ''' </summary>
    Private Sub UpdateSelectionCount(sender As Object, e As EventArgs) Handles ChoiceList32.EditValueChanged
        Try
            Dim count As Integer
            If ChoiceList32.EditValue = String.Empty Then
                count = 0
            Else
                ' Entries are split on commas with no trimming or filtering. "A,B,C" gives 3, and
                ' "A,,B" also gives 3 because the empty entry counts.
                count = ChoiceList32.EditValue.ToString().Split(","c).Length
            End If
            _baselineCount = count
            CaptionLabel31.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), count)
            ' Refreshes the list's displayed value after the caption update. Any exception in this
            ' handler is swallowed, so the caption keeps its old text.
            ChoiceList32.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateSecondaryCount(sender As Object, e As EventArgs) Handles ChoiceList34.EditValueChanged
        Try
            ' The count is a Short. More than 32767 entries makes CShort overflow, the empty Catch
            ' swallows the error and CaptionLabel33 keeps its old text.
            Dim count As Short
            If ChoiceList34.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(ChoiceList34.EditValue.ToString().Split(","c).Length)
            End If
            CaptionLabel33.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143359409)), count)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same counting as the handler above, for ChoiceList27 and CaptionLabel26, with its own
    ''' translated label.
    ''' </summary>
    Private Sub UpdateTertiaryCount(sender As Object, e As EventArgs) Handles ChoiceList27.EditValueChanged
        Try
            Dim count As Short
            If ChoiceList27.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(ChoiceList27.EditValue.ToString().Split(","c).Length)
            End If
            CaptionLabel26.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143360576)), count)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same counting again, for ChoiceList29 and CaptionLabel28. None of these three secondary
    ''' counts is stored in a field.
    ''' </summary>
    Private Sub UpdateQuaternaryCount(sender As Object, e As EventArgs) Handles ChoiceList29.EditValueChanged
        Try
            Dim count As Short
            If ChoiceList29.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(ChoiceList29.EditValue.ToString().Split(","c).Length)
            End If
            CaptionLabel28.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), count)
        Catch ex As Exception
        End Try
    End Sub

End Class
