' Lists the update files expected for this site and shows whether each one exists on the remote
' server, reached through WinSCP, or as a local file in the work directory. It also lets the user
' build a fresh site workbook and upload it, zip a source folder and upload it, delete a remote
' log file, or install standard packages. Load runs its gating checks and reads the transfer
' settings into WinScpTransfer.DefaultSettings, then refreshes the grid. Every refresh rebuilds
' the fixed grid rows and then fills in remote and local file details, matching rows by file name
' without extension. The Load handler sets dirLocal and dirUpdate, and the import and upload
' handlers rely on both; the remote folder path is rebuilt in each handler from StatusFlag.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports WinSCP

Public NotInheritable Class FileSyncForm

    ''' <summary>
    ''' Set by LoadFileDetails to the remote directory plus "/" plus StatusFlag; that folder is
    ''' listed there and created if listing fails.
    ''' </summary>
    Private remoteUpdateFolder As String
    ''' <summary>
    ''' Remote target folder for uploads, the remote existence check and the remote delete; each
    ''' handler rebuilds it before use.
    ''' </summary>
    Private fileNameDiUpdate As String
    ''' <summary>
    ''' Two-decimal editor for the Size column, created anew and added to the grid's repository
    ''' items on every grid rebuild.
    ''' </summary>
    Private sizeEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Folder read from the FormProdukUpdate setting at load; the import looks for produk.xlsx here
    ''' when DataAccess.IsDirty is true.
    ''' </summary>
    Private dirLocal As String
    ''' <summary>
    ''' Work directory that is scanned for local .xlsx files, that receives the built workbook and
    ''' the zip archives, and that OpenFolderButton opens.
    ''' </summary>
    Private dirUpdate As String
    ''' <summary>
    ''' Local path of StatusFlag.xlsx in dirUpdate, which the import builds, archives and, after a
    ''' successful upload, deletes.
    ''' </summary>
    Private fileNameDiStandar As String
    ''' <summary>
    ''' Built as StatusFlag plus "_Log.xlsx" in dirUpdate; CreateZipWithFile writes the archive to
    ''' this path, and this is the file that gets uploaded.
    ''' </summary>
    Private destinationFileZip As String 'Variable untuk menampung direktori hasil zip yang akan di kirim ke internet

    ''' <summary>
    ''' Runs the access and licence checks in order, loads the transfer settings, and fills the
    ''' grid. A second Try block reads the auto-refresh interval, so a failure in the first block
    ''' does not stop the timer from being set up.
    ''' </summary>
    Private Sub FileSyncForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim minutes As Long

        Try
            Call FormLauncher.RestoreFormBounds(Me, 788, 675)

            ' The licence serial appears in UserLabel; the code below also parses it as a day
            ' count and uses it in the log message shown when the remote folder gets created.
            UserLabel.Text = LicenseManager.ReadLicenseSerial()
            If UserLabel.Text.Length = 0 Then
                XtraMessageBox.Show("Tidak ada nomer versi terbaru di server", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' A mismatch against this fixed value closes the splash screen and shows the rejection
            ' message.
            If MainMenuHelper.SentinelValue <> 784512 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Aplikasi Anda bukan aplikasi resmi yang diinjinkan pemilik aplikasi (CRC Tidak Sama), Aplikasi akan di tutup"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' When the character at index 3 of FormLauncher.CodeChars is "0", the user is refused
            ' access to this form.
            If CStr(FormLauncher.CodeChars(3)) = "0" Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Kamu tidak bisa membuka update updmaster produk. "), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' When the serial is not numeric, TryParse leaves intervalDays at 0 and the query asks
            ' only for the server's current date. For a serial of "30" the query is SELECT
            ' CURDATE() + INTERVAL 30 DAY. Comparing a Date with Nothing tests it against the
            ' default Date value.
            If FormLauncher.IsReady Then
                Dim intervalDays As Integer = 0
                Integer.TryParse(UserLabel.Text, intervalDays)
                Dim appExpired = CDate(DataAccess.ExecuteScalarObject("SELECT CURDATE() + INTERVAL " & intervalDays.ToString() & " DAY"))
                If appExpired = Nothing Then
                    XtraMessageBox.Show("Gagal mendapatkan waktu server, silakan cek anda tehubung dengan server", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
            End If

            ' Checks the OPEN permission on feature 193; this value is also the form number shown
            ' in the denial message.
            If Not MainMenuHelper.IsFeatureAllowed(193, "OPEN") Then
                XtraMessageBox.Show(TranslationModule.Translate("Maaf anda tidak mempunyai akses ke form ") & 193 & " silakan hubungi adminstrator/SPV anda, klik OK untuk menutup aplikasi" & AppHelper.AppInfo, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Returns an empty string when the setting is missing; only the IsDirty branch of the
            ' import reads it.
            dirLocal = CStr(DataAccess.SettingsKey.GetValue("FormProdukUpdate", String.Empty)) 'disamakan dengan form updatemaster

            dirUpdate = DataImporter2.GetWorkDirectory(False)
            ' Fills WinScpTransfer.DefaultSettings. The three checks that follow need an empty
            ' LastMessage, a StatusCode of exactly 1 and a non-empty StatusFlag. Each failed check
            ' leaves Load before the grid is built, because StatusFlag names both the remote
            ' subfolder and the site workbook.
            WinScpTransfer.LoadSettingsFromDatabase(String.Empty)

            If WinScpTransfer.DefaultSettings.LastMessage <> String.Empty Then
                XtraMessageBox.Show(WinScpTransfer.DefaultSettings.LastMessage, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            If WinScpTransfer.DefaultSettings.StatusCode <> 1 Then
                XtraMessageBox.Show("Koneksi FTP belum aktif. Mohon periksa pengaturan di menu Preferensi. Aplikasi akan menutup", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            If WinScpTransfer.DefaultSettings.StatusFlag.Length = 0 Then
                XtraMessageBox.Show("Kode Site Belum Di Isi. Mohon Isi Terlebih Dahulu Di Menu Peferensi. Aplikasi Akan Menutup", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            RefreshButton_Click(Nothing, Nothing) 'memperbaharui list file
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when a check above
            ' threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

        'Ini untuk mengambil angka/bilangan pada setting sehingga bisa di minutes
        Try
            ' The RecurringUpdate setting is in minutes. A value of 5 gives 5 * 60 * 1000 = 300000
            ' ms and the caption "Auto Update : 5 menit". A value of 0 or a missing setting leaves
            ' the timer as designed. Non-numeric text throws and lands in the Catch below.
            minutes = Convert.ToInt32(DataAccess.SettingsKey.GetValue("RecurringUpdate", "0"))
            If minutes > 0 Then
                ' minutes is a Long, so the product itself cannot overflow, but CInt throws above
                ' 35791 minutes (35792 * 60000 exceeds Integer.MaxValue). That exception is caught
                ' by the same Catch.
                Me.RefreshTimer.Interval = CInt(minutes * 60 * 1000)
                Me.RefreshTimer.Enabled = True
                ValidateButton.Text = String.Format("Auto Update : {0} menit", minutes)
            End If
        Catch
            GridHelper.ShowTimedAlert("Perkiraan anda menyimpan settingan pada kolom string, angka auto minit tidak valid", 10000)
        End Try

    End Sub

    ''' <summary>
    ''' The order matters: InitializeFileGrid has to create the rows first, because LoadFileDetails
    ''' only updates rows that already exist and never adds any. Both methods catch their own
    ''' errors.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            Me.RefreshButton.Enabled = False
            InitializeFileGrid()
            Call LoadFileDetails()
            Me.RefreshButton.Enabled = True
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Assigns a new DataTable as the data source, so each refresh discards the dates, sizes and
    ''' sources found by the previous one.
    ''' </summary>
    Private Sub InitializeFileGrid()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.LogList.Items.Insert(0, "Mengupdate list version")

            ' "Status File" picks the row colour in FileGridView_RowStyle (0, 1 or 2), and "Ket"
            ' decides which rows the install handlers accept ("Standart" only).
            Dim dt As DataTable = New DataTable("Daftar File di folder FTP Update")
            DataAccess.AddStringColumn(dt, "Nama File", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(dt, "Tanggal", False)
            DataAccess.AddDecimalColumn(dt, "Size", True, String.Empty, 0D, -1)
            DataAccess.AddStringColumn(dt, "Status File", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "Ket", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "Versi", False, 0, String.Empty, String.Empty, -1)

            FileGrid.DataSource = dt

            FileGridView.Columns("Nama File").Width = 120
            FileGridView.Columns("Tanggal").Width = 80
            FileGridView.Columns("Size").Width = 70
            FileGridView.Columns("Ket").Width = 70
            FileGridView.Columns("Versi").Width = 70
            FileGridView.Columns("Status File").Visible = False
            FileGridView.Columns("Size").Caption = "Size KB"
            ' First fixed row: StatusFlag.xlsx with status 0. It has the same name as the workbook
            ' the import builds and uploads, so it shows that file's remote or local state.
            FileGridView.AddNewRow()
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Status File"), 0)
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Ket"), "FooterVersi")
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Nama File"), WinScpTransfer.DefaultSettings.StatusFlag & ".xlsx")
            ' Date.MinValue and a size of 0 act as placeholders; rows without a matching remote or
            ' local file keep them.
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Tanggal"), Date.MinValue)
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Size"), 0.0)
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Versi"), String.Empty)
            FileGridView.UpdateCurrentRow()

            ' Second fixed row, with status 2. Its name "StatusFlag Active" has no extension and
            ' equals the archive name that ChangeDirectoryButton uploads, so only that remote file
            ' can match it.
            FileGridView.AddNewRow()
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Status File"), 2)
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Ket"), "Standart / Spesifik")
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Nama File"), WinScpTransfer.DefaultSettings.StatusFlag & " Active")
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Tanggal"), Date.MinValue)
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Size"), 0.0)
            FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Versi"), String.Empty)
            FileGridView.UpdateCurrentRow()

            Dim FormatTanggal As RepositoryItemTimeEdit
            ' Adds one row per entry in ExtensionItems, each with status 1 and Ket "Standart";
            ' these are the only rows that RemoveButton and InstallAllFiles will install. An empty
            ' list leaves just the two fixed rows.
            For i As Integer = 0 To WinScpTransfer.DefaultSettings.ExtensionItems.Count - 1
                FileGridView.AddNewRow()
                FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Status File"), 1)
                FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Ket"), "Standart")
                FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Nama File"), WinScpTransfer.DefaultSettings.ExtensionItems(i) & ".xlsx")
                FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Tanggal"), Date.MinValue)
                FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Size"), 0.0)
                FileGridView.SetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Versi"), String.Empty)
                FileGridView.UpdateCurrentRow()
            Next

            ' Makes Size display with two decimals; for example, 51200 bytes stored as 50 KB shows
            ' as 50.00.
            sizeEdit = GridHelper.CreatePrecisionTextEdit(2, 2)

            FileGrid.RepositoryItems.Add(sizeEdit)

            FileGridView.Columns("Size").ColumnEdit = sizeEdit

            GridHelper.FormatNumericColumnDecimals(FileGridView, "Size", 2)

            'Menampilkan tanggal
            FormatTanggal = New RepositoryItemTimeEdit()
            FormatTanggal.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            FormatTanggal.EditFormat.FormatString = "MMMM dd, yyyy - HH:mm"
            FormatTanggal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            FormatTanggal.DisplayFormat.FormatString = "MMMM dd, yyyy - HH:mm"
            FileGridView.Columns("Tanggal").ColumnEdit = FormatTanggal

            LogList.Items.Insert(0, "Finish update listing (Done)")
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


#Region "Standar"
    ''' <summary>
    ''' Opens a WinSCP session, lists the site's remote folder and writes each remote file's details
    ''' onto its matching row. It then scans dirUpdate for .xlsx files and writes their details too.
    ''' The local scan runs second, so a file that exists in both places ends up marked "Local".
    ''' </summary>
    Private Sub LoadFileDetails()
        Dim i As Integer

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The Using block disposes the session, which closes the connection before the local
            ' scan starts.
            Using session As New Session
                Me.LogList.Items.Insert(0, "Menyetting Tampilan dengan file name Excel")

                session.Open(WinScpTransfer.BuildSessionOptions(WinScpTransfer.DefaultSettings)) 'mengatur protokol transfer.

                remoteUpdateFolder = WinScpTransfer.DefaultSettings.RemoteDirectory & "/" & WinScpTransfer.DefaultSettings.StatusFlag

                Dim dirFiles As RemoteDirectoryInfo = Nothing
                ' Any listing error is taken to mean the folder is missing, so the code creates
                ' the folder and lists it again. If that second attempt throws, the outer Catch
                ' handles it and the local scan is skipped.
                Try
                    dirFiles = session.ListDirectory(remoteUpdateFolder) ' membuat list direktory yang ada didalam folder update
                Catch
                    session.CreateDirectory(remoteUpdateFolder) ' fungsi ini untuk membuat direktory update secara default
                    dirFiles = session.ListDirectory(remoteUpdateFolder)
                    Me.LogList.Items.Insert(0, "Buat folder Excel update, silahkan tempatkan file hasil dari sender ke folder : " & UserLabel.Text & ".")
                End Try

                For Each dirFile As RemoteFileInfo In dirFiles.Files
                    ' Remote entries named DONE are never shown.
                    If dirFile.Name.ToString() <> "DONE" Then
                        Call ApplyRemoteFileInfo(dirFile)
                    End If
                Next
            End Using

            ' Only .xlsx files are scanned, so the "Active" row can only be filled from the
            ' server. A missing dirUpdate throws, and the outer Catch reports it.
            Dim localFiles() As String = Directory.GetFiles(dirUpdate, "*.xlsx")
            For Each localFile In localFiles
                ' This inner loop does not stop at the first match, so every row with the same
                ' base name gets the local details.
                For i = 0 To Me.FileGridView.DataRowCount - 1
                    If Path.GetFileNameWithoutExtension(Me.FileGridView.GetRowCellDisplayText(i, "Nama File")) = Path.GetFileNameWithoutExtension(localFile) Then
                        Me.FileGridView.BeginDataUpdate()
                        Dim info As FileInfo = My.Computer.FileSystem.GetFileInfo(localFile)
                        ' Local rows show the last write time, as server rows do.
                        Me.FileGridView.SetRowCellValue(i, Me.FileGridView.Columns("Tanggal"), info.LastWriteTime)
                        ' Size is stored in KB using floating division; for example, 51200 bytes /
                        ' 1024 = 50.
                        Me.FileGridView.SetRowCellValue(i, Me.FileGridView.Columns("Size"), info.Length / 1024)
                        Me.FileGridView.SetRowCellValue(i, Me.FileGridView.Columns("Versi"), "Local")
                        Me.FileGridView.EndDataUpdate()
                        Me.FileGridView.UpdateCurrentRow()
                    End If
                Next
            Next
            Me.LogList.Items.Insert(0, "Finish Menyetting Tampilan dengan file name Excel (DONE)")
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub



    ''' <summary>
    ''' Updates the first row whose name without extension equals the remote file's, then stops.
    ''' Both "X.xlsx" and "X.zip" on the server match the row "X.xlsx". Remote files with no
    ''' matching row are ignored. Errors are shown for each file, and the caller's loop continues.
    ''' </summary>
    Private Sub ApplyRemoteFileInfo(ByVal dirFile As RemoteFileInfo)
        Try
            For i As Integer = 0 To Me.FileGridView.DataRowCount - 1
                If Path.GetFileNameWithoutExtension(Me.FileGridView.GetRowCellDisplayText(i, "Nama File")) = Path.GetFileNameWithoutExtension(dirFile.Name) Then
                    Me.FileGridView.BeginDataUpdate()
                    Me.FileGridView.SetRowCellValue(i, Me.FileGridView.Columns("Tanggal"), dirFile.LastWriteTime)
                    Me.FileGridView.SetRowCellValue(i, Me.FileGridView.Columns("Size"), dirFile.Length / 1024)
                    Me.FileGridView.SetRowCellValue(i, Me.FileGridView.Columns("Versi"), "FTP")
                    Me.FileGridView.EndDataUpdate()
                    Me.FileGridView.UpdateCurrentRow()
                    Exit For
                End If
            Next

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the site workbook in one of two ways depending on DataAccess.IsDirty, then zips it,
    ''' uploads it and deletes the local copy. Every Exit Sub inside the Try still goes through
    ''' Finally, which re-enables the button.
    ''' </summary>
    Private Sub ImportButton_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        Dim tableName As String
        Dim excludedFields As List(Of String)
        Dim sheetScripts As List(Of String)
        Dim scripts As List(Of String)
        Dim sourceFile As String
        Dim tableColumns As ProcessingState.ColumnBuffers
        Dim tableNames As List(Of String)
        Dim formFieldNames As List(Of String)
        Dim tableColumnNames As List(Of String)
        Dim i As Integer
        Dim j As Integer

        Try
            Me.ImportButton.Enabled = False
            ' Recomputes the three paths each run: the remote folder for StatusFlag, the local
            ' StatusFlag.xlsx and the local StatusFlag_Log.xlsx archive path.
            fileNameDiUpdate = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)
            fileNameDiStandar = AppHelper.CombinePathSegments(dirUpdate, WinScpTransfer.DefaultSettings.StatusFlag & ".xlsx")
            destinationFileZip = AppHelper.CombinePathSegments(dirUpdate, WinScpTransfer.DefaultSettings.StatusFlag & "_Log.xlsx")
            If fileNameDiStandar.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Direktorinya kosong (tidak ada file untuk dilakukan update/ metode keluaran konfiguranya 0)"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The old workbook is deleted first because the CopyFile calls below are made without
            ' overwrite and would throw if the target already existed.
            If File.Exists(fileNameDiStandar) Then
                LogList.Items.Insert(0, "Hapus file : " & Path.GetFileName(fileNameDiStandar))
                My.Computer.FileSystem.DeleteFile(fileNameDiStandar)
            End If

            ' This branch copies produk.xlsx as the base workbook. For each name returned by
            ' GetFileNames it reads the rows from the database and turns them into scripts, then
            ' runs all the scripts against the workbook.
            If DataAccess.IsDirty Then
                sourceFile = AppHelper.CombinePathSegments(dirLocal, "produk.xlsx")
                If Not File.Exists(sourceFile) Then
                    XtraMessageBox.Show("File : " & sourceFile & " tidak ditemukan atau belum di buat. Prosess tidak bisa dilanjutkan", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                LogList.Items.Insert(0, "Merestore file aoutnumbering produk ke file standar : " & sourceFile & " to " & fileNameDiStandar & ")")
                My.Computer.FileSystem.CopyFile(sourceFile, fileNameDiStandar)

                Dim formFields As ProcessingState.ColumnLists
                tableNames = DataImporter2.GetFileNames()
                Dim rowCount As Integer = 0
                scripts = New List(Of String)
                Dim extraScripts As List(Of String) = New List(Of String)
                formFieldNames = New List(Of String)
                tableColumnNames = New List(Of String)
                excludedFields = New List(Of String) 'menampung field yang dikecualikan

                StatusLabel.Text = "Semua"
                LogList.Items.Insert(0, "Nilai dari total data ms sql yeng tidak terdapat di Excell dan file txt adalah " & tableNames.Count.ToString() & ", close anda jika tidak yakin untuk proses dilanjutkan")
                ' The progress bar takes one step per table here; RunScriptsWithProgress reuses it
                ' later.
                Me.ProgressBar.Properties.Step = 1
                Me.ProgressBar.Properties.PercentView = True
                Me.ProgressBar.Properties.Maximum = tableNames.Count
                Me.ProgressBar.Properties.Minimum = 0
                Me.ProgressBar.EditValue = 0
                For i = 0 To tableNames.Count - 1
                    ' Each table starts with an empty exclusion list, so exclusions never carry
                    ' over from one table to the next.
                    excludedFields.Clear()
                    tableName = tableNames(i)
                    LogList.Items.Insert(0, i.ToString() & ". Mereset Field     " & tableName)

                    ' Field names come from the form definition and column names come from the
                    ' workbook; both are sorted before they are compared or used.
                    formFields = FormLauncher.LoadFormDefinition(tableName, DataAccess.Connection, DataAccess.ConnectionString)
                    Dim fieldValues As Object() = formFields.Fields.ToArray()
                    formFieldNames = fieldValues.Select(Function(s) s.ToString()).ToList()
                    formFieldNames.Sort()
                    tableColumns = DataAccess2.GetTableMetadata(tableName, fileNameDiStandar, String.Empty)
                    ' A table whose metadata cannot be read stops the whole import. The copied
                    ' workbook stays in dirUpdate and nothing is uploaded.
                    If tableColumns.Columns Is Nothing Then
                        XtraMessageBox.Show(TranslationModule.Translate("Produk Import adalah Nothing, file tidak terimport dengan benar"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    Dim columnValues As Object() = tableColumns.Columns.ToArray()
                    tableColumnNames = columnValues.Select(Function(s) s.ToString()).ToList()
                    tableColumnNames.Sort()

                    ' The comparison only runs when the counts differ. The returned names are
                    ' logged one per line and then used as the exclusion list for this table.
                    If formFields.Fields.Count <> tableColumns.Columns.Count Then
                        ' Pada kondisi ini terdapat field yang tidak terbaca di dalam sql yang ada.
                        LogList.Items.Insert(0, "Tabel " & tableName & ", terdapat kolom di sql yang tidak terbaca di importExport (" & CStr(formFields.Fields.Count) & ") dan kolom sqlnya (" & CStr(tableColumns.Columns.Count))

                        ' Membandingkan kolom antara kedua table
                        excludedFields = AppHelper.GetSymmetricDifference(formFieldNames, tableColumnNames)

                        For j = 0 To excludedFields.Count - 1
                            LogList.Items.Insert(0, "Terdapat Kolom yang tidak terbaca " & j.ToString() & ". " & excludedFields(j))
                        Next
                    End If
                    ' Fixed exclusions for two tables are added after any exclusions from a count
                    ' mismatch.
                    If tableName = "wilayah" Then
                        excludedFields.Add("IDWilayah")
                        excludedFields.Add("netCassBag")
                        excludedFields.Add("netCassPem")
                        excludedFields.Add("netNihilBag")
                        excludedFields.Add("netNihilPem")
                    End If
                    If tableName = "produkKonsinyasi" Then
                        excludedFields.Add("IDUpdate")
                    End If

                    ' membuat list kolom yang akan di insert
                    Dim insertColumns As String = SqlClauseBuilder.BuildColumnList(tableName, tableColumnNames, excludedFields, True)
                    Dim selectColumns As String = SqlClauseBuilder.BuildColumnListWithAlias(tableName, formFieldNames, excludedFields, True)

                    Dim sourceTable As DataTable = DataAccess.FillDataTable(selectColumns, tableName, DataAccess.Connection)

                    ' When the table cannot be read, the import stops without running any scripts.
                    If sourceTable Is Nothing Then
                        LogList.Items.Insert(0, "Gagal mereset field " & tableName)
                        Exit Sub
                    End If

                    ' A table with no rows adds no scripts but still advances the progress bar.
                    If sourceTable.Rows.Count > 0 Then
                        ' For produkKonsinyasi, which has IDUpdate excluded from the insert, one
                        ' UPDATE per database row restores IDUpdate by IDProduk, plus a final
                        ' UPDATE that sets folderExport. These go to extraScripts, which is
                        ' appended after all the insert scripts.
                        If tableName = "produkKonsinyasi" Then
                            Dim consignmentTable As DataTable = DataAccess.FillDataTable("IDUpdate, IDProduk", "produkKonsinyasi", DataAccess.Connection)
                            For Each row As DataRow In consignmentTable.Rows
                                extraScripts.Add(CStr("UPDATE produkKonsinyasi SET IDUpdate = " & row("IDUpdate") & " WHERE IDProduk = " & row("IDProduk")))
                            Next
                            extraScripts.Add(String.Format("UPDATE produkKonsinyasi SET folderExport = '{0}'", DataAccess.ExportFolderName))
                        End If
                        If Not SqlClauseBuilder.AppendRowValues(sourceTable, insertColumns, scripts, excludedFields, Nothing, rowCount, LogList) Then
                            LogList.Items.Insert(0, "Gagal update field " & tableName)
                            Exit Sub
                        End If
                        LogList.Items.Insert(0, i.ToString() & ". " & tableName & " : Berhasil")
                    End If
                    ' Lets the log list and the progress bar repaint during what can be a long
                    ' loop.
                    Application.DoEvents()

                    Me.ProgressBar.PerformStep()
                    Me.ProgressBar.Update()
                Next
                ' When no table produced any scripts, the copied produk.xlsx goes straight to
                ' zipping and upload without any script run.
                If scripts.Count > 0 Then
                    scripts.AddRange(extraScripts)
                    StatusLabel.Text = "Total script : " & scripts.Count.ToString() & " baris"
                    LogList.Items.Insert(0, "Total script : " & scripts.Count.ToString() & " baris")
                    ' On failure the export stops here, so the workbook is not zipped or
                    ' uploaded below.
                    If DataAccess2.RunScriptsWithProgress(Me, scripts, fileNameDiStandar, String.Empty, Me.ProgressBar, 300, False) Then
                        LogList.Items.Insert(0, "Proses update data berhasil")
                        GridHelper.ShowErrorAlert("Proses update data berhasil", 5000)
                    Else
                        LogList.Items.Insert(0, "Proses update data gagal")
                        GridHelper.ShowErrorAlert("Proses update data gagal", 5000)
                        Exit Sub
                    End If
                End If
            Else
                ' The other branch uses DataAccess2.ExtraConnectionString as a file path: that
                ' file is copied as the base workbook, and a fixed list of entries is run against
                ' it.
                If DataAccess2.ExtraConnectionString.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Direktory update belum diisi mohon periksa preferensi anda"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                LogList.Items.Insert(0, "Merestore file aoutnumbering produk ke file standar : " & DataAccess2.ExtraConnectionString & " to " & fileNameDiStandar & ")")
                My.Computer.FileSystem.CopyFile(DataAccess2.ExtraConnectionString, fileNameDiStandar)

                sheetScripts = New List(Of String)
                sheetScripts.Add("0")
                sheetScripts.Add("1")
                Dim sheetNumber As Integer = 0
                ' Integer.Parse throws on a non-numeric InstallFocusField, and the outer Catch
                ' reports it; a missing setting leaves the number at 0.
                If DataAccess.SettingsKey.GetValue("InstallFocusField", String.Empty) <> String.Empty Then
                    sheetNumber = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("InstallFocusField")))
                End If
                sheetScripts.Add("Nomor Sheet Produk 3 Kolom Spesifikasi " & sheetNumber.ToString() & ".")
                sheetScripts.Add("2")
                sheetScripts.Add("3")
                sheetScripts.Add("4")
                sheetScripts.Add("6")
                sheetScripts.Add("13")
                sheetScripts.Add("18")

                LogList.Items.Insert(0, "Merestore file produk")
                If DataAccess2.RunScriptsWithProgress(Me, sheetScripts, fileNameDiStandar, String.Empty, Me.ProgressBar, 400, True) Then
                    LogList.Items.Insert(0, "Restore produk OK")
                    LogList.Items.Insert(0, "Success mengupdate file produk : " & Path.GetFileName(fileNameDiStandar))
                Else
                    LogList.Items.Insert(0, "Gagal mengupdate file produk : ")
                    Exit Sub
                End If
            End If

            ' The upload only happens when the archive is created. The local workbook is deleted
            ' and the grid refreshed only when the upload succeeds. The archive itself stays in
            ' dirUpdate.
            If CBool(ArchiveService.CreateZipWithFile(fileNameDiStandar, destinationFileZip)) Then
                If WinScpTransfer.UploadFiles(fileNameDiUpdate, New List(Of String)(New String() {destinationFileZip}), Nothing, True, LogList, ProgressBar) Then
                    LogList.Items.Insert(0, "Success Upload File Update")
                    My.Computer.FileSystem.DeleteFile(fileNameDiStandar)
                    LogList.Items.Insert(0, "File berhasil didelete " & Path.GetFileName(fileNameDiStandar))
                    RefreshButton_Click(Nothing, Nothing) ' Refresh Grid
                End If
            End If

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            ' Finally also runs on each Exit Sub above, so the splash screen is always closed and
            ' the button re-enabled.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.ImportButton.Enabled = True
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Installs the package named in the focused row, and only when that row's Ket is "Standart",
    ''' meaning one of the ExtensionItems rows. The grid refreshes after a successful install.
    ''' </summary>
    Private Sub RemoveButton_Click(sender As Object, e As EventArgs) Handles RemoveButton.Click
        Try
            Me.RemoveButton.Enabled = False
            If FileGridView.GetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Ket")) = "Standart" Then
                If AppHelper.IsNullOrEmptyValue(FileGridView.GetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Nama File"))) Then
                    XtraMessageBox.Show("Nama file tidak boleh kosong", "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If DataImporter2.InstallPackage(CStr(FileGridView.GetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Nama File"))), LogList, ProgressBar, False) Then
                    RefreshButton_Click(Nothing, Nothing)
                End If
            Else
                XtraMessageBox.Show(CStr("File " & FileGridView.GetRowCellValue(FileGridView.FocusedRowHandle, FileGridView.Columns("Nama File")) & " bukan file standar, tidak bisa diproses"), "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.RemoveButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The timer is switched off during the call so a long run cannot overlap with the next tick,
    ''' and Finally switches it back on even after an error. Calling the handler method directly
    ''' runs only that method's own body; it does not raise ValidateButton.Click.
    ''' </summary>
    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        Try
            Me.RefreshTimer.Enabled = False
            Call ValidateButton_Click(Nothing, Nothing)
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.RefreshTimer.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Zips the folder named by FolderSumberUpdate into dirUpdate as "StatusFlag Active", with no
    ''' extension. It uploads the archive to the site's remote folder and refreshes the grid, so the
    ''' upload appears on the green "Active" row. A missing folder is only logged.
    ''' </summary>
    Private Sub ChangeDirectoryButton_Click(sender As Object, e As EventArgs) Handles ChangeDirectoryButton.Click
        Try
            Me.ChangeDirectoryButton.Enabled = False
            Dim sourceFolder As String = CStr(DataAccess.SettingsKey.GetValue("FolderSumberUpdate", String.Empty))
            If Directory.Exists(sourceFolder) Then
                LogList.Items.Insert(0, "Folder : " & sourceFolder)
                Dim zipFile As String = AppHelper.CombinePathSegments(dirUpdate, WinScpTransfer.DefaultSettings.StatusFlag & " Active")
                LogList.Items.Insert(0, "Mengompres folder ke file (" & zipFile & ")")
                ArchiveService.CreateZipFromDirectory(sourceFolder, zipFile)
                LogList.Items.Insert(0, "File zip dibuat : " & zipFile)
                fileNameDiUpdate = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)
                If WinScpTransfer.UploadFiles(fileNameDiUpdate, New List(Of String)(New String() {zipFile}), Nothing, True, LogList, ProgressBar) Then
                    LogList.Items.Insert(0, "Success Upload File Update")
                    ' The uploaded archive is removed from dirUpdate.
                    My.Computer.FileSystem.DeleteFile(zipFile)
                    LogList.Items.Insert(0, "File berhasil didelete " & Path.GetFileName(zipFile))
                    RefreshButton_Click(Nothing, Nothing)
                End If
            Else
                LogList.Items.Insert(0, "Folder " & sourceFolder & " tidak ditemukan")
                LogList.Refresh()
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            Me.ChangeDirectoryButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same source folder that ChangeDirectoryButton zips.
    ''' </summary>
    Private Sub OpenDirectoryButton_Click(sender As Object, e As EventArgs) Handles OpenDirectoryButton.Click
        AppHelper.OpenDirectoryPath(CStr(DataAccess.SettingsKey.GetValue("FolderSumberUpdate", String.Empty)))
    End Sub

    Private Sub ValidateButton_Click(sender As Object, e As EventArgs) Handles ValidateButton.Click
    End Sub

    ''' <summary>
    ''' Looks in the site's remote folder for ExtensionList plus "_Log.xlsx" and asks for
    ''' confirmation. The dialog defaults to the second button, and only Yes deletes the file; No
    ''' and Cancel leave it in place.
    ''' </summary>
    Private Sub DeleteRemoteButton_Click(sender As Object, e As EventArgs) Handles DeleteRemoteButton.Click
        Try
            Me.DeleteRemoteButton.Enabled = False
            fileNameDiUpdate = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)
            Dim remoteFile As String = WinScpTransfer.DefaultSettings.ExtensionList & "_Log.xlsx"
            If WinScpTransfer.RemoteFileExists(fileNameDiUpdate, remoteFile, Nothing, LogList) Then
                LogList.Items.Insert(0, "File " & remoteFile & " ditemukan di server")
                LogList.Items.Insert(0, "Menunggu konfirmasi hapus file")
                If XtraMessageBox.Show("Hapus file dari server?", "Konfirmasi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    If WinScpTransfer.DeleteRemoteFile(fileNameDiUpdate, remoteFile, Nothing, LogList) Then
                        LogList.Items.Insert(0, String.Format("File {0} berhasil dihapus dari server", remoteFile))
                    End If
                End If
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            Me.DeleteRemoteButton.Enabled = True
        End Try
    End Sub

#Region "Download"
    ''' <summary>
    ''' Attached to ValidateButton.Click through Handles, so silent is False when it runs from a
    ''' click. It goes through every data row, installs each row marked "Standart" and counts the
    ''' successful installs. The fixed workbook row and the Active row are logged as non-standard
    ''' and skipped. The grid refreshes at the end.
    ''' </summary>
    Private Sub InstallAllFiles(sender As Object, e As EventArgs, Optional ByVal silent As Boolean = False) Handles ValidateButton.Click
        Try
            Me.ValidateButton.Enabled = False
            Dim installed As Integer = 0
            For r As Integer = 0 To FileGridView.DataRowCount - 1
                If FileGridView.GetRowCellValue(r, FileGridView.Columns("Ket")) = "Standart" Then
                    ' A row with an empty name is logged and skipped, and the loop continues with
                    ' the next row.
                    If AppHelper.IsNullOrEmptyValue(FileGridView.GetRowCellValue(r, FileGridView.Columns("Nama File"))) Then
                        LogList.Items.Insert(0, "Nama file tidak boleh kosong")
                    ElseIf DataImporter2.InstallPackage(CStr(FileGridView.GetRowCellValue(r, FileGridView.Columns("Nama File"))), LogList, ProgressBar, silent) Then
                        installed += 1
                    End If
                Else
                    LogList.Items.Insert(0, "File " & FileGridView.GetRowCellValue(r, FileGridView.Columns("Nama File")) & " bukan file standar, tidak bisa diproses")
                End If
            Next
            LogList.Items.Insert(0, "Selesai, " & installed.ToString() & " file berhasil diinstal")
            RefreshButton_Click(Nothing, Nothing)
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert("Terjadi kesalahan : " & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.ValidateButton.Enabled = True
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Saves the window bounds, which Load restores through RestoreFormBounds the next time the
    ''' form opens.
    ''' </summary>
    Private Sub FileSyncForm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub OpenFolderButton_Click(sender As Object, e As EventArgs) Handles OpenFolderButton.Click
        AppHelper.OpenDirectoryPath(dirUpdate)
    End Sub

    ''' <summary>
    ''' Colours rows by "Status File": 0 is light blue for the site workbook row, 1 is light pink
    ''' for the standard rows, and 2 is light green for the Active row. HighPriority makes this
    ''' colour take precedence over other appearance settings. When CInt fails on a row, the
    ''' exception is swallowed and that row keeps its default look.
    ''' </summary>
    Private Sub FileGridView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles FileGridView.RowStyle
        Try
            Dim current As Integer = CInt(FileGridView.GetRowCellValue(e.RowHandle, "Status File"))
            If (current = 0) Then
                e.Appearance.BackColor = Color.LightBlue
            ElseIf (current = 1) Then
                e.Appearance.BackColor = Color.LightPink
            ElseIf current = 2 Then
                e.Appearance.BackColor = Color.LightGreen
            End If
            e.HighPriority = True
        Catch
        End Try
    End Sub
End Class
