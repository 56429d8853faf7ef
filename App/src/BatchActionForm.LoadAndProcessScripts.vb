' Runs batch updates for the records whose ids arrive as a comma-separated list in SourcePaths,
' from a DevExpress form. The Load handler splits that list into _selectedFiles, binds the lookup
' editors, sets default editor values, and then translates the form. Each action handler asks for
' confirmation and builds one script string per selected id from resource templates and the
' current editor values. It hands the whole list to DataAccess2.RunScriptsWithProgressAndSql, then
' reloads the selection grid and reselects the same ids. Scripts are only collected inside the
' loop, so an error on any id stops the action before anything is executed.
Imports DevExpress.BarCodes
Imports DevExpress.Export
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.Runtime.InteropServices.Marshal
Imports System.Web
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Partial Public NotInheritable Class BatchActionForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load handler. It fills _selectedFiles, which every action handler later reads, so it must
    ''' run before any of them. Each BindLookUpFromFile call reads its source text back from the
    ''' editor's Tag, so a Tag is always set just before the bind that uses it.
    ''' </summary>
    Private Sub InitializeControls(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' "3,5,9" gives three entries. An empty SourcePaths still gives one empty entry, which
            ' FormatRecordId later rejects with a FormatException.
            _selectedFiles = SourcePaths.Split(CChar(","))
            _notesMemo.Text = SourcePaths
            ' The title puts the selected count between two resource texts, so three ids show the
            ' prefix, then "3", then the suffix.
            Me.Text = My.Resources.ResourceManager.GetString("5180", Converter.CultureInfo) + _selectedFiles.Length.ToString + My.Resources.ResourceManager.GetString("5181", Converter.CultureInfo)
            ' The lookup source is assembled from fixed resource pieces with translated pieces
            ' between them, so the list follows the current translation.
            _firstLookUp.Tag = My.Resources.ResourceManager.GetString("10159", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("5129", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("5179", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("1383", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("1385", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("760", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("1384", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("5137", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("1388", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("5183", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("1386", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("5184", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("11400", Converter.CultureInfo)
            GridHelper.BindLookUpFromFile(_firstLookUp, CStr(_firstLookUp.Tag), My.Resources.ResourceManager.GetString("804", Converter.CultureInfo), My.Resources.ResourceManager.GetString("12467", Converter.CultureInfo), String.Empty, False, 12)
            ' Selecting 0 makes GetModeLabel return a non-empty label by default, so
            ' RunBatchWithMode can run without the user changing this lookup.
            _firstLookUp.EditValue = 0
            ' Unlike the other pieces, the last part here is a literal text rather than a
            ' resource, so it is neither translated nor culture-dependent.
            _fourthLookUp.Tag = My.Resources.ResourceManager.GetString("10159", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("5130", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("5179", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("12430", Converter.CultureInfo)) & "İŞLEM KATEGORİSİ"
            GridHelper.BindLookUpFromFile(_fourthLookUp, CStr(_fourthLookUp.Tag), My.Resources.ResourceManager.GetString("804", Converter.CultureInfo), My.Resources.ResourceManager.GetString("12467", Converter.CultureInfo), String.Empty, False, 12)
            _fourthLookUp.EditValue = 0

            ' Prefills the text box with the folder stored in DatabaseHelper.FileBrowseFolder.
            _fifthTextBox.Text = DatabaseHelper.FileBrowseFolder
            ' This lookup is bound to an in-memory table instead of a file source. Its EditValue
            ' is later inserted directly into the scripts built by ProcessWithLog and
            ' ProcessWithValue.
            GridHelper.BindLookUpTable(_secondLookUp, RemoteSync.LoadSortedTree("{click}", String.Empty), My.Resources.ResourceManager.GetString("12400", Converter.CultureInfo), "{click}", My.Resources.ResourceManager.GetString("12401", Converter.CultureInfo), False, 12)
            _sixthLookUp.Tag = My.Resources.ResourceManager.GetString("379", Converter.CultureInfo)
            GridHelper.BindLookUpFromFile(_sixthLookUp, CStr(_sixthLookUp.Tag), My.Resources.ResourceManager.GetString("804", Converter.CultureInfo), My.Resources.ResourceManager.GetString("380", Converter.CultureInfo), String.Empty, False, 12)
            _fifthLookUp.Tag = My.Resources.ResourceManager.GetString("818", Converter.CultureInfo)
            GridHelper.BindLookUpFromFile(_fifthLookUp, CStr(_fifthLookUp.Tag), My.Resources.ResourceManager.GetString("804", Converter.CultureInfo), My.Resources.ResourceManager.GetString("380", Converter.CultureInfo), String.Empty, False, 12)
            _seventhLookUp.Tag = My.Resources.ResourceManager.GetString("821", Converter.CultureInfo)
            GridHelper.BindLookUpFromFile(_seventhLookUp, CStr(_seventhLookUp.Tag), My.Resources.ResourceManager.GetString("804", Converter.CultureInfo), My.Resources.ResourceManager.GetString("380", Converter.CultureInfo), String.Empty, False, 12)
            _eighthLookUp.Tag = My.Resources.ResourceManager.GetString("819", Converter.CultureInfo)
            GridHelper.BindLookUpFromFile(_eighthLookUp, CStr(_eighthLookUp.Tag), My.Resources.ResourceManager.GetString("804", Converter.CultureInfo), My.Resources.ResourceManager.GetString("380", Converter.CultureInfo), String.Empty, False, 12)
            _thirdLookUp.Tag = My.Resources.ResourceManager.GetString("6000", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("12110", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("12111", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("1400", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("1384", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("5185", Converter.CultureInfo)) & My.Resources.ResourceManager.GetString("11400", Converter.CultureInfo)
            GridHelper.BindLookUpFromFile(_thirdLookUp, CStr(_thirdLookUp.Tag), My.Resources.ResourceManager.GetString("804", Converter.CultureInfo), My.Resources.ResourceManager.GetString("12467", Converter.CultureInfo), String.Empty, False, 12)
            ' Defaults to 1, the first of the three column choices that ProcessAndCalculate
            ' recognises, so a source column is always picked unless the user selects another
            ' value.
            _thirdLookUp.EditValue = 1

            ' Each amount box starts at zero before its mask is applied. The second box gets a 4,4
            ' mask and the others 2,2; its value feeds ExportWithPrefixText.
            _firstTextBox.EditValue = 0.0
            GridHelper.ApplyNumericMask(_firstTextBox, 2, 2)
            _thirdTextBox.EditValue = 0.0
            GridHelper.ApplyNumericMask(_thirdTextBox, 2, 2)
            _secondTextBox.EditValue = 0.0
            GridHelper.ApplyNumericMask(_secondTextBox, 4, 4)
            _fourthTextBox.EditValue = 0.0
            GridHelper.ApplyNumericMask(_fourthTextBox, 2, 2)

            ' Both pickers start at the current moment, so ShowDaysBetween would report 0 until
            ' one of them is changed.
            _firstDatePicker.DateTime = Now
            _secondDatePicker.DateTime = Now

        Catch ex As Exception
            ' Any binding or parsing error is shown in a timed alert for 10000 ms instead of
            ' closing the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when setup failed part-way, so captions are always translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the first lookup's value 0 to 5 to a resource label. Any other value, or an exception
    ''' while comparing, gives an empty string, which RunBatchWithMode treats as "no mode chosen".
    ''' </summary>
    Private Function GetModeLabel() As String
        Try
            Select Case _firstLookUp.EditValue
                Case 0
                    Return My.Resources.ResourceManager.GetString("631", Converter.CultureInfo)
                Case 1
                    Return My.Resources.ResourceManager.GetString("632", Converter.CultureInfo)
                Case 2
                    Return My.Resources.ResourceManager.GetString("822", Converter.CultureInfo)
                Case 3
                    Return My.Resources.ResourceManager.GetString("6251", Converter.CultureInfo)
                Case 4
                    Return My.Resources.ResourceManager.GetString("5725", Converter.CultureInfo)
                Case 5
                    Return My.Resources.ResourceManager.GetString("2842", Converter.CultureInfo)
                Case Else
                    Return String.Empty
            End Select
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds one script per selected id that embeds the mode label. The first check box picks
    ''' whether DataAccess.ExportFolderName or DataAccess.ConfigFileName goes into each script.
    ''' </summary>
    Private Sub RunBatchWithMode(sender As Object, e As System.EventArgs)
        Try
            Dim modeLabel As String = GetModeLabel()
            ' Checked before the confirmation dialog, so an invalid mode shows an alert and
            ' nothing is asked or run.
            If modeLabel.Length = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(My.Resources.ResourceManager.GetString("11120", Converter.CultureInfo)), 10000)
                Return
            End If
            ' The No button is the default, so pressing Enter cancels. Only an explicit Yes goes
            ' ahead.
            If XtraMessageBox.Show(TranslationModule.Translate(My.Resources.ResourceManager.GetString("845", Converter.CultureInfo)), TranslationModule.Translate(My.Resources.ResourceManager.GetString("2727", Converter.CultureInfo)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim ff As Integer
                Dim tex As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                ' With Maximum set to the id count and Step 1, the bar reaches 100% once every
                ' script has been built. The same bar is then passed to the script runner.
                _progressBar.Properties.Maximum = _selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For ff = 0 To _selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    ' Lets the form repaint the progress bar while the loop runs on the UI thread.
                    Application.DoEvents()
                    ' FormatRecordId normalises each id, so " 042" is written as 42. A non-numeric
                    ' id throws here, jumps to the Catch, and no script from this batch is run.
                    tex.Add(My.Resources.ResourceManager.GetString("2726", Converter.CultureInfo) & modeLabel & My.Resources.ResourceManager.GetString("3649", Converter.CultureInfo) & IIf(_firstCheckBox.Checked, DataAccess.ExportFolderName, DataAccess.ConfigFileName) & My.Resources.ResourceManager.GetString("5182", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("5181", Converter.CultureInfo))
                Next
                ' Guards the runner call. The grid below is refreshed even when no script was
                ' built.
                If tex.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, tex, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' IsReloading stays True while the grid reloads and the original ids are
                ' reselected, then is cleared.
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the first check box caption between two translated texts. The Checked state itself
    ''' is what RunBatchWithMode reads to choose its inserted value.
    ''' </summary>
    Private Sub UpdateCheckCaption(sender As Object, e As System.EventArgs)
        Try
            If _firstCheckBox.Checked Then
                _firstCheckBox.Text = TranslationModule.Translate(My.Resources.ResourceManager.GetString("11390", Converter.CultureInfo))
            Else
                _firstCheckBox.Text = TranslationModule.Translate(My.Resources.ResourceManager.GetString("11389", Converter.CultureInfo))
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Builds a pair of statements per id that reuse the id and the second lookup's value twice
    ''' each. DataAccess.IsDirty picks between two templates.
    ''' </summary>
    Private Sub ProcessWithLog(sender As Object, e As System.EventArgs)
        Try

            Dim ff As Integer
            If XtraMessageBox.Show(TranslationModule.Translate(My.Resources.ResourceManager.GetString("845", Converter.CultureInfo)), TranslationModule.Translate(My.Resources.ResourceManager.GetString("2727", Converter.CultureInfo)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' LogPrefix and LogLine are form members, not locals. LogPrefix is set once per
                ' run, and LogLine is overwritten for every id, so afterwards it holds the text
                ' for the last id.
                LogPrefix = My.Resources.ResourceManager.GetString("11354", Converter.CultureInfo)

                Dim tex As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = _selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For ff = 0 To _selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' IsDirty is read again for every id. Only the False branch also inserts
                    ' DataAccess.FalseText and uses different middle and closing resources.
                    If DataAccess.IsDirty Then
                        LogLine = My.Resources.ResourceManager.GetString("11453", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("1027", Converter.CultureInfo) & _secondLookUp.EditValue & My.Resources.ResourceManager.GetString("11756", Converter.CultureInfo) & My.Resources.ResourceManager.GetString("11755", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("11757", Converter.CultureInfo) & _secondLookUp.EditValue & My.Resources.ResourceManager.GetString("11549", Converter.CultureInfo)
                    Else
                        LogLine = My.Resources.ResourceManager.GetString("11453", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("1027", Converter.CultureInfo) & _secondLookUp.EditValue & My.Resources.ResourceManager.GetString("11756", Converter.CultureInfo) & My.Resources.ResourceManager.GetString("11350", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("11757", Converter.CultureInfo) & _secondLookUp.EditValue & My.Resources.ResourceManager.GetString("3650", Converter.CultureInfo) & DataAccess.FalseText & My.Resources.ResourceManager.GetString("11902", Converter.CultureInfo)
                    End If
                    ' Each script is the shared prefix followed by that id's line.
                    tex.Add(LogPrefix & LogLine)
                Next
                If tex.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, tex, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the second lookup's current value against every selected id, one script per id, using
    ''' the same confirm, progress and refresh sequence as the other actions.
    ''' </summary>
    Private Sub ProcessWithValue(sender As Object, e As System.EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(My.Resources.ResourceManager.GetString("845", Converter.CultureInfo)), TranslationModule.Translate(My.Resources.ResourceManager.GetString("2727", Converter.CultureInfo)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim tex As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = _selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For ff = 0 To _selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The lookup's EditValue is concatenated as it stands, so the script contains
                    ' its default string form.
                    tex.Add(My.Resources.ResourceManager.GetString("11452", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("11751", Converter.CultureInfo) & _secondLookUp.EditValue & My.Resources.ResourceManager.GetString("5181", Converter.CultureInfo))
                Next
                If tex.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, tex, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the second check box caption. Its Checked state also picks which column set
    ''' ProcessAndCalculate reads.
    ''' </summary>
    Private Sub UpdateOptionCaption(sender As Object, e As System.EventArgs)
        Try
            If _secondCheckBox.Checked Then
                _secondCheckBox.Text = TranslationModule.Translate(My.Resources.ResourceManager.GetString("12465", Converter.CultureInfo))
            Else
                _secondCheckBox.Text = TranslationModule.Translate(My.Resources.ResourceManager.GetString("12472", Converter.CultureInfo))
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Reads a stored decimal for each id, raises it by the percentage in the first text box, and
    ''' writes it back. The confirmation uses a different message resource than the other actions.
    ''' </summary>
    Private Sub ProcessAndCalculate(sender As Object, e As System.EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(My.Resources.ResourceManager.GetString("6252", Converter.CultureInfo)), TranslationModule.Translate(My.Resources.ResourceManager.GetString("2727", Converter.CultureInfo)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim tex As New List(Of String)
                Dim ff As Integer
                Dim salparamettr As String
                Dim gelendo As Decimal
                Dim donhesap As Decimal
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = _selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                ' The table is reloaded on every run, so the amounts reflect the data as it stands
                ' when the user confirms.
                _resultTable = DataAccess2.FillDataTable(My.Resources.ResourceManager.GetString("6606", Converter.CultureInfo), My.Resources.ResourceManager.GetString("6607", Converter.CultureInfo))
                ' Keys the table on the same column that the lookups use as their value member.
                ' FindDecimalValue then receives this table together with each record id.
                _resultTable.PrimaryKey = {_resultTable.Columns(My.Resources.ResourceManager.GetString("804", Converter.CultureInfo))}
                salparamettr = String.Empty
                ' The third lookup (1, 2 or 3) combined with the second check box selects one of
                ' six column names. Any other value leaves salparamettr empty.
                If _thirdLookUp.EditValue = 1 Then
                    If _secondCheckBox.Checked Then
                        salparamettr = My.Resources.ResourceManager.GetString("11340", Converter.CultureInfo)
                    Else
                        salparamettr = My.Resources.ResourceManager.GetString("11102", Converter.CultureInfo)
                    End If
                ElseIf _thirdLookUp.EditValue = 2 Then
                    If _secondCheckBox.Checked Then
                        salparamettr = My.Resources.ResourceManager.GetString("11342", Converter.CultureInfo)
                    Else
                        salparamettr = My.Resources.ResourceManager.GetString("11121", Converter.CultureInfo)
                    End If
                ElseIf _thirdLookUp.EditValue = 3 Then
                    If _secondCheckBox.Checked Then
                        salparamettr = My.Resources.ResourceManager.GetString("11339", Converter.CultureInfo)
                    Else
                        salparamettr = My.Resources.ResourceManager.GetString("11124", Converter.CultureInfo)
                    End If
                End If

                For ff = 0 To _selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    Me.Refresh()
                    ' Unlike the other handlers, the id is converted with CInt on the raw text
                    ' rather than with FormatRecordId.
                    gelendo = SqlClauseBuilder.FindDecimalValue(_resultTable, salparamettr, CInt(_selectedFiles(ff)))
                    ' With the third check box ticked, ids whose found amount is 0 get no script.
                    ' If every id is skipped, the list stays empty and only the grid refresh
                    ' happens.
                    If _thirdCheckBox.Checked And gelendo = 0 Then
                        Continue For
                    End If
                    ' New amount = old × (1 + percent/100), rounded to the spinner's number of
                    ' decimals. Math.Round on Decimal rounds halves to even, so 100 with 12.5
                    ' percent gives 112.5 and then 112 at 0 decimals, while 200 with 10 gives 220.
                    donhesap = Math.Round(gelendo + gelendo * _firstTextBox.EditValue / 100, Convert.ToInt32(_firstSpinner.EditValue))
                    ' CStr formats with the current culture, so the value goes through
                    ' AppHelper.NormalizeDecimalPoint before it is placed in the script. The same
                    ' templates as ExportWithPrefixText are used, with a computed value instead of
                    ' a fixed one.
                    tex.Add(My.Resources.ResourceManager.GetString("11449", Converter.CultureInfo) & AppHelper.NormalizeDecimalPoint(CStr(donhesap)) & My.Resources.ResourceManager.GetString("11448", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("5181", Converter.CultureInfo))
                Next
                If tex.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, tex, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Writes one fixed amount from the second text box to every selected id, using the same script
    ''' templates as ProcessAndCalculate.
    ''' </summary>
    Private Sub ExportWithPrefixText(sender As Object, e As System.EventArgs)
        Try
            ' The confirmation text is a translated format string with the text box's displayed
            ' value in its placeholder, so the user sees the amount before confirming.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(My.Resources.ResourceManager.GetString("12183", Converter.CultureInfo)), _secondTextBox.Text), TranslationModule.Translate(My.Resources.ResourceManager.GetString("2727", Converter.CultureInfo)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim tex As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = _selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For ff = 0 To _selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' FormatDecimalValue is computed again for each id, but every script gets the
                    ' same culture-independent number.
                    tex.Add(My.Resources.ResourceManager.GetString("11449", Converter.CultureInfo) & FormatDecimalValue(_secondTextBox.EditValue) & My.Resources.ResourceManager.GetString("11448", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("5181", Converter.CultureInfo))
                Next
                If tex.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, tex, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the third text box amount, together with the second spinner's value, to every
    ''' selected id. The confirmation shows the text box's displayed text first.
    ''' </summary>
    Private Sub ExportWithAmountText(sender As Object, e As System.EventArgs)
        Try
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(My.Resources.ResourceManager.GetString("12181", Converter.CultureInfo)), _thirdTextBox.Text), TranslationModule.Translate(My.Resources.ResourceManager.GetString("2727", Converter.CultureInfo)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim tex As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = _selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For ff = 0 To _selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The spinner value is concatenated directly, while the amount goes through
                    ' FormatDecimalValue so its decimal separator does not depend on the culture.
                    tex.Add(My.Resources.ResourceManager.GetString("11454", Converter.CultureInfo) & FormatDecimalValue(_thirdTextBox.EditValue) & My.Resources.ResourceManager.GetString("11762", Converter.CultureInfo) & _secondSpinner.EditValue & My.Resources.ResourceManager.GetString("11763", Converter.CultureInfo) & FormatRecordId(_selectedFiles(ff)) & My.Resources.ResourceManager.GetString("5181", Converter.CultureInfo))
                Next
                If tex.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, tex, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Trims the id, parses it as an invariant integer and prints it again, so " 007 " becomes "7".
    ''' Empty or non-numeric text throws a FormatException, and an id too large for Integer throws
    ''' an OverflowException.
    ''' </summary>
    Private Shared Function FormatRecordId(value As String) As String
        Return Integer.Parse(value.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Converts an editor value to Decimal, reading any string with the current culture, then
    ''' prints it with a '.' separator. With a comma-decimal culture, the text "12,5" becomes
    ''' "12.5".
    ''' </summary>
    Private Shared Function FormatDecimalValue(value As Object) As String
        Return Convert.ToDecimal(value, CultureInfo.CurrentCulture).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Writes the whole-day difference plus a suffix and a translated word into the given label. An
    ''' end before the start gives a negative count, and any failure leaves the old text in place.
    ''' </summary>
    Private Sub ShowDaysBetween(label As DevExpress.XtraEditors.LabelControl, startDate As Date, endDate As Date)
        Try
            label.Text = DateDiff(DateInterval.Day, startDate, endDate).ToString + My.Resources.ResourceManager.GetString("1467", Converter.CultureInfo) & TranslationModule.Translate(My.Resources.ResourceManager.GetString("6077", Converter.CultureInfo))
        Catch

        End Try
    End Sub

End Class
