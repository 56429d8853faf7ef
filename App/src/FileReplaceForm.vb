' Reads picture paths from database tables, copies the files into a chosen folder, and points the
' rows and HTML pages at the copied paths. On Load, the form checks a feature permission and fills
' the target folder box, which the browse button can change. The run button reads rows from one or
' both tables, depending on four check boxes. It copies each file when AutoStartCheckControl is
' ticked and queues an UPDATE for every row whose target file exists, then runs the batch. If
' BackupCheckControl is ticked, it passes each .html file in the folder to ReplaceFilePath. All
' steps share PathEditControl.Text as the target folder and FileGridViewControl as the log.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class FileReplaceForm
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The same number 233 passed to the permission check is also appended to the error text,
        ' and the F9 handler shows it too.
        If MainMenuHelper.IsFeatureAllowed(233, "LICENSE_MODULE_KEY") = False Then
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(TranslationModule.Translate("Eksik veya geçersiz uygulama lisansı." & vbNewLine) & 233 & " - Lisans alabilmek için lütfen" & vbNewLine &
                                         AppHelper.AppInfo, TranslationModule.Translate("Resim Aktar"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
        ' The default target folder is built from the current user name and a backslash through
        ' AppHelper.CombinePathSegments.
        PathEditControl.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "\")
    End Sub
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        ' The folder picker starts from whatever path is already in the box, and its result
        ' replaces the box text.
        PathEditControl.Text = AppHelper.BrowseForFolderUntilValid(PathEditControl.Text)
    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' One Try covers the whole run, so any exception shows its message and skips every later
        ' step, including the batch update and the HTML pass.
        Try
            Dim DirInfo As New System.IO.DirectoryInfo(PathEditControl.Text)
            ' DirInfo is checked here and reused at the end to list the .html files, so both steps
            ' use the folder as it stood when the run started.
            If DirInfo.Exists = False Then XtraMessageBox.Show(TranslationModule.Translate("ooh sehir klasor bulunamadi ." & vbNewLine) & PathEditControl.Text, TranslationModule.Translate("Resim Aktar"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
            ' Only an explicit Yes continues. No, Cancel or closing the dialog all exit, and the
            ' default button is the second one, No.
            If XtraMessageBox.Show(TranslationModule.Translate("Resimler aktarılacak isleme devam etmek istiyormusunuz?"), TranslationModule.Translate("Resim Aktarilacak"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            ' The log grid is prepared once before any rows are logged for this run.
            GridHelper.BindNoteColumn(FileGridViewControl.GridControl, FileGridViewControl, False)
            ' Holds the UPDATE statements. Nothing is written to the database until every selected
            ' table has been read and every copy has been tried.
            Dim aktarilacakresimler As New List(Of String)
            ' CheckEdit10 and RefreshButtonControl both read webdatasonlukullananlar, and
            ' CheckEdit3 and OverwriteCheckControl both read webdatasonlarbasindakiler. If both
            ' boxes of a pair are ticked, that table is walked twice and its statements are queued
            ' twice.
            If CheckEdit10.Checked = True Then
                Dim Sorgum As String = "SELECT * FROM " & DataAccess.BuildQualifiedPath("webdatasonlukullananlar", "TABLE_PREFIX") & ""
                Dim sonuc As DataTable = DataAccess2.FillDataTable(Sorgum, "\")
                For Each row In sonuc.Rows
                    ' ResimAdi is read as the full source path. A row with an empty value is
                    ' skipped with no log line.
                    Dim datayol As String = row("ResimAdi").ToString()
                    If datayol.Length > 0 Then
                        ' Only the file name is kept, so the source folder is dropped. For a
                        ' source of C:\img\a.jpg and a folder of D:\out, the target is D:\out
                        ' combined with a.jpg. Two sources with the same file name map to the same
                        ' target.
                        Dim dataad As String = System.IO.Path.GetFileName(datayol)
                        Dim hedefdosya As String = AppHelper.CombinePathSegments(PathEditControl.Text, dataad)
                        ' Copying is optional, and CopyFile is called with overwrite True, so an
                        ' existing target is replaced. A missing source only logs a line and the
                        ' loop goes on.
                        If AutoStartCheckControl.Checked = True Then
                            If System.IO.File.Exists(datayol) = True Then
                                My.Computer.FileSystem.CopyFile(datayol, hedefdosya, True)
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Kopyalandi: " & datayol & " > " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                            Else
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("File !" & datayol & " dosyasi bulunamadi.")), FileGridViewControl, Nothing, String.Empty, False)
                            End If
                        End If
                        ' The test is on the target, not on whether a copy just happened. A file
                        ' already in the folder from an earlier run still gets its row updated
                        ' even when copying is off.
                        If System.IO.File.Exists(hedefdosya) = True Then
                            ' Apostrophes in the path are doubled so the path stays one SQL string
                            ' literal; for example O'Neil.jpg becomes O''Neil.jpg. This table's
                            ' update sets ResimAdi.
                            aktarilacakresimler.Add("Update webdatasonlukullananlar set ResimAdi='" & hedefdosya.Replace("'", "''") & "' where ID = " & row("ID"))
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Uptade:" &
                                            row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        Else
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Copied From Server, But File Not Found In Directory. Uptade:" &
                                           row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        End If
                    End If
                Next
            End If
            ' The same steps as the first table, except the queued statement sets the Resim column
            ' instead of ResimAdi.
            If CheckEdit3.Checked = True Then
                Dim Sorgum As String = "SELECT  * FROM  " & DataAccess.BuildQualifiedPath("webdatasonlarbasindakiler", "TABLE_PREFIX") & ""
                Dim sonuc As DataTable = DataAccess2.FillDataTable(Sorgum, "\")
                For Each row In sonuc.Rows
                    Dim datayol As String = row("ResimAdi").ToString()
                    If datayol.Length > 0 Then
                        Dim dataad As String = System.IO.Path.GetFileName(datayol)
                        Dim hedefdosya As String = AppHelper.CombinePathSegments(PathEditControl.Text, dataad)
                        If AutoStartCheckControl.Checked = True Then
                            If System.IO.File.Exists(datayol) = True Then
                                My.Computer.FileSystem.CopyFile(datayol, hedefdosya, True)
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Kopyalandi: " & datayol & " > " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                            Else
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("File !" & datayol & " dosyasi bulunamadi.")), FileGridViewControl, Nothing, String.Empty, False)
                            End If
                        End If
                        If System.IO.File.Exists(hedefdosya) = True Then
                            aktarilacakresimler.Add("Update webdatasonlarbasindakiler set Resim='" & hedefdosya.Replace("'", "''") & "' where ID = " & row("ID"))
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Uptade:" &
                                            row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        Else
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Copied From Server, But File Not Found In Directory. Uptade:" &
                                           row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        End If
                    End If
                Next
            End If
            ' Repeats the first table's steps for the same table under a different check box.
            If RefreshButtonControl.Checked = True Then
                Dim Sorgum As String = "SELECT * FROM " & DataAccess.BuildQualifiedPath("webdatasonlukullananlar", "TABLE_PREFIX") & ""
                Dim sonuc As DataTable = DataAccess2.FillDataTable(Sorgum, "\")
                For Each row In sonuc.Rows
                    Dim datayol As String = row("ResimAdi").ToString()
                    If datayol.Length > 0 Then
                        Dim dataad As String = System.IO.Path.GetFileName(datayol)
                        Dim hedefdosya As String = AppHelper.CombinePathSegments(PathEditControl.Text, dataad)
                        If AutoStartCheckControl.Checked = True Then
                            If System.IO.File.Exists(datayol) = True Then
                                My.Computer.FileSystem.CopyFile(datayol, hedefdosya, True)
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Kopyalandi: " & datayol & " > " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                            Else
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("File !" & datayol & " dosyasi bulunamadi.")), FileGridViewControl, Nothing, String.Empty, False)
                            End If
                        End If
                        If System.IO.File.Exists(hedefdosya) = True Then
                            aktarilacakresimler.Add("Update webdatasonlukullananlar set ResimAdi='" & hedefdosya.Replace("'", "''") & "' where ID = " & row("ID"))
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Uptade:" &
                                            row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        Else
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Copied From Server, But File Not Found In Directory. Uptade:" &
                                           row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        End If
                    End If
                Next
            End If
            ' Repeats the second table's steps, again setting Resim.
            If OverwriteCheckControl.Checked = True Then
                Dim Sorgum As String = "SELECT  * FROM  " & DataAccess.BuildQualifiedPath("webdatasonlarbasindakiler", "TABLE_PREFIX") & ""
                Dim sonuc As DataTable = DataAccess2.FillDataTable(Sorgum, "\")
                For Each row In sonuc.Rows
                    Dim datayol As String = row("ResimAdi").ToString()
                    If datayol.Length > 0 Then
                        Dim dataad As String = System.IO.Path.GetFileName(datayol)
                        Dim hedefdosya As String = AppHelper.CombinePathSegments(PathEditControl.Text, dataad)
                        If AutoStartCheckControl.Checked = True Then
                            If System.IO.File.Exists(datayol) = True Then
                                My.Computer.FileSystem.CopyFile(datayol, hedefdosya, True)
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Kopyalandi: " & datayol & " > " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                            Else
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("File !" & datayol & " dosyasi bulunamadi.")), FileGridViewControl, Nothing, String.Empty, False)
                            End If
                        End If
                        If System.IO.File.Exists(hedefdosya) = True Then
                            aktarilacakresimler.Add("Update webdatasonlarbasindakiler set Resim='" & hedefdosya.Replace("'", "''") & "' where ID = " & row("ID"))
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Uptade:" &
                                            row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        Else
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Copied From Server, But File Not Found In Directory. Uptade:" &
                                           row("Resim") & "  to " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                        End If
                    End If
                Next
            End If

            ' The copies above happen at once, while the updates are only collected here. An
            ' exception before this point, such as a failed copy, leaves files copied but no row
            ' updated.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, aktarilacakresimler, 30, ProgressBarControl, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Islemler Sona erdi." & vbCrLf)), FileGridViewControl, Nothing, String.Empty, True)
            ' The HTML pass runs whatever the batch result was. GetFiles with only a pattern lists
            ' the folder's top level, so subfolders are not searched.
            If BackupCheckControl.Checked = True Then
                For Each brw As FileInfo In DirInfo.GetFiles("*.html")
                    ' Shows the path being processed on the label while the loop runs.
                    LabelControl8.Text = brw.FullName
                    ' The Boolean result is ignored. A file that is skipped or fails does not stop
                    ' the loop.
                    ReplaceFilePath(brw.FullName, "utf-8")
                Next
            End If
            ' This notice is shown after every run that reaches this point, whatever the results
            ' were.
            GridHelper.ShowWarningNotice(TranslationModule.Translate("Resim adi girmeyenler web sitelerine eklenmedi."))
        Catch ex As System.Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Resim Aktar"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites one HTML file so that its first image path points into the target folder. It reads
    ''' the whole file in the named encoding and cuts the path out between fixed markers. It
    ''' optionally copies the image, and when the target exists it writes the file back with every
    ''' occurrence of the old path replaced. It returns True only when the file was rewritten.
    ''' </summary>
    Public Function ReplaceFilePath(ByVal sourcefile As String, ByVal kodtablosu As String) As Boolean
        Try
            ' An inaccessible file returns False without a log line or alert.
            If AppHelper.IsFileAccessible(sourcefile) = False Then Return False
            ' An encoding name that GetEncoding does not know throws, and the Catch below turns
            ' that into False.
            Dim sw As StreamReader = New StreamReader(sourcefile, System.Text.Encoding.GetEncoding(kodtablosu))
            Dim alltext As String = sw.ReadToEnd()
            sw.Close()
            ' Only the first "<img alt=" and the first " width=" after it are used, so at most
            ' one image per file is handled. A tag at position 0 fails the > 0 test and the file
            ' is left alone.
            Dim index1 As Integer = alltext.IndexOf("<img alt=")
            ' With no tag, index1 is -1 and the search starts at 16. Math.Min keeps the start
            ' within the text for short files, and the check below then rejects the result.
            Dim indexlast As Integer = alltext.IndexOf("""" & " width=", Math.Min(index1 + 17, alltext.Length))
            If index1 > 0 And indexlast > 0 Then
                ' The path is taken to start 17 characters after "<img alt=", which fits markup
                ' like <img alt="" src="PATH" width=. For index1 = 10 and indexlast = 40 that
                ' reads 13 characters from position 27. The " width= is searched only from that
                ' start onward.
                Dim datayol As String = alltext.Substring(index1 + 17, indexlast - index1 - 17)
                ' The target is built the same way as in the table loops, from the file name only
                ' plus the chosen folder.
                Dim datadosya As String = System.IO.Path.GetFileName(datayol)
                Dim hedefdosya As String = AppHelper.CombinePathSegments(PathEditControl.Text, datadosya)
                ' The copy follows the same rules as in the table loops: it happens only when the
                ' box is ticked, overwrites any existing target, and only logs a missing source.
                If AutoStartCheckControl.Checked = True Then
                    If System.IO.File.Exists(datayol) = True Then
                        My.Computer.FileSystem.CopyFile(datayol, hedefdosya, True)
                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Kopyalandi: " & datayol & " > " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, False)
                    Else
                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("File !" & datayol & " dosyasi bulunamadi.")), FileGridViewControl, Nothing, String.Empty, False)
                    End If
                End If
                ' Nothing is written unless the target file exists, so a path that was neither
                ' copied now nor copied before leaves the HTML unchanged.
                If System.IO.File.Exists(hedefdosya) = True And hedefdosya.Length > 0 Then
                    ' The file is written back in the same encoding it was read with.
                    Dim utf8 As System.Text.Encoding = System.Text.Encoding.GetEncoding(kodtablosu)
                    ' FileMode.Create truncates the existing file before writing. A failure after
                    ' this point can leave the page empty or partly written.
                    Dim fs As System.IO.FileStream = New System.IO.FileStream(sourcefile, System.IO.FileMode.Create)
                    Dim sr As New StreamWriter(fs, utf8)
                    ' Replace changes every occurrence of the old path in the page, not just the
                    ' one inside the matched tag.
                    Dim yenideger As String = alltext.Replace(datayol, hedefdosya)
                    ' WriteLine adds a line break after the text, so each rewrite makes the file
                    ' one line ending longer.
                    sr.WriteLine(yenideger)
                    ' The writer is never closed, so this flush is what moves its buffered text
                    ' into the stream before the stream is closed. Without it, the file would be
                    ' left truncated.
                    sr.Flush()
                    fs.Flush()
                    fs.Close()
                    'yukardaki kısım dosyayı ve içindeki stringi yazıyor
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate("Resim Guncellemesi: " & sourcefile & " HTML Dosya içinde >> " & hedefdosya)), FileGridViewControl, Nothing, String.Empty, True)
                    Return True

                Else
                    ' The target is missing, so the page is left as it was.
                    Return False
                End If
            Else
                ' Either marker is missing, or the tag is at position 0.
                Return False
            End If
        Catch ex As System.Exception
            ' Any read, copy or write error is shown as a timed alert, and False lets the caller
            ' go on to the next file.
            GridHelper.ShowTimedAlert("Dosya okuma Sirasinda HataOlustu:" & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    Private Sub CopyErrorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyErrorToolStripMenuItem.Click
        ' Makes the same call to GridHelper.BindNoteColumn as the start of each run, on the log
        ' grid and its view.
        GridHelper.BindNoteColumn(FileGridControl, FileGridViewControl, False)
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        ' Passes the log view and the progress bar to GridHelper.ExportGridToFile.
        GridHelper.ExportGridToFile(FileGridViewControl, ProgressBarControl, Nothing, True, String.Empty, False)
    End Sub

    Private Sub FileReplaceForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F9 only shows the message with number 233 as information. It does not repeat the
        ' permission check.
        If e.KeyCode = Windows.Forms.Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Eksik veya geçersiz uygulama lisansı." & vbNewLine) & 233, TranslationModule.Translate("Resim Aktar"), MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub
End Class
