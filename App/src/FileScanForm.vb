' Finds every .txt file under a chosen folder and its subfolders, runs each one through
' FileUtilities.ResizeImageFileUnguarded in place, and logs each file's size before and after in a
' grid. On load, the folder comes from a DataAccess2 lookup and the file count is shown. The
' browse button and path validation refresh that count. Start asks for confirmation, steps a
' progress bar once per file and keeps running before and after totals in form fields. Menu items
' rebind or export the log grid.
Imports System.IO

Public NotInheritable Class FileScanForm
    ''' <summary>
    ''' Running sum of file sizes after processing. It is reset at the start of each run.
    ''' </summary>
    Dim _Sizeinternal As Long = 0
    ''' <summary>
    ''' Running sum of file sizes before processing. It is reset at the start of each run.
    ''' </summary>
    Dim _TotalByte As Long = 0
    ''' <summary>
    ''' Size of the current file before processing. Only the latest file's value is kept.
    ''' </summary>
    Dim _Filesize As Long = 0
    ''' <summary>
    ''' Size of the current file after processing.
    ''' </summary>
    Dim _TotalFileSize As Long = 0

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub FileScanForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' A failure in the lookup or the count shows a 10-second alert, and the form is still
            ' translated in Finally.
            PathEdit.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144374941))
            ShowFileCount()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            ' Errors are swallowed here, so the path and count keep their previous values.
            PathEdit.Text = AppHelper.BrowseForFolderUntilValid(CallerVerifier.GetString2(-1144055172))
            ShowFileCount()
        Catch
        End Try
    End Sub

    Private Sub StartButton_Click(sender As Object, e As EventArgs) Handles StartButton.Click
        Try
            ' Only Yes continues. The default button is the second one (No), so pressing Enter
            ' does not start a run.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("ID00314-Untuk melakukan translasi.") & vbCrLf & vbCrLf & TranslationModule.Translate(CallerVerifier.GetString2(-1143308517)) & vbCrLf & vbCrLf & TranslationModule.Translate("ID00316-Pastikan semua file di sumber translasi tidak di edit."), TranslationModule.Translate("ID00069-Perhatian"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.BindNoteColumn(FileGrid, FileGridView, False)

                Dim Files As String() = Directory.GetFiles(PathEdit.Text, "*.txt", SearchOption.AllDirectories)
                Dim strFile As String

                ' GetUpperBound(0)+1 equals the array length, so an empty folder gives 0. The loop
                ' then does nothing, but the final alert still shows.
                TotalFilesEdit.EditValue = Files.GetUpperBound(0) + 1
                ProcessedFilesEdit.EditValue = 0

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = Files.GetUpperBound(0) + 1
                ProgressBar.Properties.Minimum = 0


                ProgressBar.EditValue = 0
                _TotalByte = 0
                _Sizeinternal = 0
                ' Progress updates before each file is processed. DoEvents lets the form repaint,
                ' and other event handlers can run mid-loop.
                For Each strFile In Files
                    CurrentFileLabel.Text = strFile
                    ProcessedFilesEdit.EditValue += 1
                    ProcessedFilesEdit.Refresh()

                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()

                    ' Source and destination are the same path, so the second size read gives the
                    ' result. For example, a 1000-byte file that ends at 800 adds 1000 to
                    ' _TotalByte and 800 to _Sizeinternal.
                    _Filesize = AppHelper.GetFileSizeBytes(strFile)
                    _TotalByte += _Filesize

                    ' CInt throws if an editor value is not numeric. That ends the run, and files
                    ' already processed stay changed.
                    FileUtilities.ResizeImageFileUnguarded(strFile, strFile, CInt(MinValueEdit.EditValue), CInt(MaxValueEdit.EditValue), False)

                    _TotalFileSize = AppHelper.GetFileSizeBytes(strFile)
                    _Sizeinternal += _TotalFileSize

                    TotalSizeLabel.Text = TranslationModule.Translate("ID00150-Byte") & AppHelper.FormatByteSize(_TotalByte)
                    ProcessedSizeLabel.Text = TranslationModule.Translate("ID00151-Total") & AppHelper.FormatByteSize(_Sizeinternal)

                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("ID00319-File {0}, maka total byte {1}, total kilobyte {2}"), strFile, AppHelper.FormatByteSize(_Filesize), AppHelper.FormatByteSize(_TotalFileSize)), FileGridView, Nothing, String.Empty, False)
                Next

                GridHelper.ShowErrorAlert(TranslationModule.Translate("ID00320-Berhasil di update.."), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowFileCount()
        Try
            Dim Files As String() = Directory.GetFiles(PathEdit.Text, "*.txt", SearchOption.AllDirectories)
            ' A missing or invalid path throws, and the label keeps its old text.
            FileCountLabel.Text = Files.Length.ToString & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate("ID00121-File")
        Catch
        End Try
    End Sub

    Private Sub PathEdit_Validated(sender As Object, e As EventArgs) Handles PathEdit.Validated
        ShowFileCount()
    End Sub

    Private Sub FileGridView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles FileGridView.CustomDrawRowIndicator
        Try
            ' Negative handles are not data rows and are skipped. Handle 0 displays as "1".
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
            End If
        Catch
        End Try
    End Sub

    Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        ' This is the same binding call Start makes before a run.
        GridHelper.BindNoteColumn(FileGrid, FileGridView, False)
    End Sub

    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        ' Exports the log grid, using the progress bar and error label for feedback.
        GridHelper.ExportGridToFile(FileGridView, ProgressBar, ErrorLabel, False, String.Empty, False)
    End Sub


End Class
