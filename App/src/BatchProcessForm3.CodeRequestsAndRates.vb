' Runs batch actions over the form's SelectedItems. Each handler validates or confirms with the
' user, then builds one statement string per selected item by joining fixed fragments from
' CallerVerifier.GetString2 with values from the form's editors. The whole list goes to
' DataAccess2.RunScriptsWithProgressAndSql in one call, and then the main form is reloaded. The
' handlers share ProgressBar, SelectedItems, LookupTable and ContextName, and each resets the bar
' to the range 0 to SelectedItems.Length before it loops. Two handlers read current decimals from
' LookupTable, scale them by a percentage and pass the result through a Math method looked up by
' name.
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.CompilerServices

Partial Public NotInheritable Class BatchProcessForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds one statement per selected item with the value chosen in ScheduleLookUp.
    ''' SendAlternateCodeRequests and SendSecondaryCodeRequests follow the same steps with a
    ''' different editor and different fragments.
    ''' </summary>
    Private Sub SendCodeRequests(sender As Object, e As EventArgs)
        Try
            ' If the lookup has no valid value, a warning is shown and the handler exits before
            ' anything is built or sent.
            If Not GridHelper.ValidateLookUpEdit(ScheduleLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Değer Giriniz"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            ' The default button is Button2 (No), so pressing Enter on the dialog cancels the
            ' batch.
            Dim sonuc As Integer = XtraMessageBox.Show(TranslationModule.Translate("Güncelleme Yapmak Istediğinziden Emin Misinz?"),
                                                       TranslationModule.Translate("Toplu Fiyat Güncelle"),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            ' Only Yes continues. No and Cancel leave the database and the main form untouched.
            If sonuc = DialogResult.Yes Then
                Dim i As Integer
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' With Step 1 and Maximum equal to the item count, the bar reaches 100% on the
                ' last item. For example, 4 items move it by 25% each. If SelectedItems is empty,
                ' the loop does not run and nothing is sent.
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For i = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' DoEvents lets the bar repaint, and it also lets other handlers on this form
                    ' run in the middle of the loop.
                    Application.DoEvents()
                    ' The closing fragment -1144100262 ends every statement built in this file.
                    X.Add(CallerVerifier.GetString2(-1143197779) & SelectedItems(i) & CallerVerifier.GetString2(-1143197832) & ScheduleLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                ' An empty list skips the send, but the main form is still reloaded below.
                If X.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' isModified is set only while ReloadData and CheckRowsByList run, and is cleared
                ' right after. The steps run in this order in every handler in this file.
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
            End If
        Catch ex As Exception
            ' Any exception from validation, building or sending appears as a 10-second alert. A
            ' list that was built but not yet sent is discarded.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub SendAlternateCodeRequests(sender As Object, e As EventArgs)
        Try
            ' Same guard as in SendCodeRequests, applied to ArchiveLookUp.
            If Not GridHelper.ValidateLookUpEdit(ArchiveLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Değer Giriniz"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            Dim sonuc As Integer = XtraMessageBox.Show(TranslationModule.Translate("Güncelleme Yapmak Istediğinziden Emin Misinz?"),
                                                       TranslationModule.Translate("Toplu Fiyat Güncelle"),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            If sonuc = DialogResult.Yes Then
                Dim i As Integer
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For i = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ' The statement uses the same closing fragment as the other builders, with its
                    ' own opening and middle fragments.
                    X.Add(CallerVerifier.GetString2(-1143197870) & SelectedItems(i) & CallerVerifier.GetString2(-1143197470) & ArchiveLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If X.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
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

    Private Sub SendSecondaryCodeRequests(sender As Object, e As EventArgs)
        Try
            ' Same guard as in SendCodeRequests, applied to LogLevelLookUp.
            If Not GridHelper.ValidateLookUpEdit(LogLevelLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Değer Giriniz"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            Dim sonuc As Integer = XtraMessageBox.Show(TranslationModule.Translate("Güncelleme Yapmak Istediğinziden Emin Misinz?"),
                                                       TranslationModule.Translate("Toplu Fiyat Güncelle"),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            If sonuc = DialogResult.Yes Then
                Dim i As Integer
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For i = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ' One statement per item, with the LogLevelLookUp value placed between the
                    ' item and the closing fragment.
                    X.Add(CallerVerifier.GetString2(-1143197479) & SelectedItems(i) & CallerVerifier.GetString2(-1143197591) & LogLevelLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If X.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Keeps the ModeCheckEdit caption in step with its state. Any error is ignored and the old
    ''' caption stays.
    ''' </summary>
    Private Sub UpdateCheckBoxText(sender As Object, e As EventArgs)
        Try
            If ModeCheckEdit.Checked Then ModeCheckEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144232585)) Else ModeCheckEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144229655))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes a decimal for each selected item and writes it back. There is no lookup
    ''' validation, so the confirmation is the only gate.
    ''' </summary>
    Private Sub CalculateAndSaveRates(sender As Object, e As EventArgs)
        Try
            Dim sonuc As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143197632)),
                                                       TranslationModule.Translate("Toplu Fiyat Güncelle"),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            If sonuc = DialogResult.Yes Then
                Dim columnName As String
                Dim i As Integer
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' LookupTable is reloaded on every run, so the values read are those in the
                ' database when the button is clicked. Setting the primary key throws if the key
                ' column has duplicates or nulls, and that lets FindDecimalValue look items up by
                ' id.
                LookupTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143197225), CallerVerifier.GetString2(-1144031639))
                LookupTable.PrimaryKey = New DataColumn() {LookupTable.Columns(CallerVerifier.GetString2(-1144101327))}
                columnName = String.Empty
                ' ProgressLookUp values 1, 2 and 3 combine with ModeCheckEdit to pick one of six
                ' source columns. Any other value leaves columnName empty.
                If ProgressLookUp.EditValue = 1 Then
                    If ModeCheckEdit.Checked Then columnName = CallerVerifier.GetString2(-1144232568) Else columnName = CallerVerifier.GetString2(-1144232732)
                ElseIf ProgressLookUp.EditValue = 2 Then
                    If ModeCheckEdit.Checked Then columnName = CallerVerifier.GetString2(-1144232649) Else columnName = CallerVerifier.GetString2(-1144232197)
                ElseIf ProgressLookUp.EditValue = 3 Then
                    If ModeCheckEdit.Checked Then columnName = CallerVerifier.GetString2(-1144232636) Else columnName = CallerVerifier.GetString2(-1144232832)
                End If
                Dim currentValue, newValue As Decimal
                For i = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    Me.Refresh()
                    ' CInt on the selected item throws for a non-integer id. The Catch then shows
                    ' the error and none of the statements is sent.
                    currentValue = SqlClauseBuilder.FindDecimalValue(LookupTable, columnName, CInt(SelectedItems(i)))
                    ' While EnabledCheck is ticked, items whose current value is 0 are skipped and
                    ' get no statement.
                    If EnabledCheck.Checked And currentValue = 0 Then
                        Continue For
                    End If
                    ' The raised value is current plus current times TitleTextBox divided by 100.
                    ' For example, 200 at 15 gives 230, and -10 gives 180. That value and
                    ' RetrySpin as an integer are passed to the Math method named by the fragment,
                    ' which is resolved at run time, and the result is converted back to Decimal.
                    newValue = CDec(NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144112105), New Object() {currentValue + currentValue * TitleTextBox.EditValue / 100, Convert.ToInt32(RetrySpin.EditValue)}, Nothing, Nothing, Nothing))
                    ' CStr formats with the current culture, so the text goes through
                    ' AppHelper.NormalizeDecimalPoint before it is placed in the statement.
                    X.Add(CallerVerifier.GetString2(-1143197405) & AppHelper.NormalizeDecimalPoint(CStr(newValue)) & CallerVerifier.GetString2(-1144825561) & SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If X.Count > 0 Then
                    ' The sixth argument is True here and in the later value handlers, but False
                    ' in the three lookup handlers above.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Writes the same decimal, typed in ValueTextEdit, against every selected item.
    ''' </summary>
    Private Sub SendTextValueNotices(sender As Object, e As EventArgs)
        Try
            ' The confirmation shows the raw text as typed, before it is parsed.
            Dim sonuc As Integer = XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143197434)), ValueTextEdit.Text),
                                                       TranslationModule.Translate("Toplu Fiyat Güncelle"),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            If sonuc = DialogResult.Yes Then
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ' The text is parsed again for each item. Text that is not a number throws on
                    ' the first item, so the Catch fires and nothing is sent.
                    X.Add(CallerVerifier.GetString2(-1143197405) & ToInvariantDecimalText(ValueTextEdit.Text) & CallerVerifier.GetString2(-1144825561) & SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If X.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Like SendTextValueNotices, but each statement also carries RatioEdit.EditValue. That value
    ''' is inserted as is, while the user text is normalized.
    ''' </summary>
    Private Sub SendTextValueWithRatioNotices(sender As Object, e As EventArgs)
        Try
            Dim sonuc As Integer = XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143197083)), UserTextBox.Text),
                                                       TranslationModule.Translate("Toplu Fiyat Güncelle"),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            If sonuc = DialogResult.Yes Then
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    X.Add(CallerVerifier.GetString2(-1143196756) & ToInvariantDecimalText(UserTextBox.Text) & CallerVerifier.GetString2(-1143196820) & RatioEdit.EditValue & CallerVerifier.GetString2(-1144495107) & SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If X.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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

    Private Sub CalculateDateRangeAdjustments(sender As Object, e As EventArgs)
        Try
            ' DateDiff counts days from ToDateEdit to ExpiryDateEdit. A negative count, meaning
            ' the expiry is before the start, is rejected, and the same day (0) is allowed.
            If DateDiff(DateInterval.Day, ToDateEdit.DateTime, ExpiryDateEdit.DateTime) < 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143196801)), "Uyarı")
                Exit Sub
            End If
            ' A zero in NameText blocks the run, and so does a zero in PercentTextEdit below.
            If NameText.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143196566)), "Uyarı")
                Exit Sub
            End If
            If PercentTextEdit.EditValue = 0 Then
                ' Focus moves to the percent box before the message, so the user can correct it
                ' right away.
                PercentTextEdit.Select()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143196171)), "Uyarı")
                Exit Sub
            End If
            Dim sonuc As Integer = XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143196368)), PercentTextEdit.Text),
                                                       TranslationModule.Translate("Toplu Fiyat Güncelle"),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            If sonuc = DialogResult.Yes Then
                Dim i As Integer
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' query first holds the lookup text. Inside the loop it is overwritten with each
                ' built statement.
                Dim query As String = CallerVerifier.GetString2(-1143196135)
                LookupTable = DataAccess2.FillDataTable(query, CallerVerifier.GetString2(-1144031639))
                LookupTable.PrimaryKey = New DataColumn() {LookupTable.Columns(CallerVerifier.GetString2(-1144101327))}
                Dim currentValue, newValue As Decimal
                Dim insertPrefix As String = CallerVerifier.GetString2(-1143195682)
                For i = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    Me.Refresh()
                    ' Unlike CalculateAndSaveRates, the source column is fixed, and items with a
                    ' zero value are not skipped.
                    currentValue = SqlClauseBuilder.FindDecimalValue(LookupTable, CallerVerifier.GetString2(-1143195820), CInt(SelectedItems(i)))
                    ' Same formula as in CalculateAndSaveRates, with PortSpin as the integer
                    ' argument. For example, 80 at -25 percent gives 80 - 20 = 60.
                    newValue = CDec(NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144112105), New Object() {currentValue + currentValue * PercentTextEdit.EditValue / 100, Convert.ToInt32(PortSpin.EditValue)}, Nothing, Nothing, Nothing))
                    ' Seven values are joined with the same separator fragment in this order:
                    ' item, category, NameText, CountSpin, new value, start date, expiry date. The
                    ' dates come from the editors' Text and go through FormatQuotedDate. The
                    ' numbers go through NormalizeDecimalPoint.
                    query = insertPrefix & SelectedItems(i) & CallerVerifier.GetString2(-1144066343) & CategoryLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(NameText.EditValue)) & CallerVerifier.GetString2(-1144066343) & CountSpin.EditValue & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(newValue)) & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(ExpiryDateEdit.Text) & CallerVerifier.GetString2(-1144100262)
                    X.Add(query)
                Next
                If X.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' The statement holds only the item id. No editor value is read, so the confirmation is the
    ''' only input.
    ''' </summary>
    Private Sub SendSimpleItemNotices(sender As Object, e As EventArgs)
        Try
            Dim sonuc As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143195872)),
                                                       TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                       MessageBoxDefaultButton.Button2)
            If sonuc = DialogResult.Yes Then
                Dim X As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    X.Add(CallerVerifier.GetString2(-1143195503) & SelectedItems(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If X.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, X, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Commas become points before parsing with the invariant culture, so "12,5" and "12.5" both
    ''' return "12.5". "1.234,5" becomes "1.234.5" and throws, because NumberStyles.Float allows no
    ''' group separators. Float does accept exponents, so "1e3" returns "1000". Nothing throws on
    ''' Replace.
    ''' </summary>
    Private Shared Function ToInvariantDecimalText(text As String) As String
        Return Decimal.Parse(text.Replace(","c, "."c), NumberStyles.Float, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The label shows the whole-day difference, the separator fragment and a translated suffix.
    ''' For example, the 1st to the 31st gives 30, and a reversed range gives a negative count. On
    ''' any error the label keeps its old text.
    ''' </summary>
    Private Sub UpdateDayCountLabel(label As LabelControl, startDate As DateTime, endDate As DateTime)
        Try
            label.Text = DateDiff(DateInterval.Day, startDate, endDate).ToString() & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1142957684))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The start-change and end-change handlers pass the same arguments, so the label always
    ''' reflects both editors whichever one fired.
    ''' </summary>
    Private Sub UpdateDayCountOnStartChanged(sender As Object, e As EventArgs)
        UpdateDayCountLabel(ApplyLabel, ToDateEdit.DateTime, ExpiryDateEdit.DateTime)
    End Sub

    Private Sub UpdateDayCountOnEndChanged(sender As Object, e As EventArgs)
        UpdateDayCountLabel(ApplyLabel, ToDateEdit.DateTime, ExpiryDateEdit.DateTime)
    End Sub

End Class
