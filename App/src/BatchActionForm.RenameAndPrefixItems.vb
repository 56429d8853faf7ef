' Runs batch operations over the items in _selectedFiles, or over the rows a query for SourcePaths
' returns, after a Yes/No/Cancel question where only Yes continues. Most handlers build one script
' string per selected item by joining fixed CallerVerifier.GetString2 fragments around the item,
' step _progressBar once per item, and pass the whole list to
' DataAccess2.RunScriptsWithProgressAndSql. They then reload the shared selection grid from
' ServiceRegistry and reselect SourcePaths. Two rename handlers instead walk a loaded table,
' rename existing files on disk, write each new path back with one statement per row, and log
' every outcome into _dataGridView. Each handler catches its own exceptions and shows them as a
' timed alert.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class BatchActionForm
  Inherits XtraForm

  ''' <summary>
  ''' Builds one script per entry of _selectedFiles and runs them as a single batch. The default
  ''' button is Button2, so pressing Enter answers No, and No and Cancel both return without
  ''' changes. If _selectedFiles is Nothing, reading Length throws and the catch below reports it.
  ''' </summary>
  Private Sub ExportSelectedFiles(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143195566)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        Dim scripts As New List(Of String)()
        ' Maximum equals the item count and Step is 1, so the bar reads 100% once the loop has
        ' stepped through every item before the runner is called. For example, 4 items give 25%
        ' per step. The same bar is then handed to the runner.
        _progressBar.Properties.Step = 1
        _progressBar.Properties.PercentView = True
        _progressBar.Properties.Maximum = Me._selectedFiles.Length
        _progressBar.Properties.Minimum = 0
        _progressBar.EditValue = 0
        For h As Integer = 0 To Me._selectedFiles.Length - 1
          _progressBar.PerformStep()
          _progressBar.Update()
          ' The loop runs on the UI thread, so DoEvents lets the bar repaint and the form handle
          ' pending input between items.
          Application.DoEvents()
          ' DataAccess.IsLocalMode chooses one of two fragments, so the same loop yields different
          ' script text in local and non-local mode. The item itself is inserted unchanged between
          ' fixed fragments.
          scripts.Add(CallerVerifier.GetString2(-1144012516) + CStr(IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072))) + CallerVerifier.GetString2(-1142924197) + Me._selectedFiles(h) + CallerVerifier.GetString2(-1144100262))
        Next
        ' With an empty selection the list stays empty and the runner is skipped, but the grid
        ' below is still reloaded.
        If scripts.Count > 0 Then DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
        ' IsReloading brackets the reload: it is raised before RefreshData and lowered only after
        ' SelectRowsByNames has restored the rows named by SourcePaths.
        ServiceRegistry.GetSelectionGridForm2().IsReloading = True
        ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
        ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = False
      End If
    Catch ex As Exception
      ' Any exception from building, running or reloading ends here, and only its message is
      ' shown, with 10000 as the second argument as in every handler of the form.
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Recomputes one decimal per selected item by the percentage in _thirdSpinner, rounds it to the
  ''' number of places in _firstSpinner, and writes it together with both picker dates. Two checks
  ''' run before the confirmation, and each returns without building anything.
  ''' </summary>
  Private Sub ProcessSelectedBatch(ByVal sender As Object, ByVal e As EventArgs)
    Try
      Try
        ' DateDiff counts day boundaries from the first picker to the second, so a negative result
        ' means the second date is earlier. For example, the 10th followed by the 9th gives -1 and
        ' aborts.
        If DateDiff(DateInterval.Day, _firstDatePicker.DateTime, _secondDatePicker.DateTime) < 0 Then
          XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143195271)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)))
          Return
        End If
        ' A percentage of zero would add nothing to any value, so focus moves to the spinner and
        ' the method returns. EditValue is an Object and is compared late-bound.
        If _thirdSpinner.EditValue = 0 Then
          _thirdSpinner.Select()
          XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143194970)), CallerVerifier.GetString2(-1144101147))
          Return
        End If
        ' The confirmation text is a format string filled with the spinner's displayed text, not
        ' its numeric value.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143195115)), _thirdSpinner.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
          Dim scripts As New List(Of String)()
          _progressBar.Properties.Step = 1
          _progressBar.Properties.PercentView = True
          _progressBar.Properties.Maximum = Me._selectedFiles.Length
          _progressBar.Properties.Minimum = 0
          _progressBar.EditValue = 0
          Dim script As String
          ' The checkbox picks one of two fragments. Fixed text is wrapped around that fragment to
          ' form the query whose result supplies each item's current value.
          If _ninthCheckBox.Checked Then script = CallerVerifier.GetString2(-1144247938) Else script = CallerVerifier.GetString2(-1144247979)
          script = CallerVerifier.GetString2(-1143073545) + script + CallerVerifier.GetString2(-1143194844)
          Me._resultTable = DataAccess2.FillDataTable(script, CallerVerifier.GetString2(-1144031639))
          ' Assigning PrimaryKey adds a uniqueness constraint on that column. If the loaded rows
          ' hold duplicate or null keys, the assignment throws and the catch reports it before any
          ' script is built.
          Me._resultTable.PrimaryKey = New DataColumn() {Me._resultTable.Columns(CallerVerifier.GetString2(-1144101327))}
          Dim baseValue As Decimal
          Dim newValue As Decimal
          For j As Integer = 0 To Me._selectedFiles.Length - 1
            _progressBar.PerformStep()
            _progressBar.Update()
            Application.DoEvents()
            ' Repaints the whole form on every pass, in addition to the bar's own Update.
            Me.Refresh()
            ' The current value for this item is read from _resultTable by the item's name. The
            ' table stays in the field after the method ends.
            baseValue = SqlClauseBuilder.FindDecimalValue(Me._resultTable, CallerVerifier.GetString2(-1143194524), Me._selectedFiles(j))
            ' With base 200 and spinner 10, the result is 200 + 2000/100 = 220, and a spinner of
            ' -5 gives 190. Math.Round on a Decimal rounds midpoints to even, so 2.345 with
            ' _firstSpinner at 2 becomes 2.34. A place count outside 0 to 28 throws.
            newValue = Math.Round(baseValue + ((baseValue * _thirdSpinner.EditValue) / 100), Convert.ToInt32(_firstSpinner.EditValue))
            ' CStr formats newValue with the current culture, which may use a comma, so the text
            ' passes through NormalizeDecimalPoint before joining. Both dates are taken from the
            ' pickers' display text through FormatQuotedDate, not from their DateTime values.
            script = CallerVerifier.GetString2(-1144012516) + CStr(IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072))) + CallerVerifier.GetString2(-1142923784) + AppHelper.NormalizeDecimalPoint(CStr(newValue)) + CallerVerifier.GetString2(-1142923840) + AppHelper.FormatQuotedDate(_firstDatePicker.Text) + CallerVerifier.GetString2(-1144066343) + CallerVerifier.GetString2(-1142923866) + AppHelper.FormatQuotedDate(_secondDatePicker.Text) + CallerVerifier.GetString2(-1144825561) + Me._selectedFiles(j) + CallerVerifier.GetString2(-1144100262)
            scripts.Add(script)
          Next
          If scripts.Count > 0 Then DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
          ServiceRegistry.GetSelectionGridForm2().IsReloading = True
          ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
          ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
          ServiceRegistry.GetSelectionGridForm2().IsReloading = False
        End If
      Catch ex As Exception
        GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
      End Try
    Finally
    End Try
  End Sub

  ''' <summary>
  ''' Both date handlers recompute the same label from the two pickers' DateTime values, so a change
  ''' to either date keeps it current.
  ''' </summary>
  Private Sub OnFromDateChanged(ByVal sender As Object, ByVal e As EventArgs)
    Me.ShowDaysBetween(_ninthLabel, _firstDatePicker.DateTime, _secondDatePicker.DateTime)
  End Sub

  Private Sub OnToDateChanged(ByVal sender As Object, ByVal e As EventArgs)
    Me.ShowDaysBetween(_ninthLabel, _firstDatePicker.DateTime, _secondDatePicker.DateTime)
  End Sub

  Private Sub OpenPreviewWindow(ByVal sender As Object, ByVal e As EventArgs)
    ' Opens a separate non-modal grid window sized 1024 by 728, titled with this form's text and
    ' given the tree that RemoteSync.LoadSortedTree returns.
    Dim previewForm As New GridForm8(String.Empty, Me.Text, 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, RemoteSync.LoadSortedTree(String.Empty, String.Empty))
    ' An owned form stays in front of this form, minimizes with it and closes when it closes.
    Me.AddOwnedForm(previewForm)
    previewForm.Show()
  End Sub

  ''' <summary>
  ''' Follows the same flow as ExportSelectedFiles, but each script is one opening fragment, the
  ''' item and the common closing fragment, with no IsLocalMode choice.
  ''' </summary>
  Private Sub PrependCodeToItems(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143194550)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        Dim scripts As New List(Of String)()
        _progressBar.Properties.Step = 1
        _progressBar.Properties.PercentView = True
        _progressBar.Properties.Maximum = Me._selectedFiles.Length
        _progressBar.Properties.Minimum = 0
        _progressBar.EditValue = 0
        For h As Integer = 0 To Me._selectedFiles.Length - 1
          _progressBar.PerformStep()
          _progressBar.Update()
          Application.DoEvents()
          scripts.Add(CallerVerifier.GetString2(-1142923904) + Me._selectedFiles(h) + CallerVerifier.GetString2(-1144100262))
        Next
        If scripts.Count > 0 Then DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = True
        ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
        ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = False
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Same flow as PrependCodeToItems; only the confirmation text and the opening fragment of each
  ''' script differ.
  ''' </summary>
  Private Sub PrependTagToItems(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143194284)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        Dim scripts As New List(Of String)()
        _progressBar.Properties.Step = 1
        _progressBar.Properties.PercentView = True
        _progressBar.Properties.Maximum = Me._selectedFiles.Length
        _progressBar.Properties.Minimum = 0
        _progressBar.EditValue = 0
        For h As Integer = 0 To Me._selectedFiles.Length - 1
          _progressBar.PerformStep()
          _progressBar.Update()
          Application.DoEvents()
          scripts.Add(CallerVerifier.GetString2(-1142923951) + Me._selectedFiles(h) + CallerVerifier.GetString2(-1144100262))
        Next
        If scripts.Count > 0 Then DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = True
        ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
        ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = False
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' A third variant of that flow, again differing only in its confirmation text and its opening
  ''' fragment.
  ''' </summary>
  Private Sub PrependLabelToItems(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143194048)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        Dim scripts As New List(Of String)()
        _progressBar.Properties.Step = 1
        _progressBar.Properties.PercentView = True
        _progressBar.Properties.Maximum = Me._selectedFiles.Length
        _progressBar.Properties.Minimum = 0
        _progressBar.EditValue = 0
        For h As Integer = 0 To Me._selectedFiles.Length - 1
          _progressBar.PerformStep()
          _progressBar.Update()
          Application.DoEvents()
          scripts.Add(CallerVerifier.GetString2(-1142923550) + Me._selectedFiles(h) + CallerVerifier.GetString2(-1144100262))
        Next
        If scripts.Count > 0 Then DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = True
        ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
        ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = False
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Loads the rows for SourcePaths and renames each existing file so its base name equals a name
  ''' column while keeping its extension, then writes the new full path back for that row. Each file
  ''' is renamed on disk before its statement runs. A failure midway therefore leaves earlier
  ''' renames in place and ends the loop through the catch.
  ''' </summary>
  Private Sub RenameFilesByName(ByVal sender As Object, ByVal e As EventArgs)
    Dim row As DataRow
    Dim filePath As String
    Dim extension As String
    Dim baseName As String
    Dim directory As String
    Dim newPath As String
    Dim sql As String
    Dim i As Integer
    Dim table As DataTable
    Dim newFileName As String
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143193778)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        ' SourcePaths is joined into the query as text after the qualified path from
        ' BuildQualifiedPath. Progress is sized from the returned row count, not from
        ' _selectedFiles.
        table = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143209845) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144249372), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143209838) + Me.SourcePaths + CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1143209917))
        _progressBar.Properties.Step = 1
        _progressBar.Properties.PercentView = True
        _progressBar.Properties.Maximum = table.Rows.Count
        _progressBar.Properties.Minimum = 0
        _progressBar.EditValue = 0
        filePath = String.Empty
        extension = String.Empty
        baseName = String.Empty
        directory = String.Empty
        newPath = String.Empty
        i = 0
        ' This is the same call ShowNotice makes, done before any log row is added in the loop.
        GridHelper.BindNoteColumn(_dataGrid, _dataGridView, False)
        For Each row In table.Rows
          _progressBar.PerformStep()
          _progressBar.Update()
          Application.DoEvents()
          ' A row whose path names no existing file skips the rename and is only logged in the
          ' else branch.
          If File.Exists(CStr(row.Item(CallerVerifier.GetString2(-1143209890)))) Then
            filePath = CStr(row.Item(CallerVerifier.GetString2(-1143209890)))
            directory = Path.GetDirectoryName(filePath)
            extension = Path.GetExtension(filePath)
            baseName = Path.GetFileNameWithoutExtension(filePath)
            ' Example: path C:\docs\old.pdf with name column new gives directory C:\docs,
            ' extension .pdf, base old and newFileName new.pdf. Because old differs from new, that
            ' row is renamed.
            newFileName = CStr(row.Item(CallerVerifier.GetString2(-1144124964)) & extension)
            newPath = AppHelper.CombinePathSegments(directory, CStr(row.Item(CallerVerifier.GetString2(-1144124964))))
            newPath = newPath + extension
            ' When the base name already equals the target name, the row is only logged and the
            ' counter does not move.
            If baseName = row.Item(CallerVerifier.GetString2(-1144124964)) Then
              GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209943)), filePath), _dataGridView, Nothing, String.Empty, False)
            Else
              i += 1
              ' RenameFile takes the bare new name, not a path, and renames within the same
              ' directory. It throws if that name already exists there, which ends the whole loop
              ' in the catch.
              My.Computer.FileSystem.RenameFile(filePath, newFileName)
              ' The stored value is the directory and name combined, plus the extension, with
              ' quotes escaped. It is keyed by the row's id column, and the error text and
              ' affected row count come back through the two locals.
              sql = CStr(CallerVerifier.GetString2(-1142923597) + AppHelper.EscapeQuotes(newPath) + CallerVerifier.GetString2(-1143209505) & row.Item(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
              Dim errorText As String = String.Empty
              Dim affectedRows As Integer = 0
              DataAccess2.ExecuteNonQueryWithProgress(sql, errorText, affectedRows, 30)
              GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209568)), filePath, newFileName), _dataGridView, Nothing, String.Empty, False)
            End If
          Else
            ' Blank path values are skipped without a log entry, so only non-blank missing paths
            ' are reported.
            If row.Item(CallerVerifier.GetString2(-1143209890)).ToString.Length > 0 Then
              GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209625)), row.Item(CallerVerifier.GetString2(-1143209890))), _dataGridView, Nothing, String.Empty, False)
            End If
          End If
        Next
        ServiceRegistry.GetSelectionGridForm2().IsReloading = True
        ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
        ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = False
        ' The count covers only files actually renamed; rows that were unchanged or missing are
        ' not included.
        GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209718)), i), 5000)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Walks the rows the same way as RenameFilesByName, but each new name also carries a running
  ''' index placed after a separator fragment.
  ''' </summary>
  Private Sub RenameFilesWithIndex(ByVal sender As Object, ByVal e As EventArgs)
    Dim row As DataRow
    Dim filePath As String
    Dim extension As String
    Dim baseName As String
    Dim directory As String
    Dim newPath As String
    Dim sql As String
    Dim i As Integer
    Dim table As DataTable
    Dim newFileName As String
    Try
      If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143209231)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        ' The query text is stored in DataAccess.BaseUrl and read back from there for
        ' FillDataTable, so that shared field still holds this text after the method returns.
        DataAccess.BaseUrl = CallerVerifier.GetString2(-1143209470) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142923668), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143209053) + Me.SourcePaths + CallerVerifier.GetString2(-1144100262)
        table = DataAccess2.FillDataTable(DataAccess.BaseUrl, CallerVerifier.GetString2(-1143209917))
        _progressBar.Properties.Step = 1
        _progressBar.Properties.PercentView = True
        _progressBar.Properties.Maximum = table.Rows.Count
        _progressBar.Properties.Minimum = 0
        _progressBar.EditValue = 0
        filePath = String.Empty
        extension = String.Empty
        baseName = String.Empty
        directory = String.Empty
        newPath = String.Empty
        i = 0
        GridHelper.BindNoteColumn(_dataGrid, _dataGridView, False)
        For Each row In table.Rows
          _progressBar.PerformStep()
          _progressBar.Update()
          Application.DoEvents()
          If File.Exists(CStr(row.Item(CallerVerifier.GetString2(-1143209890)))) Then
            filePath = CStr(row.Item(CallerVerifier.GetString2(-1143209890)))
            directory = Path.GetDirectoryName(filePath)
            extension = Path.GetExtension(filePath)
            baseName = Path.GetFileNameWithoutExtension(filePath)
            ' The index is read before it is incremented, so the first renamed file gets 0 and the
            ' next gets 1, and skipped or missing rows consume no index. Example: name photo and
            ' extension .jpg give photo, the separator, 0 and .jpg.
            newFileName = CStr(row.Item(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1144076964) & i.ToString & extension)
            newPath = AppHelper.CombinePathSegments(directory, CStr(row.Item(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1144076964) & i.ToString))
            newPath = newPath + extension
            ' The comparison uses the bare name without any index, so a file whose name already
            ' ends in an index still takes the rename branch.
            If baseName = row.Item(CallerVerifier.GetString2(-1144124964)) Then
              GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209943)), filePath), _dataGridView, Nothing, String.Empty, False)
            Else
              i += 1
              My.Computer.FileSystem.RenameFile(filePath, newFileName)
              ' This update is keyed by a different row column from the one RenameFilesByName
              ' uses.
              sql = CStr(CallerVerifier.GetString2(-1142923699) + AppHelper.EscapeQuotes(newPath) + CallerVerifier.GetString2(-1143208723) & row.Item(CallerVerifier.GetString2(-1144208395)) & CallerVerifier.GetString2(-1144100262))
              Dim errorText As String = String.Empty
              Dim affectedRows As Integer = 0
              DataAccess2.ExecuteNonQueryWithProgress(sql, errorText, affectedRows, 30)
              GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209568)), filePath, newFileName), _dataGridView, Nothing, String.Empty, False)
            End If
          Else
            If row.Item(CallerVerifier.GetString2(-1143209890)).ToString.Length > 0 Then
              GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209625)), row.Item(CallerVerifier.GetString2(-1143209890))), _dataGridView, Nothing, String.Empty, False)
            End If
          End If
        Next
        ServiceRegistry.GetSelectionGridForm2().IsReloading = True
        ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
        ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
        ServiceRegistry.GetSelectionGridForm2().IsReloading = False
        ' Because i serves as both the index and the count, the reported number equals the index
        ' the next rename would have used.
        GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143209718)), i), 5000)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Only calls BindNoteColumn on the log grid, which is the same call both rename handlers make
  ''' before logging.
  ''' </summary>
  Private Sub ShowNotice(ByVal sender As Object, ByVal e As EventArgs)
    GridHelper.BindNoteColumn(_dataGrid, _dataGridView, False)
  End Sub

  Private Sub ShowHelpMessage(ByVal sender As Object, ByVal e As EventArgs)
    ' Passes the log grid view and the shared progress bar to GridHelper.ExportGridToFile.
    GridHelper.ExportGridToFile(_dataGridView, _progressBar, Nothing, False, String.Empty, False)
  End Sub

  ''' <summary>
  ''' Writes 1-based row numbers into the row indicator, so handle 0 shows 1 and handle 4 shows 5.
  ''' Negative handles, which belong to rows that are not data rows, keep their default text. The
  ''' empty catch keeps any error during painting from escaping.
  ''' </summary>
  Private Sub DrawRowNumber(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs)
    Try
      If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
        e.Info.DisplayText = (e.RowHandle + 1).ToString()
      End If
    Catch
    End Try
  End Sub
End Class
