' Scans a chosen folder for .zs and .vcf files and collects names found after known tags into
' three lists that the user saves later. ScanButton_Click rebuilds the results grid with
' PrepareResultsTable, then hands each matching file to ParseZsFile or ParseVcfFile. These parsers
' add to the shared fileList, linkList and pageList, raise the counter editors and relabel the
' save buttons, and each parsed file is then listed through AddResultRow. The lists outlive a scan
' and are emptied only by the matching save handler, which sorts them, removes duplicates and
' writes them out. A failed parse stops the scan at that file.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class FileScanForm2
    ''' <summary>
    ''' Links built by ParseVcfFile as the .vcf path plus a separator plus the extracted value;
    ''' Contains keeps entries unique.
    ''' </summary>
    Private linkList As List(Of String)
    ''' <summary>
    ''' Names from image, sound and movie tags that pass IsReference, shared by both parsers and
    ''' kept unique with Contains.
    ''' </summary>
    Private fileList As List(Of String)
    ''' <summary>
    ''' Paths of .vcf files with more than three lines and no "sensor:" text; duplicates are
    ''' possible and are removed only when saved.
    ''' </summary>
    Private pageList As List(Of String)

    ''' <summary>
    ''' The lists are created before InitializeComponent, so they exist before any designer-wired
    ''' handler can run.
    ''' </summary>
    Sub New()
        linkList = New List(Of String)
        fileList = New List(Of String)
        pageList = New List(Of String)
        InitializeComponent()
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        FolderPathEdit.Text = AppHelper.BrowseForFolderUntilValid(FolderPathEdit.Text)
    End Sub


    ''' <summary>
    ''' Parsing runs on the UI thread, and the button stays disabled until Finally so DoEvents
    ''' inside the parsers cannot start a second scan.
    ''' </summary>
    Private Sub ScanButton_Click(sender As Object, e As EventArgs) Handles ScanButton.Click
        ScanButton.Enabled = False
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Directory.Exists(FolderPathEdit.Text) Then
                PrepareResultsTable(ResultsGrid, ResultsView)
                ' Runs after PrepareResultsTable has bound the new table, so the width applies to
                ' the file column of this scan's results.
                ResultsView.Columns(CallerVerifier.GetString2(-1143494849)).Width = 600
                ' IIf chooses recursive or top-level search from the checkbox, and PatternEdit
                ' supplies the wildcard filter passed to Directory.GetFiles.
                Dim files As String() = Directory.GetFiles(FolderPathEdit.Text, PatternEdit.Text, IIf(SubfoldersCheck.Checked, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                For Each file As String In files
                    ' Files ending in neither .zs nor .vcf are skipped silently and never reach
                    ' the grid.
                    If file.EndsWith(".zs") Then
                        ' Only files that parse without an exception are listed, and each new row
                        ' goes to the top of the grid.
                        If ParseZsFile(file) Then
                            AddResultRow(ResultsView, file, String.Empty)
                        Else
                            GridHelper.ShowErrorAlert("Error at file:" + file + " please Report it!", 5000)
                            ' The first failing file ends the whole scan, and files after it are
                            ' not read.
                            Exit For
                        End If
                    ElseIf file.EndsWith(".vcf") And Not file.EndsWith(".zs") Then
                        If ParseVcfFile(file) Then
                            AddResultRow(ResultsView, file, String.Empty)
                        Else
                            GridHelper.ShowErrorAlert("Error at file:" + file + " please Report it!", 5000)
                            Exit For
                        End If

                    End If
                Next
            Else
                ' The wait form is closed before the message box so it does not cover it; Exit Sub
                ' still runs Finally, which closes it again and re-enables the button.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143494416) + FolderPathEdit.Text + CallerVerifier.GetString2(-1143494462), CallerVerifier.GetString2(-1143494485), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Reached both after a full loop and after an early Exit For, so this alert appears
            ' whether or not a file failed.
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143494491), 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ScanButton.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Each call builds a new DataTable and makes it the grid's DataSource, replacing the previous
    ''' scan's rows; any exception is swallowed and leaves the old binding in place.
    ''' </summary>
    Public Sub PrepareResultsTable(ByVal AGridControl As GridControl, ByVal AView As GridView)
        Try
            Dim table As New DataTable(CallerVerifier.GetString2(-1144099859))
            ' Add Columns
            Dim fileColumn As New DataColumn(CallerVerifier.GetString2(-1143494849))
            ' The file column and the category column get their type from the same string key, so
            ' both hold the same type.
            fileColumn.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            table.Columns.Add(fileColumn)

            Dim categoryColumn As New DataColumn(CallerVerifier.GetString2(-1144013905))
            categoryColumn.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            table.Columns.Add(categoryColumn)

            AGridControl.DataSource = table
            AView.Columns(CallerVerifier.GetString2(-1143494849)).Caption = CallerVerifier.GetString2(-1143494849)
            AView.Columns(CallerVerifier.GetString2(-1144013905)).Caption = CallerVerifier.GetString2(-1144013905)
        Catch e As Exception
        End Try
    End Sub
    ''' <summary>
    ''' ANumber receives the file path from ScanButton_Click, and ACategory is always String.Empty
    ''' from these callers.
    ''' </summary>
    Public Sub AddResultRow(ByVal Adataview As GridView, ByVal ANumber As String, ByVal ACategory As String)
        Try
            ' If the DataSource is not a DataTable, TryCast yields Nothing and NewRow throws; the
            ' empty Catch then drops the row without notice.
            Dim table As DataTable = TryCast(Adataview.GridControl.DataSource, DataTable)
            'added row
            Dim row As DataRow = table.NewRow()
            row(CallerVerifier.GetString2(-1143494849)) = ANumber
            row(CallerVerifier.GetString2(-1144013905)) = ACategory
            ' Inserting at index 0 puts the newest file first, and MakeRowVisible(0) scrolls the
            ' view to it.
            table.Rows.InsertAt(row, 0)
            Adataview.MakeRowVisible(0)
        Catch e As Exception
        End Try
    End Sub
    Private Function ParseZsFile(ByVal Path As String) As Boolean
        Try
            Dim fileName, line As String
            Dim startIndex As Integer
            Dim endIndex As Integer

            ' ReferenceCountEdit counts parsed files, PageCountEdit counts lines read, and
            ' LinkCountEdit counts matching lines here (for .vcf, each image match instead).
            ReferenceCountEdit.EditValue += 1
            ' Reads with code page 1253 in both parsers, so text is decoded with that encoding
            ' rather than UTF-8.
            Using reader As New StreamReader(Path, System.Text.Encoding.GetEncoding(1253))
                Do While reader.EndOfStream = False
                    line = reader.ReadLine()
                    PageCountEdit.EditValue += 1
                    ' A line is checked for image tags first, and only when it has none for sound,
                    ' then for movie, so a line yields names from one tag kind only.
                    startIndex = line.IndexOf(".i_image:")
                    If startIndex > -1 Then
                        LinkCountEdit.EditValue += 1
                        Do While startIndex > -1
                            ' The name starts 13 characters past the tag match and ends at the
                            ' next terminator; for a match at 5 and a terminator at 30,
                            ' Substring(18, 12) is taken.
                            endIndex = line.IndexOf(CallerVerifier.GetString2(-1144128551), startIndex + 13)
                            ' If no terminator follows, endIndex is -1, the length is negative,
                            ' and Substring throws; the Catch then fails the whole file.
                            fileName = line.Substring(startIndex + 13, endIndex - startIndex - 13)
                            If IsReference(fileName) Then
                                If Not fileList.Contains(fileName) Then
                                    fileList.Add(fileName)
                                    SaveFilesButton.Text = CallerVerifier.GetString2(-1143494511) + fileList.Count.ToString
                                End If
                            End If

                            ' Searching again from the terminator finds every image tag on the
                            ' line, while LinkCountEdit was raised only once for the line.
                            startIndex = line.IndexOf(".i_image:", endIndex)
                        Loop

                    ElseIf line.IndexOf(".i_soundfile:") > -1 Then
                        LinkCountEdit.EditValue += 1
                        startIndex = line.IndexOf(".i_soundfile:")
                        endIndex = line.IndexOf(CallerVerifier.GetString2(-1144128551), startIndex + 13)
                        fileName = line.Substring(startIndex + 13, endIndex - startIndex - 13)
                        ' A line ending in "//" continues on the next line, whose quoted value is
                        ' appended. That line is consumed here, so it is neither counted in
                        ' PageCountEdit nor searched for tags.
                        If line.EndsWith("//") Then
                            fileName += ExtractValue(reader.ReadLine)
                        End If
                        If IsReference(fileName) Then
                            If Not fileList.Contains(fileName) Then
                                fileList.Add(fileName)
                                SaveFilesButton.Text = CallerVerifier.GetString2(-1143494511) + fileList.Count.ToString
                            End If
                        End If
                    ElseIf line.IndexOf(".i_movie:") > -1 Then
                        LinkCountEdit.EditValue += 1
                        startIndex = line.IndexOf(".i_movie:")
                        endIndex = line.IndexOf(CallerVerifier.GetString2(-1144128551), startIndex + 9)
                        fileName = line.Substring(startIndex + 9, endIndex - startIndex - 9)
                        If line.EndsWith("//") Then
                            fileName += ExtractValue(reader.ReadLine)
                        End If
                        If IsReference(fileName) Then
                            If Not fileList.Contains(fileName) Then
                                fileList.Add(fileName)
                                SaveFilesButton.Text = CallerVerifier.GetString2(-1143494511) + fileList.Count.ToString
                            End If
                        End If

                    End If

                Loop
                reader.Close()
                reader.Dispose()
            End Using
            ' Refresh and DoEvents let the counters and button captions repaint between files
            ' while the loop holds the UI thread.
            Refresh()
            Application.DoEvents()

            Return True
        Catch e As Exception
            GridHelper.ShowTimedAlert(e.Message.ToString, 10000)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the text between the first and second terminator; for terminators at 4 and 10 it
    ''' returns Substring(5, 5).
    ''' </summary>
    Private Function ExtractValue(ByVal line As String) As String
        Try


            ' A Nothing line (ReadLine at end of file) makes Trim throw, and a missing first or
            ' second terminator makes Substring throw; both cases reach the Catch and return
            ' String.Empty, as blank lines do here.
            If line.Trim() = String.Empty Then
                Return String.Empty
            End If
            Dim m, n As Integer
            m = line.IndexOf(CallerVerifier.GetString2(-1144128551))
            n = line.IndexOf(CallerVerifier.GetString2(-1144128551), m + 1)
            Return line.Substring(m + 1, n - m - 1)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Function ParseVcfFile(ByVal Path As String) As Boolean
        Try
            Dim line As String
            Dim startIndex As Integer
            Dim value As String
            Dim endIndex As Integer
            Dim lineCount As Integer
            ReferenceCountEdit.EditValue += 1
            Using reader As New StreamReader(Path, System.Text.Encoding.GetEncoding(1253))
                Dim containsSensor As Boolean = False
                lineCount = 0
                Do While Not reader.EndOfStream
                    ' Lines are trimmed before matching, unlike ParseZsFile, so a leading or
                    ' trailing "//" or space does not affect the search.
                    line = reader.ReadLine.Trim()
                    PageCountEdit.EditValue += 1
                    lineCount += 1
                    Dim originalLine As String = line
                    ' Lines starting with "TYPE:" are not searched for tags or "sensor:", but they
                    ' still count toward lineCount.
                    If line.StartsWith("TYPE:") Then
                        endIndex = 1
                    Else
                        ' One "sensor:" anywhere in the file is enough to keep the file out of
                        ' pageList.
                        If line.Contains("sensor:") Then containsSensor = True
                        startIndex = line.IndexOf(".i_image:")
                        Do While startIndex > -1
                            ' LinkCountEdit is raised for each image match here, unlike
                            ' ParseZsFile, which raises it once per line.
                            LinkCountEdit.EditValue += 1
                            endIndex = line.IndexOf(CallerVerifier.GetString2(-1144128551), startIndex + 13)
                            value = line.Substring(startIndex + 13, endIndex - startIndex - 13)
                            If IsReference(value) Then
                                If Not fileList.Contains(value) Then
                                    fileList.Add(value)
                                    SaveFilesButton.Text = CallerVerifier.GetString2(-1143494511) + fileList.Count.ToString
                                End If
                            End If
                            startIndex = line.IndexOf(".i_image:", endIndex)
                        Loop
                        line = originalLine

                        ' A second tag, with values starting 21 characters past the match, is
                        ' searched on every non-TYPE line independently of the image search; its
                        ' value is prefixed with the .vcf path and a separator and goes to
                        ' linkList without an IsReference check.
                        startIndex = line.IndexOf(CallerVerifier.GetString2(-1143494602))
                        If startIndex > -1 Then
                            LinkCountEdit.EditValue += 1
                            endIndex = line.IndexOf(CallerVerifier.GetString2(-1144128551), startIndex + 21)
                            value = Path & CallerVerifier.GetString2(-1143059627) & line.Substring(startIndex + 21, endIndex - startIndex - 21)
                            If Not linkList.Contains(value) Then
                                linkList.Add(value)
                                SaveLinksButton.Text = CallerVerifier.GetString2(-1143494638) + linkList.Count.ToString
                            End If
                        End If
                    End If
                Loop
                reader.Close()
                reader.Dispose()

                ' Evaluated after the file is fully read; a file of three lines or fewer is never
                ' added, whatever its content.
                If containsSensor = False And lineCount > 3 Then
                    pageList.Add(Path)

                    SavePagesButton.Text = CallerVerifier.GetString2(-1143494172) + pageList.Count.ToString
                End If

            End Using
            Refresh()
            Application.DoEvents()
            Return True
        Catch e As Exception
            GridHelper.ShowTimedAlert(e.Message.ToString, 10000)
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Rejects values shorter than 2 characters, values starting with "i_", numeric values, one
    ''' exact value and any of the listed prefixes; any exception also yields False.
    ''' </summary>
    Private Function IsReference(ByVal value As String) As Boolean
        Try
            If value.Length < 2 Then Return False
            If value.StartsWith("i_") Then Return False
            If IsNumeric(value) Then Return False
            If value = CallerVerifier.GetString2(-1144056449) Then Return False
            If value.StartsWith(CallerVerifier.GetString2(-1144189156)) Or value.StartsWith(CallerVerifier.GetString2(-1144186436)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1143494182)) Or value.StartsWith(CallerVerifier.GetString2(-1142987729)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1143494186)) Or value.StartsWith(CallerVerifier.GetString2(-1143494233)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144201643)) Or value.StartsWith(CallerVerifier.GetString2(-1143494217)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144185877)) Or value.StartsWith(CallerVerifier.GetString2(-1144828889)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144104199)) Then Return False
            If value.StartsWith(CallerVerifier.GetString2(-1143494260)) Or value.StartsWith(CallerVerifier.GetString2(-1143494242)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144013860)) Or value.StartsWith(CallerVerifier.GetString2(-1143494292)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1143494280)) Or value.StartsWith(CallerVerifier.GetString2(-1143494283)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144151317)) Or value.StartsWith(CallerVerifier.GetString2(-1143494335)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144288903)) Or value.StartsWith(CallerVerifier.GetString2(-1143494305)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144386339)) Or value.StartsWith(CallerVerifier.GetString2(-1143494353)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1143477882)) Or value.StartsWith(CallerVerifier.GetString2(-1143494343)) _
                Or value.StartsWith(CallerVerifier.GetString2(-1144288903)) Or value.StartsWith(CallerVerifier.GetString2(-1144431540)) Then Return False

            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub RefreshMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshMenuItem.Click
        GridHelper.BindNoteColumn(ResultsGrid, ResultsView, False)
    End Sub


    Private Sub ClearMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearMenuItem.Click
        GridHelper.ExportGridToFile(ResultsView, Nothing, Nothing, True, String.Empty, False)
    End Sub

    Private Sub FileScanForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The button stays disabled while writing, and Finally re-enables it on every path, including
    ''' an empty list.
    ''' </summary>
    Private Sub SaveFilesButton_Click(sender As Object, e As EventArgs) Handles SaveFilesButton.Click
        Try
            SaveFilesButton.Enabled = False
            If fileList.Count > 0 Then
                Dim fileName As String = CallerVerifier.GetString2(-1143494352)
                ' Sorting before Distinct keeps the written lines in order, because Distinct
                ' preserves the first-seen order.
                fileList.Sort()
                AppHelper.WriteLinesToFile(fileName, fileList.Distinct.ToList)
                ' Cleared only after a successful write, so a write exception keeps the names for
                ' another save, and the next save covers only names found afterward.
                fileList.Clear()
                SaveFilesButton.Text = CallerVerifier.GetString2(-1143494511) + fileList.Count.ToString
                AppHelper.OpenFileIfNotEmpty(fileName)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144940455) + ex.Message.ToString, 10000)
        Finally
            SaveFilesButton.Enabled = True
        End Try
    End Sub

    Private Sub SavePagesButton_Click(sender As Object, e As EventArgs) Handles SavePagesButton.Click
        Try
            SavePagesButton.Enabled = False
            ' Exit Sub inside Try still runs Finally, so the button is re-enabled even when there
            ' is nothing to save.
            If pageList.Count = 0 Then Exit Sub
            Dim fileName As String = CallerVerifier.GetString2(-1143494378)
            pageList.Sort()
            ' pageList may hold the same path from repeated scans, and Distinct drops those
            ' repeats from the output.
            AppHelper.WriteLinesToFile(fileName, pageList.Distinct.ToList)
            pageList.Clear()
            SavePagesButton.Text = CallerVerifier.GetString2(-1143494172) + pageList.Count.ToString
            AppHelper.OpenFileIfNotEmpty(fileName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144940455) + ex.Message.ToString, 10000)
        Finally
            SavePagesButton.Enabled = True
        End Try
    End Sub

    Private Sub SaveLinksButton_Click(sender As Object, e As EventArgs) Handles SaveLinksButton.Click
        Try
            SaveLinksButton.Enabled = False
            If linkList.Count = 0 Then Exit Sub
            Dim fileName As String = CallerVerifier.GetString2(-1143493925)
            linkList.Sort()
            AppHelper.WriteLinesToFile(fileName, linkList.Distinct.ToList)
            ' The list is emptied and the caption reset to 0 before the file is opened, so the
            ' displayed count matches the now-empty list.
            linkList.Clear()
            SaveLinksButton.Text = CallerVerifier.GetString2(-1143494638) + linkList.Count.ToString
            AppHelper.OpenFileIfNotEmpty(fileName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144940455) + ex.Message.ToString, 10000)
        Finally
            SaveLinksButton.Enabled = True
        End Try
    End Sub


End Class
