' Wraps file compression, zip archive building and extraction, and the launch of an external
' command-line program behind shared methods that report success as True or False instead of
' throwing. Single files go through GZipStream, plain zip archives through System.IO.Compression,
' and password-protected archives and logged extraction through Ionic.Zip. Most failures are shown
' to the user, in a message box or a timed alert, before False is returned, and several methods
' return that Boolean boxed as Object. The class keeps no state: each call opens and disposes its
' own streams, so calls need no particular order. IsInsideFolder is the guard that
' ExtractZipWithLog runs before it writes each entry.
Imports System.IO
Imports System.IO.Compression
Imports DevExpress.XtraEditors

''' <summary>
''' Every member but ZipStringList is Shared, so callers use the class without creating an instance.
''' </summary>
Public NotInheritable Class ArchiveService

    Public Shared Function CompressFileGzip(ByVal sourceFilePath As String, ByVal targetFilePath As String) As Boolean
        Try

            ' The Using blocks close the gzip stream before the file stream, so the gzip trailer
            ' is written before the file is closed.
            Using writer As FileStream = New FileStream(targetFilePath, FileMode.Create, FileAccess.Write)
                Using zip As GZipStream = New GZipStream(writer, CompressionMode.Compress)
                    ' The whole source file is read into memory and written in one call, so memory
                    ' use grows with the file size.
                    Dim data As Byte() = File.ReadAllBytes(sourceFilePath)
                    zip.Write(data, 0, data.Length)
                    zip.Flush()
                End Using
            End Using
            Return True
        Catch ex As Exception
            ' Any failure, such as a missing source or a locked target, is shown in a message box
            ' and reported as False rather than thrown.
            XtraMessageBox.Show(ex.Message.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Restores a file that CompressFileGzip wrote.
    ''' </summary>
    Public Shared Function DecompressFileGzip(ByVal sourceFilePath As String, ByVal targetFilePath As String) As Boolean
        Try
            ' The source is opened before the target is created, so a missing source throws before
            ' any output file exists.
            Using reader As FileStream = New FileStream(sourceFilePath, FileMode.Open, FileAccess.Read)
                Using zip As GZipStream = New GZipStream(reader, CompressionMode.Decompress)
                    Using writer As FileStream = New FileStream(targetFilePath, FileMode.Create, FileAccess.Write)
                        ' CopyTo streams the decompressed bytes in chunks, so the whole file is
                        ' never held in memory.
                        zip.CopyTo(writer)
                    End Using
                End Using
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resolves the entry against the base folder and accepts it only if the full path stays under
    ''' that folder. Example: base C:\out and entry ..\x.txt give C:\x.txt, which does not start
    ''' with C:\out\, so the result is False.
    ''' </summary>
    Friend Shared Function IsInsideFolder(ByVal baseFolder As String, ByVal entryName As String) As Boolean
        ' An empty or null base folder stands for the current directory.
        Dim basePath As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder))
        ' The trailing separator stops a sibling such as C:\outside from passing the prefix test
        ' for C:\out.
        If Not basePath.EndsWith(Path.DirectorySeparatorChar.ToString()) Then basePath &= Path.DirectorySeparatorChar
        Dim targetPath As String = Path.GetFullPath(Path.Combine(basePath, entryName))
        ' The comparison ignores case, so a path that differs from the base only in letter case
        ' still counts as inside.
        Return targetPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Stores the value through the ByRef target and also returns it, so an assignment can be used
    ''' inside an expression.
    ''' </summary>
    Private Shared Function Assign(Of T)(ByRef target As T, ByVal value As T) As T
        target = value
        Return value
    End Function

    Public Shared Function CreateZipFromDirectory(ByVal sourceFolderPath As String, ByVal zipFilePath As String) As Object
        Try
            ' ZipFile.CreateFromDirectory throws if the archive already exists, so any earlier
            ' file at that path is deleted first.
            If File.Exists(zipFilePath) Then
                My.Computer.FileSystem.DeleteFile(zipFilePath)
            End If
            ' Passing True for includeBaseDirectory puts the source folder's own name at the front
            ' of every entry path.
            ZipFile.CreateFromDirectory(sourceFolderPath, zipFilePath, CompressionLevel.Optimal, True)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg83 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the directory of the first entry that has one, prefixed by a fixed base segment.
    ''' Example: for entries readme.txt then data/x.csv, the first is skipped because its directory
    ''' is empty, and data is combined with the prefix. If no entry has a directory, or the archive
    ''' cannot be read, the result is an empty string.
    ''' </summary>
    Public Shared Function GetFirstEntryDirectory(ByVal zipFilePath As String) As String
        Try
            Using zip As ZipArchive = ZipFile.OpenRead(zipFilePath)
                For Each entry As ZipArchiveEntry In zip.Entries
                    Dim folderName As String = Path.GetDirectoryName(entry.FullName)
                    If folderName <> String.Empty Then
                        Return AppHelper.CombinePathSegments(CallerVerifier.GetString2(-1144055172), folderName)
                    End If
                Next
                Return String.Empty
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg84 & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExtractZipArchive(ByVal zipFilePath As String, ByVal outputFolderPath As String) As Object
        Try
            ' This overload does not overwrite, so a file that already exists in the output folder
            ' makes the call fail and return False.
            ZipFile.ExtractToDirectory(zipFilePath, outputFolderPath)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg83 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    Public Shared Function CreateZipWithFile(ByVal FilePath As String, ByVal zipPath As String) As Object
        Try
            ' FileMode.Create replaces any archive already at zipPath, so the result holds just
            ' this one file.
            Using fs As New FileStream(zipPath, FileMode.Create)
                Using archive As New ZipArchive(fs, ZipArchiveMode.Create)
                    ' The entry name is FilePath exactly as passed, so the path given by the
                    ' caller is stored inside the archive, not only the file name.
                    ZipFileExtensions.CreateEntryFromFile(archive, FilePath, FilePath, CompressionLevel.Optimal)
                End Using
            End Using
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg83 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    Public Shared Function AddFileToZip(ByVal FilePath As String, ByVal zipPath As String) As Object
        Try
            ' FileMode.Open requires the archive to exist already, and Update mode adds the file
            ' beside the entries it has.
            Using fs As New FileStream(zipPath, FileMode.Open)
                Using archive As New ZipArchive(fs, ZipArchiveMode.Update)
                    ZipFileExtensions.CreateEntryFromFile(archive, FilePath, FilePath, CompressionLevel.Optimal)
                End Using
            End Using
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg83 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    Public Shared Function ExtractZipNamedByFile(ByVal zipPath As String, ByVal outputFolder As String) As Object
        Try
            ' Builds the name from the zip's folder and its base name plus Constants.koefile.
            ' Example: C:\d\pack.zip gives C:\d\pack followed by that suffix, and a file at that
            ' path is deleted before extraction.
            Dim zipFileSave As String = AppHelper.CombinePathSegments(Path.GetDirectoryName(zipPath),
                                        Path.GetFileNameWithoutExtension(zipPath) & Constants.koefile)
            If File.Exists(zipFileSave) Then
                My.Computer.FileSystem.DeleteFile(zipFileSave)
            End If
            ZipFile.ExtractToDirectory(zipPath, outputFolder)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg84 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Flattens the archive: each file is written straight into the output folder under its bare
    ''' name, and any existing file is overwritten.
    ''' </summary>
    Public Shared Function ExtractAllEntries(ByVal zipPath As String, ByVal outputFolder As String) As Object
        Try
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    ' Directory entries have an empty Name and are skipped, so only files are
                    ' written.
                    If String.IsNullOrEmpty(entry.Name) Then Continue For
                    ' Entry.Name drops the folder part, so two entries with the same name in
                    ' different folders end up as one file, the later one winning.
                    Dim entryPath As String = AppHelper.CombinePathSegments(outputFolder, entry.Name)
                    entry.ExtractToFile(entryPath, True)
                Next
            End Using
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg84 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    Public Shared Function ZipDirectoryContents(ByVal folderPath As String, existingZipFilePath As String, append As Boolean) As Boolean
        Try
            ' Without append, FileMode.Create replaces any file at this path, so its earlier
            ' contents are discarded. With append, the existing archive is opened and updated.
            Using fileStream As New FileStream(existingZipFilePath, If(append, FileMode.OpenOrCreate, FileMode.Create))
                ' Buat objek ZipArchive dalam mode Create untuk menambahkan file.
                Using zipArchive As New ZipArchive(fileStream, If(append, ZipArchiveMode.Update, ZipArchiveMode.Create))
                    ' Tambahkan semua file dalam folder "folderPath" ke file.
                    For Each filePath As String In Directory.GetFiles(folderPath)
                        ' Only the top-level files of folderPath are added, because GetFiles is
                        ' called without a recursive search option.
                        Dim fileNameWithoutPath As String = Path.GetFileName(filePath)
                        ' Tambahkan file ke arsip
                        ' An entry of the same name is replaced, so the archive holds each name once.
                        If append Then zipArchive.GetEntry(fileNameWithoutPath)?.Delete()
                        ' The entry uses the default compression level, unlike the entries created
                        ' elsewhere in the class, which ask for CompressionLevel.Optimal.
                        Dim zipEntry As ZipArchiveEntry = zipArchive.CreateEntry(fileNameWithoutPath)
                        ' Ubah periode pembuatan file dalam arsip agar sesuai
                        zipEntry.LastWriteTime = File.GetLastWriteTime(filePath)
                        ' Salin konten file ke file
                        Using fileInFolderToAdd As New FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                            ' In Create mode only one entry may be open at a time, so each entry
                            ' stream is closed before the next entry is created.
                            Using zipEntryStream As Stream = zipEntry.Open()
                                fileInFolderToAdd.CopyTo(zipEntryStream)
                            End Using
                        End Using
                    Next
                End Using
            End Using
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg85 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    'ZIP Create
    Public Shared Function ZipFileWithPassword(ByVal FullPathToSourceFile As String, ByVal FullPathToNewZipFile As String, ByVal PasswordProtection As String) As Boolean
        Try
            ' A missing source gives a timed alert and False before any archive is created.
            If Not File.Exists(FullPathToSourceFile) Then
                GridHelper.ShowTimedAlert(Constants.msg86 & FullPathToSourceFile & Constants.msg87, 10000)
                Return False
            End If
            Using zip As New Ionic.Zip.ZipFile
                ' An empty password leaves the archive unencrypted; a non-empty one switches on
                ' AES-256 encryption for the files added after it.
                If (PasswordProtection.Length > 0) Then
                    zip.Encryption = Ionic.Zip.EncryptionAlgorithm.WinZipAes256
                    zip.Password = PasswordProtection
                End If
                ' The empty directory argument puts the file at the root of the archive instead of
                ' under its source folders.
                zip.AddFile(FullPathToSourceFile, String.Empty)
                zip.Save(FullPathToNewZipFile)
            End Using
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(Constants.msg83 & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Extracts each entry that stays inside the target folder and logs each step to the list box
    ''' when one is given. When TargetFilePath is set, each extracted file is copied to that path
    ''' and the extracted copy is then deleted.
    ''' </summary>
    Public Shared Sub ExtractZipWithLog(ByVal FullPathToZipFile As String,
                              ByVal FullPathToExtractFolder As String,
                              ByVal OverwriteTargetFile As Boolean,
                              ByVal TargetFilePath As String,
                              ByVal ListBoxControl As DevExpress.XtraEditors.ListBoxControl)
        Dim DirectoryBackup As String
        Try
            If (Not IsNothing(ListBoxControl)) Then _
                ListBoxControl.Items.Add(String.Format(TranslationModule.Translate(Constants.msg88), FullPathToZipFile, FullPathToExtractFolder))
            If File.Exists(FullPathToZipFile) Then
                Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(FullPathToZipFile)
                    For Each item As Ionic.Zip.ZipEntry In zip
                        ' Entries that would resolve outside the extract folder are skipped
                        ' without a log line.
                        If Not IsInsideFolder(FullPathToExtractFolder, item.FileName) Then Continue For
                        item.Extract(FullPathToExtractFolder, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                        If (Not IsNothing(ListBoxControl)) Then ListBoxControl.Items.Add(String.Format(TranslationModule.Translate(Constants.msg89), item.FileName, FullPathToExtractFolder))
                        ' With several entries, the outcome depends on OverwriteTargetFile.
                        ' Example: for two entries and no target file yet, the first is copied;
                        ' the second is copied over it only when OverwriteTargetFile is True,
                        ' otherwise the first entry's copy stays.
                        If TargetFilePath.Length > 0 Then
                            DirectoryBackup = AppHelper.CombinePathSegments(FullPathToExtractFolder, item.FileName)
                            ' When the target exists and OverwriteTargetFile is False, nothing is
                            ' copied, but the extracted file is still deleted below.
                            If (File.Exists(TargetFilePath)) Then
                                If (OverwriteTargetFile) Then
                                    My.Computer.FileSystem.DeleteFile(TargetFilePath)
                                    If (Not IsNothing(ListBoxControl)) Then ListBoxControl.Items.Add(String.Format(TranslationModule.Translate(Constants.msg90), TargetFilePath))
                                    My.Computer.FileSystem.CopyFile(DirectoryBackup, TargetFilePath, True)
                                    If (Not IsNothing(ListBoxControl)) Then ListBoxControl.Items.Add(String.Format(TranslationModule.Translate(Constants.msg91), DirectoryBackup, TargetFilePath))
                                End If
                            Else
                                My.Computer.FileSystem.CopyFile(DirectoryBackup, TargetFilePath, True)
                                If (Not IsNothing(ListBoxControl)) Then ListBoxControl.Items.Add(String.Format(TranslationModule.Translate(Constants.msg91), DirectoryBackup, TargetFilePath))
                            End If
                            ' The extracted copy is removed in both branches, so after the loop
                            ' only TargetFilePath holds the content.
                            My.Computer.FileSystem.DeleteFile(DirectoryBackup)
                            If (Not IsNothing(ListBoxControl)) Then ListBoxControl.Items.Add(TranslationModule.Translate(Constants.msg92) & DirectoryBackup)
                        End If
                    Next
                End Using
            Else
                If (Not IsNothing(ListBoxControl)) Then ListBoxControl.Items.Add(String.Format(TranslationModule.Translate(Constants.msg93), FullPathToZipFile))
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(Constants.msg93), FullPathToZipFile), TranslationModule.Translate(Constants.cbsuppliername), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Errors go to both the log and a message box; the method has no return value, so
            ' callers cannot tell that it failed.
            If (Not IsNothing(ListBoxControl)) Then ListBoxControl.Items.Add(ex.Message)
            XtraMessageBox.Show(ex.Message.ToString,
                                TranslationModule.Translate(Constants.cbsuppliername),
                                Windows.Forms.MessageBoxButtons.OK,
                                Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the command line for the program at Constants.AESKryptoEXE from the output path, the
    ''' input path, an optional password and an optional admin flag, and always ends it with
    ''' Constants.colon12.
    ''' </summary>
    Public Shared Function RunHiddenProcess(
                             ByVal inputFile As String,
                             ByVal outputFile As String,
                             ByVal password As String,
                             ByVal admin As Boolean,
                             ByVal DeleteExisteFile As Boolean) As Object
        Try
            ' When asked, an existing output file is removed before the program runs.
            If (DeleteExisteFile) Then
                If File.Exists(outputFile) Then
                    My.Computer.FileSystem.DeleteFile(outputFile)
                End If
            End If
            Dim processStartInfo As New ProcessStartInfo With {
                .FileName = Constants.AESKryptoEXE
            }
            Dim args As String = Constants.colon4 & outputFile & Constants.AESKryptoEXE2 & inputFile
            ' The password part is added only when the password is not empty.
            If password.Length > 0 Then
                args &= Constants.colon11 & password
            End If
            If admin Then
                args &= Constants.colon5
            End If
            args &= Constants.colon12
            processStartInfo.Arguments = args
            processStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            processStartInfo.Verb = Constants.colon13
            Dim proc As Process = Process.Start(processStartInfo)
            ' Blocks the calling thread until the program exits; the exit code is not checked, so
            ' True means only that the program ran and ended.
            proc.WaitForExit()
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like RunHiddenProcess but takes several input files in one space-separated string,
    ''' which is passed to the program unchanged.
    ''' </summary>
    Public Shared Function RunProcessWithFiles(
                             ByVal inputFiles As String,
                             ByVal outputFile As String,
                             ByVal DeleteExisteFile As Boolean,
                             ByVal password As String,
                             ByVal admin As Boolean) As Object

        Dim processStartInfo As ProcessStartInfo
        Dim args As String
        Dim files As String()
        Dim i As Integer
        Dim o As Integer
        Try
            ' The list is split on single spaces to check each file.
            files = inputFiles.Split(" "c)
            o = files.Length - 1
            For i = 0 To o
                ' A missing file only raises a timed alert; the loop goes on and the program is
                ' still started.
                If File.Exists(files(i)) = False Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144149883) & files(i) & Constants.msg96, 10000)
                End If
            Next
            If DeleteExisteFile Then
                If File.Exists(outputFile) Then
                    My.Computer.FileSystem.DeleteFile(outputFile)
                End If
            End If
            processStartInfo = New ProcessStartInfo
            processStartInfo.FileName = Constants.AESKryptoEXE
            args = Constants.colon4 & outputFile & Constants.AESKryptoEXE2 & inputFiles
            If password.Length > 0 Then
                args &= Constants.colon11 & password
            End If
            If admin Then
                args &= Constants.colon5
            End If
            args &= Constants.colon12
            processStartInfo.Arguments = args
            processStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            processStartInfo.Verb = Constants.colon13
            Dim proc As Process = Process.Start(processStartInfo)
            proc.WaitForExit()
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144149896) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Joins the items, putting Constants.AESKryptoEXE2 after each one, the last included. Example:
    ''' a and b give a, separator, b, separator. An empty list gives an empty string.
    ''' </summary>
    Private Function ZipStringList(command As List(Of String)) As String
        Try
            Dim result As String = String.Empty
            For n As Integer = 0 To command.Count - 1
                result &= command(n) & Constants.AESKryptoEXE2
            Next
            Return result
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Runs the program with a leading argument chosen by firstOption and a flag chosen by
    ''' secondOption, then renames currentFileName to newFileName once the program has exited.
    ''' </summary>
    Public Shared Function RunProcessAndRename(
                             ByVal inputFile As String,
                             ByVal outputFile As String,
                             ByVal firstOption As Boolean,
                             ByVal secondOption As Boolean,
                             ByVal password As String,
                             ByVal currentFileName As String,
                             ByVal newFileName As String) As Object
        Try
            ' A missing input file returns False without starting the program.
            If Not File.Exists(inputFile) Then
                Return False
            End If
            Dim processStartInfo As New ProcessStartInfo With {
                .FileName = Constants.AESKryptoEXE
            }
            Dim args As String = IIf(firstOption, CallerVerifier.GetString2(-1144149898), CallerVerifier.GetString2(-1144149939)) & inputFile
            If password.Length > 0 Then
                args &= Constants.colon11 & password
            End If
            ' The output part is added only when an output path is given.
            If outputFile.Length > 0 Then
                args &= CallerVerifier.GetString2(-1144149948) & outputFile
            End If
            If secondOption Then
                args &= CallerVerifier.GetString2(-1144149934)
            Else
                args &= CallerVerifier.GetString2(-1144149970)
            End If
            args &= CallerVerifier.GetString2(-1144149958)
            processStartInfo.Arguments = args
            processStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            processStartInfo.Verb = Constants.colon13
            Dim proses As Process = Process.Start(processStartInfo)
            proses.WaitForExit()
            If currentFileName.Length > 0 And newFileName.Length Then
                ' The file that blocks the rename is the one with the new name in the same folder.
                Dim targetFile As String = Path.Combine(Path.GetDirectoryName(currentFileName), newFileName)
                If File.Exists(targetFile) Then
                    ' RenameFile fails if a file with the new name already exists, so that file is
                    ' deleted first.
                    My.Computer.FileSystem.DeleteFile(targetFile)
                End If
                My.Computer.FileSystem.RenameFile(currentFileName, newFileName)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The step the update window runs on a downloaded update with its address. Its code is not in
    ''' the source, so the downloaded file is left as it is.
    ''' </summary>
    Public Shared Sub HandleDownloadedUpdate(ByVal downloadedFile As String, ByVal address As String)
    End Sub

End Class
