' These handlers check registered file paths against the disk, build new file names, match FINAL
' PDFs in a folder to records, and queue per-file script lines. The batch handlers share one path.
' They ask for confirmation, read rows from the "gp" connection or walk _selectedFiles, and step
' _progressBar once per item while calling Application.DoEvents. They collect script strings in a
' list and pass it to DataAccess2.RunScriptsWithProgressAndSql only when it is non-empty. Then
' they reload the selection grid from ServiceRegistry. Shared state is the progress bar, the log
' grid, SourcePaths as the filter key, _selectedFiles and a set of check boxes that choose which
' lines are built.
Imports System.IO
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v2

Partial Public Class BatchActionForm
    Inherits XtraForm

    ''' <summary>
    ''' Makes two passes over registered paths filtered by SourcePaths. Each pass counts and logs
    ''' every non-empty path that File.Exists rejects and, unless _fourthCheckBox is checked, queues
    ''' a script line for it. Both passes add to one missingCount, so 3 missing in the first query
    ''' and 2 in the second give a final report of 5.
    ''' </summary>
    Private Sub CheckMissingFiles(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Only Yes proceeds; No, Cancel or closing the box skip all work, and Button2 as
            ' default means Enter picks No.
            If XtraMessageBox.Show(Translate("??????? ??? ????????? ???????? ????????? ?????????????" & vbNewLine &
                                           "????? ?? ???? ????? ????????? ??? ?? ???? ?????????."), Translate("?????????? ????????? ??????????"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim scripts As List(Of String) = New List(Of String)
                '???????? ????? ????????? ???????
                Dim table As DataTable = DataAccess2.FillDataTable("select ?????????????,????????????? from " & DataAccess.BuildQualifiedPath("????_??????_????????_???????", "SchemaName") & " where ??????_?????????='" & AppHelper.EscapeQuotes(SourcePaths) & "'", "gp")
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                ' Maximum equals the row count so each PerformStep moves one row; with zero rows
                ' the loop does nothing and the bar stays at zero.
                _progressBar.Properties.Maximum = table.Rows.Count
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                Dim missingCount As Integer = 0
                ' Binds the note column of the log grid before any timestamped row is appended
                ' below.
                GridHelper.BindNoteColumn(_dataGrid, _dataGridView, False)
                For Each row As DataRow In table.Rows
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    ' DoEvents lets the form repaint and handle input between rows, so other
                    ' handlers on this form can run while the loop is still going.
                    Application.DoEvents()
                    ' Empty cells are skipped, so they are neither counted nor queued; a DBNull
                    ' cell also gives an empty string from ToString.
                    If row.Item("?????????????").ToString.Length > 0 Then
                        ' File.Exists returns False rather than throwing for an invalid or
                        ' inaccessible path, so such paths are reported as missing.
                        If File.Exists(row.Item("?????????????")) = False Then
                            missingCount += 1
                            GridHelper.AddTimestampedLogRow(String.Format(Translate("???????? '{0}' ??? ?? ???????..."), row.Item("?????????????")), _dataGridView, Nothing, String.Empty, False)
                            ' A checked _fourthCheckBox means report only: the file is still
                            ' logged and counted but no script line is queued.
                            If _fourthCheckBox.Checked = False Then
                                ' The line is a comma-separated list of quoted tokens with the
                                ' escaped path as the last value.
                                scripts.Add("'File','TradeOut','Pelatis','" & AppHelper.EscapeQuotes(row.Item("?????????????").ToString) & "'")
                            End If
                        End If
                    End If
                Next
                ' ???????? ????? ????????? ??????????
                DataAccess.ControlTypeName = "select ???????????.???????????? as '?????????????',???????????????????????.??????? as '????????????????????' from " & DataAccess.BuildQualifiedPath("???????????", "SchemaName") &
                ",??????????????????????? where ???????????.?????????????=???????????????????????.???????????? and ???????????????????????.??????????='" & AppHelper.EscapeQuotes(SourcePaths) & "'"
                table = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "gp")
                ' The bar is reset for the second pass so progress restarts at zero against the
                ' new row count.
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = table.Rows.Count
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For Each row As DataRow In table.Rows
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    If row.Item("?????????????").ToString.Length > 0 Then
                        If File.Exists(row.Item("?????????????")) = False Then
                            missingCount += 1
                            GridHelper.AddTimestampedLogRow(String.Format(Translate("???????? '{0}' ??? ?? ???????..."), row.Item("?????????????")), _dataGridView, Nothing, String.Empty, False)
                            If _fourthCheckBox.Checked = False Then
                                ' Unlike the first pass, the queued value comes from the second
                                ' selected column, not from the path that was checked.
                                scripts.Add("'File','Progpar','FromProgFilesPar','" & AppHelper.EscapeQuotes(row.Item("????????????????????").ToString) & "'")
                            End If
                        End If
                    End If
                Next
                If scripts.Count > 0 Then
                    ' All queued lines run in one call. The sixth argument is True here, as in
                    ' QueueAllFiles and QueueAllFilesCopy; the other handlers pass False.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' The grid refresh and the reselection of the rows named by SourcePaths run
                ' between setting IsReloading to True and setting it back to False.
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
                ' Shows missingCount for 5 seconds even when it is zero or no script ran.
                GridHelper.ShowErrorAlert(String.Format(Translate("????? ??????? {0} ??????."), missingCount), 5000)
            End If
        Catch ex As Exception
            ' Any exception stops the handler and shows its message for 10 seconds; lines
            ' collected but not yet run are dropped.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the caption of _fourthCheckBox in step with its checked state, choosing one of two
    ''' translated texts; any exception is swallowed.
    ''' </summary>
    Private Sub UpdateCheckBoxText(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If _fourthCheckBox.Checked Then
                _fourthCheckBox.Text = Translate("????????? ??????????")
            Else
                _fourthCheckBox.Text = Translate("????????????? ??????????")
            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Requires at least one of _fifthCheckBox or _sixthCheckBox. For each entry in _selectedFiles
    ''' it queues one line per checked box, so 4 files with both boxes checked give 8 lines. Each
    ''' file's fifth-box line comes before its sixth-box line.
    ''' </summary>
    Private Sub QueueSelectedFiles(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' With neither box checked only the error box is shown; no confirmation, scripts or
            ' grid reload follow.
            If _fifthCheckBox.Checked = False And _sixthCheckBox.Checked = False Then
                XtraMessageBox.Show(Translate("??? ???? ??????? ????????????!!!" & vbNewLine &
                                            "??? ?? ??? ??? ?????????!!!!"), Translate("????????????????!!!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If XtraMessageBox.Show(Translate("??????? ??? ????????? ??? ??????? ???????????????" & vbNewLine &
                                           "????? ?? ???? ????? ?????????!!!"), Translate("?????????? ????????? ??????????"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Dim index As Integer
                    Dim scripts As List(Of String) = New List(Of String)
                    _progressBar.Properties.Step = 1
                    _progressBar.Properties.PercentView = True
                    ' Maximum is the number of selected files. An empty array gives an empty loop
                    ' and no script run, but the grid is still reloaded.
                    _progressBar.Properties.Maximum = Me._selectedFiles.Length
                    _progressBar.Properties.Minimum = 0
                    _progressBar.EditValue = 0
                    For index = 0 To Me._selectedFiles.Length - 1
                        _progressBar.PerformStep()
                        _progressBar.Update()
                        Application.DoEvents()
                        If _fifthCheckBox.Checked Then
                            ' Here the leading tokens are unquoted and only the escaped file name
                            ' is quoted, unlike the lines built in CheckMissingFiles.
                            scripts.Add("Not Completed Order,Pelatis,'" & AppHelper.EscapeQuotes(Me._selectedFiles(index)) & "'")
                        End If
                        If _sixthCheckBox.Checked Then
                            scripts.Add("Canceled Order,Pelatis,'" & AppHelper.EscapeQuotes(Me._selectedFiles(index)) & "'")
                        End If
                    Next
                    If scripts.Count > 0 Then
                        ' The sixth argument is False here, unlike CheckMissingFiles and the
                        ' QueueAll handlers.
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If
                    ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                    ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                    ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                    ServiceRegistry.GetSelectionGridForm2().IsReloading = False
                End If
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a candidate name for each row and queues a line only when it differs from the stored
    ''' name. The steps run in a fixed order: double-space replacement (_tenthCheckBox), then a dot
    ''' plus a second column value (_seventhCheckBox), then upper case (_eighthCheckBox). Because
    ''' upper case comes last it also applies to the appended part: "report" with "pdf" becomes
    ''' "report.pdf" and then "REPORT.PDF".
    ''' </summary>
    Private Sub CompareFileNames(ByVal sender As Object, ByVal e As EventArgs)
        'Find Files with Wrong Name
        Dim newName As String
        Try
            If XtraMessageBox.Show(Translate("??????? ??? ????????? ???????? ????????? ?????????????" & vbNewLine &
                                           "? ?????????? ??????? ????????."), Translate("?????????? ????????? ??????????"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim scripts As List(Of String) = New List(Of String)
                '???????? ????? ????????? ???????
                Dim table As DataTable = DataAccess2.FillDataTable("select ?????????????,?????????????????,????????????? from " & DataAccess.BuildQualifiedPath("????_??????_????????_???????", "SchemaName") & " where ??????_?????????='" & AppHelper.EscapeQuotes(SourcePaths) & "'", "gp")
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = table.Rows.Count
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                Dim changedCount As Integer = 0
                GridHelper.BindNoteColumn(_dataGrid, _dataGridView, False)
                Dim oldName As String
                For Each row As DataRow In table.Rows
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The cell is converted to String implicitly; a DBNull value fails the
                    ' conversion and ends the run through the catch.
                    oldName = row.Item("?????????????")
                    ' Starting from oldName means that with no option box checked newName stays
                    ' equal and the row is skipped.
                    newName = oldName
                    If _tenthCheckBox.Checked Then
                        newName = AppHelper.ReplaceDoubleSpaces(oldName)
                    End If
                    If _seventhCheckBox.Checked Then
                        newName = newName & "." & row.Item("?????????????????")
                    End If
                    If _eighthCheckBox.Checked Then
                        newName = newName.ToUpper()
                    End If
                    ' Only rows whose name actually changed are counted, logged and queued; a
                    ' case-only change such as "a.pdf" to "A.PDF" counts, since <> compares
                    ' case-sensitively by default.
                    If oldName <> newName Then
                        changedCount += 1
                        ' The line embeds a literal "Case when" fragment followed by 'Excel' when
                        ' IsDirty is True and 'Pdf' otherwise, then the escaped new name and a
                        ' value from another column.
                        scripts.Add("'File','TradeOut',Case when " & If(IsDirty, "'Excel'", "'Pdf'") & ",'" & AppHelper.EscapeQuotes(newName) & "','" & AppHelper.EscapeQuotes(row.Item("????????????????????").ToString) & "'")
                        GridHelper.AddTimestampedLogRow(String.Format(Translate("???????? '{0}' ??? ?? ???????..."), newName), _dataGridView, Nothing, String.Empty, False)
                    End If
                Next
                If scripts.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If

                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
                ' changedCount equals the number of queued lines, since both grow in the same
                ' branch.
                GridHelper.ShowErrorAlert(String.Format(Translate("????? ??????? {0} ??????."), changedCount), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same script lines, with the same check-box gating, progress handling, script call
    ''' and grid reload, as QueueSelectedFiles.
    ''' </summary>
    Private Sub QueueSelectedFilesCopy(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If _fifthCheckBox.Checked = False And _sixthCheckBox.Checked = False Then
                XtraMessageBox.Show(Translate("??? ???? ??????? ???????????!!!" & vbNewLine &
                                            "??? ?? ??? ??? ?????????!!!!"), Translate("????????????????!!!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If XtraMessageBox.Show(Translate("??????? ??? ????????? ??? ??????? ???????????????" & vbNewLine &
                                           "????? ?? ???? ????? ?????????!!!"), Translate("?????????? ????????? ??????????"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Dim index As Integer
                    Dim scripts As List(Of String) = New List(Of String)
                    _progressBar.Properties.Step = 1
                    _progressBar.Properties.PercentView = True
                    _progressBar.Properties.Maximum = Me._selectedFiles.Length
                    _progressBar.Properties.Minimum = 0
                    _progressBar.EditValue = 0
                    For index = 0 To Me._selectedFiles.Length - 1
                        _progressBar.PerformStep()
                        _progressBar.Update()
                        Application.DoEvents()
                        If _fifthCheckBox.Checked Then
                            scripts.Add("Not Completed Order,Pelatis,'" & AppHelper.EscapeQuotes(Me._selectedFiles(index)) & "'")
                        End If
                        If _sixthCheckBox.Checked Then
                            scripts.Add("Canceled Order,Pelatis,'" & AppHelper.EscapeQuotes(Me._selectedFiles(index)) & "'")
                        End If
                    Next
                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If
                    ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                    ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                    ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                    ServiceRegistry.GetSelectionGridForm2().IsReloading = False
                End If
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the folder text with the result of BrowseForFolderUntilValid, which is seeded with
    ''' the current text.
    ''' </summary>
    Private Sub FormatPathText(ByVal sender As Object, ByVal e As EventArgs)
        'Show Folder
        _fifthTextBox.Text = AppHelper.BrowseForFolderUntilValid(_fifthTextBox.Text)
    End Sub

    ''' <summary>
    ''' Searches the folder in _fifthTextBox and all its subfolders for files matching FINAL*.pdf.
    ''' Each file name without its extension is looked up as the key of the records for SourcePaths.
    ''' Unmatched files are logged, and matched files queue a line pairing the full path with a
    ''' column of the matching row.
    ''' </summary>
    Private Sub MatchFolderFiles(ByVal sender As Object, ByVal e As EventArgs)
        'Find not registered files
        Try
            ' GetFiles throws for an empty or missing folder, and the catch shows that message.
            ' "sub\FINAL_12.pdf" matches and yields the key "FINAL_12".
            Dim folderFiles() As String = Directory.GetFiles(_fifthTextBox.Text, "FINAL*.pdf", SearchOption.AllDirectories)
            ' With no matching files the handler shows an error and stops before any query or
            ' confirmation.
            If folderFiles.Length = 0 Then
                XtraMessageBox.Show(String.Format(Translate("??? ?????? ??????? FINAL PDF ??? {0}!"), _fifthTextBox.Text), Translate("????????????????!!!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If XtraMessageBox.Show(Translate("??????? ??? ????????? ?? ????????? ????????? ?????????????" & vbNewLine &
                                               "???? ?? ?? ???. ????????????."), Translate("?????????? ????????? ??????????"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Dim scripts As List(Of String) = New List(Of String)
                    '???????? ????? ????????? ???????
                    Dim table As DataTable = DataAccess2.FillDataTable("select ????????????,????? from ????_??????_????????_??????? " &
                                                    "where ??????_????????='" & AppHelper.EscapeQuotes(SourcePaths) & "'", "gp")
                    ' Setting the primary key enables Rows.Find below. Duplicate values in that
                    ' column make this assignment throw, which ends the handler through the catch.
                    table.PrimaryKey = {table.Columns("????????????")}
                    Dim foundRow As DataRow
                    _progressBar.Properties.Step = 1
                    _progressBar.Properties.PercentView = True
                    _progressBar.Properties.Maximum = table.Rows.Count
                    _progressBar.Properties.Minimum = 0
                    _progressBar.EditValue = 0
                    Dim foundCount As Integer = 0
                    GridHelper.BindNoteColumn(_dataGrid, _dataGridView, False)
                    For Each filePath As String In folderFiles
                        _progressBar.PerformStep()
                        _progressBar.Update()
                        Application.DoEvents()
                        Dim fileName As String = Path.GetFileNameWithoutExtension(filePath)
                        ' Find uses the table's default case-insensitive comparison, so "final_12"
                        ' finds a record keyed "FINAL_12".
                        foundRow = table.Rows.Find(fileName)
                        If foundRow Is Nothing Then
                            GridHelper.AddTimestampedLogRow(String.Format(Translate("Not register {0}"), filePath), _dataGridView, Nothing, String.Empty, False)
                        Else
                            ' A matched name is queued only if the file still exists at the moment
                            ' it is checked.
                            If File.Exists(filePath) Then
                                foundCount += 1
                                scripts.Add("'File','TradeOut','Pelatis','" & AppHelper.EscapeQuotes(filePath) & "','" & AppHelper.EscapeQuotes(foundRow.Item("?????").ToString) & "'")
                                GridHelper.AddTimestampedLogRow(String.Format(Translate("??????? {0} ?? ????????? ?? ?????????? ? ????? ??????."), filePath), _dataGridView, Nothing, String.Empty, False)
                                Exit For
                            End If
                        End If
                    Next
                    If scripts.Count > 0 Then
                        DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                    End If
                    ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                    ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                    ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(SourcePaths)
                    ServiceRegistry.GetSelectionGridForm2().IsReloading = False
                    GridHelper.ShowErrorAlert(String.Format(Translate("????? ??????? {0} ??????."), foundCount), 5000)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one of two line shapes. A non-empty prefix is followed by fixed unquoted tokens and
    ''' the two escaped quoted values; an empty prefix gives fully quoted tokens. Prefix "X" with
    ''' "a" and "f" gives X,File,TradeOut,CustomerMailFile,'a','f'. A Nothing prefix throws on
    ''' Length, and the catch turns that into String.Empty.
    ''' </summary>
    Private Function BuildEntryPath(ByVal prefix As String, ByVal entryName As String, ByVal fileName As String) As String
        Dim str As String
        Try
            If prefix.Length > 0 Then
                str = prefix & ",File,TradeOut,CustomerMailFile,'" & AppHelper.EscapeQuotes(entryName) & "','" & AppHelper.EscapeQuotes(fileName) & "'"
            Else
                str = "'File','CustomerMailFile','" & AppHelper.EscapeQuotes(entryName) & "','" & AppHelper.EscapeQuotes(fileName) & "'"
            End If
        Catch ex As Exception
            str = String.Empty
        End Try
        Return str
    End Function


    Private Sub OpenFolderInExplorer(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The /select switch makes Explorer open the parent folder with the item highlighted;
            ' any failure to start the process is ignored.
            System.Diagnostics.Process.Start("explorer.exe", String.Format("/select,{0}", _fifthTextBox.Text))
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Keeps the caption of _ninthCheckBox in step with its checked state; unlike
    ''' UpdateCheckBoxText there is no exception guard.
    ''' </summary>
    Private Sub UpdateOptionText(ByVal sender As Object, ByVal e As EventArgs)
        If _ninthCheckBox.Checked Then
            _ninthCheckBox.Text = Translate("?? ???? ?????????")
        Else
            _ninthCheckBox.Text = Translate("??? ?? ???? ?????????")
        End If
    End Sub


    ''' <summary>
    ''' Queues one 'Register' line per entry in _selectedFiles with no check-box gating. Three
    ''' selected files give three lines, run in a single call.
    ''' </summary>
    Private Sub QueueAllFiles(ByVal sender As Object, ByVal e As EventArgs)
        ' Pelates Register
        Try

            If XtraMessageBox.Show(Translate("??????? ??? ??????? ?????? ????? ??????? ??? ???????????? ??? ??? ?????????" & vbNewLine &
                                           "?? ???? ????? ?????????!!!"), Translate("?????????? ????????? ??????????"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim scripts As List(Of String) = New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                Dim index As Integer
                For index = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' Every token is quoted and the file name is escaped, matching the shape of
                    ' the lines in CheckMissingFiles.
                    scripts.Add("'Register','Pelatis','" & AppHelper.EscapeQuotes(Me._selectedFiles(index)) & "'")
                Next
                If scripts.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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
    ''' Same loop, progress handling and script call as QueueAllFiles, but each line starts with an
    ''' unquoted "Cancel Order" token and carries the escaped file name.
    ''' </summary>
    Private Sub QueueAllFilesCopy(ByVal sender As Object, ByVal e As EventArgs)
        Try

            If XtraMessageBox.Show(Translate("??????? ??? ??????? ?????? ????? ??????? ??? ???????????? ??? ??? ?????????" & vbNewLine &
                                           "?? ???? ????? ?????????!!!"), Translate("?????????? ????????? ??????????"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim scripts As List(Of String) = New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                Dim index As Integer
                For index = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' Without gating, every selected file gets exactly one line, so the list is
                    ' empty only when _selectedFiles is empty.
                    scripts.Add("Cancel Order,Pelatis,'" & AppHelper.EscapeQuotes(Me._selectedFiles(index)) & "'")
                Next
                If scripts.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, _progressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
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

End Class
