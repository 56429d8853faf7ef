' Copies files named in grid cells into a local folder. ExportButton_Click first checks permission
' and sync state and makes sure the target folder exists. It then walks every data row of
' gridView1 and, for each column number listed in TextEdit2, reads the cell's path, skips files
' already in the folder and fetches the rest with FileDownloader. Each outcome is logged to
' gridView2 and counted on labels. LabelControl25's visibility is the shared run flag: the loop
' stops once it turns false, HideProgressPanel clears it, and the Finally block clears it on every
' exit.
Imports System.IO
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports WinSCP
Imports AlnoLin.WinPrinting

Partial Public Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ExportButton_Click(sender As Object, e As EventArgs)

        Try

            ' When the CodeChars entry at index 2 equals this literal, a stop message is shown and
            ' no work starts.
            If FormLauncher.CodeChars(2) = "skilider" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("شما مجوز این کار را ندارید."), TranslationModule.Translate("اسپیکو"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If


            ' Nothing is fetched while RemoteSync reports itself disabled.
            If RemoteSync.IsDisabled Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("الان امکان چک کردن وجود ندارد زیرا نرم افزار دارد داده ها را ترکیب میکند."), TranslationModule.Translate("اسپیکو"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            ' Yes creates the folder, while No, Cancel or closing the box ends the click with
            ' nothing done; Button2 makes No the default.
            If IO.Directory.Exists(Me.TextEdit1.Text) = False Then
                If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("پوشه ای با این مشخصه ({0}) موجود نیست.ایا میخواهید ساخته شود؟"), Me.TextEdit1.Text), TranslationModule.Translate("حدف فایل های اضافی"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    IO.Directory.CreateDirectory(Me.TextEdit1.Text)
                Else
                    Exit Sub
                End If
            End If

            Dim StrStatus As String = String.Empty
            Dim i As Integer
            Dim jj As Integer
            Dim iCountFileInFolder As Integer = 0
            Dim iCountFilesDeleted As Integer = 0
            ' TextEdit2 holds one-based column numbers separated by commas, e.g. "3,5" selects
            ' Columns(2) and Columns(4). A non-numeric entry makes Convert.ToInt32 throw, which
            ' the outer Catch reports.
            Dim va() As String = Me.TextEdit2.Text.Split(","c)

            ' With no data rows a warning is shown instead, and the completion alert and OpenLink
            ' still run afterwards.
            If Me.gridView1.DataRowCount > 0 Then
                ' Showing LabelControl25 arms the run, and Refresh paints it before the loop
                ' starts.
                Me.LabelControl25.Visible = True
                Me.Refresh()
                Me.progressBar1.Properties.Step = 1
                Me.progressBar1.Properties.PercentView = False
                ' Maximum equals the row count and Step is 1, so the bar advances one per row:
                ' with 40 rows it reaches 40 after the last.
                Me.progressBar1.Properties.Maximum = Me.gridView1.DataRowCount
                Me.progressBar1.Properties.Minimum = 0
                Me.progressBar1.EditValue = 0
                GridHelper.BindNoteColumn(Me.gridView2.GridControl, Me.gridView2, False)

                For i = 0 To Me.gridView1.DataRowCount - 1
                    ' DoEvents lets clicks be handled mid-loop, which is how HideProgressPanel can
                    ' hide LabelControl25 and stop the run at the next row.
                    Application.DoEvents()

                    ' Leaving here still runs Finally but skips the completion alert and OpenLink.
                    If Me.LabelControl25.Visible = False Then Exit Sub
                    ' StrStatus is the one-based row number followed by a slash, e.g. "7/" when i
                    ' is 6.
                    StrStatus = (i + 1).ToString + "/"
                    Me.progressBar1.PerformStep()
                    Me.progressBar1.Update()
                    Application.DoEvents()
                    Me.LabelControl28.Text = StrStatus
                    Me.Refresh()


                    ' Focusing and scrolling to the row keeps the row being processed on screen.
                    Me.gridView1.FocusedRowHandle = i
                    Me.gridView1.MakeRowVisible(Me.gridView1.FocusedRowHandle)
                    For jj = 0 To va.Length - 1
                        ' An entry past the last column shows a message and is skipped. The
                        ' message gives the zero-based index and the column count, e.g. entry 9
                        ' with 8 columns shows 8 and 8.
                        If Convert.ToInt32(va(jj)) - 1 >= Me.gridView1.Columns.Count Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("ستونی با مشخصه ی {0} وجود ندارد! آخرین ستون دارای شماره {1} است."), Convert.ToInt32(va(jj)) - 1, Me.gridView1.Columns.Count), TranslationModule.Translate("اسپیکو"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Dim fgr As DevExpress.XtraGrid.Columns.GridColumn = Me.gridView1.Columns(Convert.ToInt32(va(jj)) - 1)


                            ' Null or empty cells are skipped without logging or counting.
                            If AppHelper.IsNullOrEmptyValue(Me.gridView1.GetRowCellValue(i, fgr)) = False Then

                                Dim aas As String = CStr(Me.gridView1.GetRowCellValue(i, fgr))
                                Me.LabelControl28.Text = StrStatus + "    |     " + aas
                                Me.Refresh()

                                ' Only the file name of the cell's path is kept, so every file
                                ' lands directly in the target folder, and two cells with the same
                                ' name share one target.
                                Dim fff = Path.GetFileName(aas)
                                Dim fgn = Path.Combine(Me.TextEdit1.Text, fff)

                                ' An existing target file is left as is, logged and counted in
                                ' iCountFileInFolder.
                                If System.IO.File.Exists(fgn) Then
                                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("فایل {0} وجود دارد و قابل حدف نیست."), fgn), Me.gridView2, Nothing, String.Empty, False)
                                    iCountFileInFolder = iCountFileInFolder + 1

                                    Me.LabelControl34.Text = TranslationModule.Translate("تعداد اسکن شده ها") + "    |     " + iCountFileInFolder.ToString
                                Else

                                    ' DownloadProgressBar and DownloadStatusLabel are handed to
                                    ' the download for its own progress display.
                                    Dim up = FileDownloader.TryDownloadFile(aas, fgn, Me.DownloadProgressBar, Me.DownloadStatusLabel, Nothing)
                                    Me.Refresh()
                                    Application.DoEvents()
                                    ' An empty return is counted with the existing files in
                                    ' iCountFileInFolder; any other return is counted in
                                    ' iCountFilesDeleted and included in the log text.
                                    If up = String.Empty Then
                                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("فایل {0} وجود ندارد و قابل حدف نیست."), fgn), Me.gridView2, Nothing, String.Empty, False)
                                        iCountFileInFolder = iCountFileInFolder + 1

                                        Me.LabelControl34.Text = TranslationModule.Translate("تعداد اسکن شده ها") + "    |     " + iCountFileInFolder.ToString
                                    Else


                                        iCountFilesDeleted = iCountFilesDeleted + 1
                                        Me.LabelControl36.Text = TranslationModule.Translate("تعداد حذف شده ها") + "    |     " + iCountFilesDeleted.ToString

                                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("فایل {0} حذف شد. ({1})"), fgn, up), Me.gridView2, Nothing, String.Empty, False)
                                    End If


                                End If


                            End If

                        End If
                    Next
                Next

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("ردیفی جهت اعمال یافت نشد."), TranslationModule.Translate("اسپیکو"), MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
            ' The number shown is iCountFileInFolder, the total of files already present plus
            ' downloads that returned empty.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("فایل ها انجام شد.{0} عدد پردازش شد"), iCountFileInFolder), 5000)
            Me.OpenLink(Nothing, Nothing)

        Catch ex As Exception
            ' Any exception, including a bad column number, ends the whole run and is shown for
            ' ten seconds.
            GridHelper.ShowTimedAlert("خطا در پردازش  " + ex.Message.ToString, 10000)
        Finally
            ' Hiding the label here resets the run flag after success, early exit or error.
            Me.LabelControl25.Visible = False
        End Try

    End Sub

    ''' <summary>
    ''' Hiding LabelControl25 is the stop signal that the export loop checks on each row.
    ''' </summary>
    Private Sub HideProgressPanel(sender As Object, e As EventArgs)
        Me.LabelControl25.Visible = False
    End Sub

    ''' <summary>
    ''' The text is set and the label hidden in the same call, so the new text only appears once the
    ''' label is shown again.
    ''' </summary>
    Private Sub ResetStatus(sender As Object, e As EventArgs)
        Me.LabelControl27.Text = TranslationModule.Translate("در حال توقف...لطفا شکیبا باشید.")
        Me.LabelControl27.Visible = False
    End Sub

End Class
