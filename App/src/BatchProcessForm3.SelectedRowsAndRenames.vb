' Event handlers of the batch form that act either on the identifiers in SelectedItems or on file
' rows fetched for ContextName. Five handlers follow one path: a Yes/No/Cancel prompt that
' defaults to No, a loop that builds one script per selected item while stepping ProgressBar, a
' single DataAccess2.RunScriptsWithProgressAndSql call with the whole list, and then a reload of
' the main form obtained from ServiceRegistry. The two rename handlers read rows from the database
' instead, rename each existing file on disk, write the new path back, and log every outcome into
' ReportGridView. In the handlers that use a Try block, any exception ends the work and its
' message goes to GridHelper.ShowTimedAlert.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class BatchProcessForm3
    Inherits XtraForm

    ''' <summary>
    ''' Collects one script per entry in SelectedItems, runs them together and refreshes the main
    ''' form; the prompt texts pass through TranslationModule.Translate before display.
    ''' </summary>
    Private Sub ExportSelectedRows(sender As Object, e As EventArgs)
        Try
            ' Only Yes proceeds; No, Cancel or closing the box leaves everything untouched, and
            ' Button2 makes No the default so pressing Enter does not start the batch.
            If XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda yakin untuk Finalize Sisa berdasarkan Status ini?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim ListIP As New List(Of String)

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' The bar is sized to the selected item count with a step of 1, so it reaches
                ' Maximum after the last item; with no items Maximum is 0 and the loop does not
                ' run.
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                ' Nothing is sent to the database inside this loop; scripts are only collected,
                ' and the same ProgressBar is handed to RunScriptsWithProgressAndSql afterwards.
                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' DoEvents lets the bar repaint and keeps the window responsive, which also
                    ' lets other pending events on this form be handled before the loop finishes.
                    Application.DoEvents()
                    ListIP.Add("lGI PTRx" & SelectedItems(i) & "')")
                Next
                ' With an empty selection no script runs, yet the main form below is still
                ' reloaded.
                If ListIP.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListIP, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
                End If

                ' isModified on the main form is raised only around ReloadData and CheckRowsByList
                ' and lowered afterwards; CheckRowsByList runs after the reload and receives this
                ' form's ContextName.
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False

            End If
        Catch ex As Exception
            ' Any exception from building scripts, running them or refreshing the main form stops
            ' the handler here; scripts that already ran are not undone by this code.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the dates and the percentage, then for each selected item reads its current rate from
    ''' a freshly loaded LookupTable, applies the percentage from SearchText, and builds one script
    ''' carrying the new rate, the RegionLookUp and LimitSpin values and both dates.
    ''' </summary>
    Private Sub CalculateAndSaveRates2(sender As Object, e As EventArgs)
        Try
            ' DateDiff(Day, a, b) returns b minus a in days, so this stops when StartDateEdit
            ' falls before EndDateEdit: End on the 10th and Start on the 5th gives -5 and the
            ' handler exits after the message.
            If DateDiff(DateInterval.Day, EndDateEdit.DateTime, StartDateEdit.DateTime) < 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""))
                Exit Sub
            End If
            ' A zero percentage would leave every rate unchanged, so it is rejected and focus
            ' returns to SearchText before the message appears.
            If SearchText.EditValue = 0 Then
                SearchText.Select()
                XtraMessageBox.Show(TranslationModule.Translate(""), "")
                Exit Sub
            End If
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(""), SearchText.Text), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim ListIP As New List(Of String)

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                Dim sql, filter As String
                If CheckK.Checked Then filter = "" Else filter = ""
                sql = "" & filter & ""
                ' LookupTable is a form-level field replaced on every run, so it still holds this
                ' run's data after the handler returns.
                LookupTable = DataAccess2.FillDataTable(sql, "")
                ' A primary key lets rows be located by key value; each item is converted with
                ' CInt before the lookup below, so a non-numeric item raises an exception that
                ' ends the handler at the Catch.
                LookupTable.PrimaryKey = New DataColumn() {LookupTable.Columns("")}

                Dim rate, newRate As Decimal
                Dim prefix As String = ""
                For i = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    Me.Refresh()
                    rate = SqlClauseBuilder.FindDecimalValue(LookupTable, "", CInt(SelectedItems(i)))
                    ' New rate = rate + rate × percentage / 100, rounded to the decimals in
                    ' PageSpin: 12.345 with 10 and 2 decimals gives 12.345 + 1.2345 = 13.5795,
                    ' rounded to 13.58; a percentage of -10 gives 11.1105, rounded to 11.11.
                    newRate = CDec(Math.Round(rate + rate * SearchText.EditValue / 100, Convert.ToInt32(PageSpin.EditValue)))
                    ' CStr formats newRate in the current culture, which is why the text goes
                    ' through AppHelper.NormalizeDecimalPoint before joining the script; the dates
                    ' go through AppHelper.FormatQuotedDate from their Text, not their DateTime.
                    sql = CStr(prefix & SelectedItems(i) & "" & RegionLookUp.EditValue & "" & LimitSpin.EditValue & "" & AppHelper.NormalizeDecimalPoint(CStr(newRate)) & "" & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "" & AppHelper.FormatQuotedDate(StartDateEdit.Text) & "')")
                    ListIP.Add(sql)
                Next
                If ListIP.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListIP, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Recomputes FilterLabel from the two date editors; ReloadGridData makes the identical call
    ''' with EndDateEdit before StartDateEdit.
    ''' </summary>
    Private Sub RefreshGridData(sender As Object, e As EventArgs)
        UpdateDayCountLabel(FilterLabel, EndDateEdit.DateTime, StartDateEdit.DateTime)
    End Sub

    Private Sub ReloadGridData(sender As Object, e As EventArgs)
        UpdateDayCountLabel(FilterLabel, EndDateEdit.DateTime, StartDateEdit.DateTime)
    End Sub

    ''' <summary>
    ''' Opens a GridForm8 whose tree comes from RemoteSync.LoadSortedTree and which receives this
    ''' form's Text.
    ''' </summary>
    Private Sub OpenPreviewWindow(sender As Object, e As EventArgs)
        Dim previewForm As New GridForm8(String.Empty, Text, 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, RemoteSync.LoadSortedTree(String.Empty, String.Empty))
        ' As an owned form the preview closes with this form and stays in front of it; Show
        ' returns at once, so the preview is modeless.
        MyBase.AddOwnedForm(previewForm)
        previewForm.Show()
    End Sub

    ''' <summary>
    ''' Same collect-run-refresh sequence as ExportSelectedRows, with its own prompt and fixed text
    ''' around each item.
    ''' </summary>
    Private Sub SendSelectedRows(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim ListIP As New List(Of String)

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ListIP.Add("" & SelectedItems(i) & "')")
                Next
                If ListIP.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListIP, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Same sequence as SendSelectedRows with its own prompt and script text; a change to the
    ''' shared sequence has to be repeated in every copy, including ArchiveSelectedRows below.
    ''' </summary>
    Private Sub PrintSelectedRows(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim ListIP As New List(Of String)

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ListIP.Add("" & SelectedItems(i) & "')")
                Next
                If ListIP.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListIP, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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

    Private Sub ArchiveSelectedRows(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim ListIP As New List(Of String)

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For i As Integer = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ListIP.Add("" & SelectedItems(i) & "')")
                Next
                If ListIP.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListIP, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Reads file rows for ContextName, renames each existing file on disk to the name held in its
    ''' row, writes the new full path back with one statement per file, and logs each outcome in
    ''' ReportGridView before showing the count of renamed files.
    ''' </summary>
    Private Sub RenameMatchedFiles(sender As Object, e As EventArgs)
        Dim filePath, newPath As String
        Dim extension As String
        Dim renamedCount As Integer
        Dim fileTable As DataTable
        Dim baseName, folderPath, newName As String
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                fileTable = DataAccess2.FillDataTable("" & DataAccess.BuildQualifiedPath("", "") & "" & ContextName & "')", "")

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' The bar counts every fetched row, including rows whose file is missing or
                ' already carries the target name.
                ProgressBar.Properties.Maximum = fileTable.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                filePath = String.Empty
                extension = String.Empty
                baseName = String.Empty
                folderPath = String.Empty
                newPath = String.Empty
                renamedCount = 0
                GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)

                For Each row As DataRow In fileTable.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ' A row whose path does not exist on disk is not renamed; it is logged only if
                    ' its path text is non-empty, so blank rows are passed over silently.
                    If File.Exists(CStr(row(""))) Then
                        filePath = CStr(row(""))
                        folderPath = Path.GetDirectoryName(filePath)
                        extension = Path.GetExtension(filePath)
                        baseName = Path.GetFileNameWithoutExtension(filePath)
                        ' newName is a bare file name, as My.Computer.FileSystem.RenameFile
                        ' requires, while newPath is the full target path used for the database
                        ' update and for undoing the rename; C:\Docs\Scan1.pdf with target Invoice
                        ' gives newName Invoice.pdf and a newPath in C:\Docs ending in
                        ' Invoice.pdf.
                        newName = CStr(row("") & extension)
                        newPath = AppHelper.CombinePathSegments(folderPath, CStr(row("")))
                        newPath &= extension
                        ' The comparison uses the name without extension, so when the base name
                        ' already equals the target only a log row is written and the file is left
                        ' alone.
                        If baseName = row("") Then
                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(""), filePath), ReportGridView, Nothing, String.Empty, False)
                        Else
                            renamedCount += 1
                            ' RenameFile throws if a file with the new name already exists in the
                            ' folder, which ends the whole batch at the outer Catch; files renamed
                            ' earlier keep their new names.
                            My.Computer.FileSystem.RenameFile(filePath, newName)
                            ' Apostrophes in newPath are doubled so the path stays inside its
                            ' quoted SQL literal; the row value after it is appended as is.
                            Dim updateSql As String = CStr("" & newPath.Replace("'", "''") & "" & row("") & "')")
                            Try
                                DataAccess2.ExecuteNonQueryWithProgress(updateSql, String.Empty, 0, 30)
                            Catch
                                ' If the update fails, the file is renamed back to its original
                                ' name so disk and database stay in step, and the exception is
                                ' rethrown to stop the batch at the outer handler.
                                My.Computer.FileSystem.RenameFile(newPath, Path.GetFileName(filePath))
                                Throw
                            End Try
                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(""), filePath, newName), ReportGridView, Nothing, String.Empty, False)
                        End If
                    ElseIf row("").ToString.Length > 0 Then
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(""), row("")), ReportGridView, Nothing, String.Empty, False)
                    End If
                Next

                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
                ' The final message reports renamedCount, the files renamed in this run; skipped
                ' and missing rows are not counted.
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(""), renamedCount), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as RenameMatchedFiles, except each new name gets renamedCount appended before the
    ''' extension, so several rows sharing a target name get distinct names within one run.
    ''' </summary>
    Private Sub RenameFilesWithCounter(sender As Object, e As EventArgs)
        Dim filePath, newPath As String
        Dim extension As String
        Dim renamedCount As Integer
        Dim fileTable As DataTable
        Dim baseName, folderPath, newName As String
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The query text is stored in the shared DataAccess.ControlTypeName and read back
                ' from there, so it remains set after this handler.
                DataAccess.ControlTypeName = "" & DataAccess.BuildQualifiedPath("", "") & "" & ContextName & "')"
                fileTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "")

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = fileTable.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                filePath = String.Empty
                extension = String.Empty
                baseName = String.Empty
                folderPath = String.Empty
                newPath = String.Empty
                renamedCount = 0
                GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)

                For Each row As DataRow In fileTable.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    If File.Exists(CStr(row(""))) Then
                        filePath = CStr(row(""))
                        folderPath = Path.GetDirectoryName(filePath)
                        extension = Path.GetExtension(filePath)
                        baseName = Path.GetFileNameWithoutExtension(filePath)
                        ' renamedCount is read before it is incremented, so the first file renamed
                        ' gets 0, the next 1, and so on; skipped and missing rows do not advance
                        ' it, and the skip check below still compares against the target without
                        ' the counter.
                        newName = CStr(row("") & "" & renamedCount.ToString() & extension)
                        newPath = AppHelper.CombinePathSegments(folderPath, CStr(row("") & "" & renamedCount.ToString()))
                        newPath &= extension
                        If baseName = row("") Then
                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(""), filePath), ReportGridView, Nothing, String.Empty, False)
                        Else
                            renamedCount += 1
                            My.Computer.FileSystem.RenameFile(filePath, newName)
                            Dim updateSql As String = CStr("" & newPath.Replace("'", "''") & "" & row("") & "')")
                            Try
                                DataAccess2.ExecuteNonQueryWithProgress(updateSql, String.Empty, 0, 30)
                            Catch
                                ' Same undo as in RenameMatchedFiles: the file returns to its
                                ' original name and the exception propagates.
                                My.Computer.FileSystem.RenameFile(newPath, Path.GetFileName(filePath))
                                Throw
                            End Try
                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(""), filePath, newName), ReportGridView, Nothing, String.Empty, False)
                        End If
                    ElseIf row("").ToString.Length > 0 Then
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(""), row("")), ReportGridView, Nothing, String.Empty, False)
                    End If
                Next

                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(""), renamedCount), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Only binds the report grid through GridHelper.BindNoteColumn, the same call the rename
    ''' handlers make before logging.
    ''' </summary>
    Private Sub ShowWaitNotice(sender As Object, e As EventArgs)
        GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)
    End Sub

    ''' <summary>
    ''' Hands ReportGridView and ProgressBar to GridHelper.ExportGridToFile.
    ''' </summary>
    Private Sub ShowStatusNotice(sender As Object, e As EventArgs)
        GridHelper.ExportGridToFile(ReportGridView, ProgressBar, Nothing, False, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Numbers data rows in the row indicator starting from 1: row handle 0 shows 1, handle 4 shows
    ''' 5.
    ''' </summary>
    Private Sub DrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs)
        Try
            ' Negative handles, which the grid uses for group rows and the new-item row, keep
            ' their default indicator text; any exception is discarded so drawing continues.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
