' Runs a database migration-and-backup job on this form, started by a timer or by a button, and
' offers a set of sync actions between two connections picked from a lookup. The migration stops
' the SQL service, copies the data and log files, restarts the service and runs a fixed series of
' stored procedures. It then gzips the copied files, records the run and can upload the archives
' over FTP. Every step writes a row to the grv log, which is exported when the run ends. The
' lookup's change and validation handlers fill the shared connection strings and ids that the sync
' buttons check before they do anything.
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Compression
Imports System.ServiceProcess
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports WinSCP

''' <summary>
''' Form class. Its fields are the only state shared between the lookup handlers, the sync buttons
''' and the timer; everything else is read fresh from DataAccess.SettingsKey at each use.
''' </summary>
Public NotInheritable Class bg
    ''' <summary>
    ''' Parsed SqlClient connection string for the source. It is set in
    ''' Database_ListDB_Telegram_EditValueChanged, tested by every sync button, and used to read the
    ''' password caption.
    ''' </summary>
    Private koneksiSumber As String
    ''' <summary>
    ''' Parsed SqlClient connection string for the destination. It is set together with
    ''' koneksiSumber and passed to the DataImportHelper calls and the destination flag checks.
    ''' </summary>
    Private koneksiTujuan As String
    ''' <summary>
    ''' Id of the validated lookup selection. It is set only in Database_ListDB_Telegram_Validated,
    ''' and 0 means no valid selection; every sync button exits with a warning while it is 0.
    ''' </summary>
    Private idDatabase As Integer
    ''' <summary>
    ''' Id_Server of the selected lookup row, refreshed on every EditValueChanged. It is 0 until a
    ''' row resolves, and TextEdit47_CheckedChanged treats 0 as nothing chosen.
    ''' </summary>
    Private idServer As Integer
    ''' <summary>
    ''' Bell interval in minutes, read from the TimerBell setting by MenuCekStatusBell and shown
    ''' again in the status bar caption.
    ''' </summary>
    Private MyRegExIntervalBell As Integer
    ''' <summary>
    ''' Minutes already handled, kept as "dd/MM/yyyy HH:mm" keys. A key is added only after a
    ''' successful execute_bel and nothing in this class removes one, so each listed time runs at
    ''' most once per day while the form stays open.
    ''' </summary>
    Private g_munculPopup As New List(Of String)

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Saves the window bounds for RestoreFormBounds in bg_Load. Any exception is swallowed so that
    ''' saving can never block closing.
    ''' </summary>
    Private Sub bg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Load order: permission check, bounds, server and code checks, lookup binding, then arming
    ''' the bell timer. The Finally translates the form even when a step threw.
    ''' </summary>
    Private Sub bg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' None of these checks is followed by Exit Sub after Me.Close(), so the remaining load
            ' steps still run once a check has failed.
            If Not MainMenuHelper.IsFeatureAllowed(207, "Baca") Then
                XtraMessageBox.Show(TranslationModule.Translate("Akses ditolak, ID Menu ") & CStr(207) & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Restores the bounds stored by FormLauncher.SaveFormBounds on close, passing 1000 and
            ' 800 as the size arguments.
            FormLauncher.RestoreFormBounds(Me, 1000, 800)

            ' Any SentinelValue other than exactly 784512 closes the form with the
            ' unregistered-server message.
            If Not (MainMenuHelper.SentinelValue = 784512) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("IP Server Tdk terdaftar"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The character at index 3 of FormLauncher.CodeChars is compared as text, so only the
            ' digit "0" takes this branch.
            If CStr(FormLauncher.CodeChars(3)) = "0" Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Tersedia Pilihan database Lain, Sql Server lebih Disarankan, Jika Masih Dengan Mysql, pastikan pakai XAMPP yang sesuai versi PHP"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The table name lives in Tag, and the binding on the next line reads it back through
            ' CStr(Tag), so the lookup's source is named in one place.
            Database_ListDB_Telegram.Tag = "Tb_Database_Telegram"

            ' Fills the lookup from that table, with "isi" as the value column (the EditValue used
            ' in the handlers below) and "Username" as the other field.
            DataAccess.BindLookUpFromQuery(Database_ListDB_Telegram, CStr(Database_ListDB_Telegram.Tag), "isi", "Username", DataAccess.ConnectionString, String.Empty, False, 12)

            ' Arms the bell timer from the settings and updates the status bar.
            MenuCekStatusBell()

        Catch ex As Exception
            ' Any load error appears as a 10-second alert rather than a dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Arms TimerBell only when both the TimerBell and LocFileBell settings are usable. A
    ''' non-numeric TimerBell throws in Convert.ToInt32, the empty Catch swallows it, the timer
    ''' keeps its current state, and the Finally still updates the caption.
    ''' </summary>
    Private Sub MenuCekStatusBell()
        Try
            MyRegExIntervalBell = Convert.ToInt32(DataAccess.SettingsKey.GetValue("TimerBell", "0"))
            Dim MyRegExLocFileBell As String = CStr(DataAccess.SettingsKey.GetValue("LocFileBell", String.Empty))

            ' Both values must be present. A zero or negative interval, or an empty time list,
            ' leaves the timer as it is.
            If MyRegExIntervalBell > 0 And MyRegExLocFileBell.Length > 0 Then
                ' Converts minutes to milliseconds, for example 5 * 60 * 1000 = 300000. Int32
                ' arithmetic overflows above 35791 minutes (35792 * 60000 = 2147520000), which
                ' throws and leaves the timer off.
                TimerBell.Interval = MyRegExIntervalBell * 60 * 1000
                ' Builds the tooltip from the same two values that armed the timer.
                BarMessage.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate("Bell Terdaftarkan"),
                                                  String.Format(TranslationModule.Translate("Setiap {0} Menit Akan Mengecek File {1} Dalam Kondisi Stanby"), MyRegExIntervalBell, MyRegExLocFileBell),
                                                  TranslationModule.Translate("Informasi Bell"), False)
                TimerBell.Enabled = True
            End If

        Catch ex As Exception
        Finally : SetMenuStatusBar()
        End Try
    End Sub

    ''' <summary>
    ''' Derives the caption and icon only from TimerBell.Enabled. The time list is re-read from
    ''' settings, so the caption shows the current setting and not the one read when the timer was
    ''' armed.
    ''' </summary>
    Private Sub SetMenuStatusBar()
        Try
            If TimerBell.Enabled = True Then
                BarMessage.Caption = String.Format(TranslationModule.Translate("Aktif Bell Terpasang Setiap {0} Menit Pada {1}"), MyRegExIntervalBell, DataAccess.SettingsKey.GetValue("LocFileBell", String.Empty))
                BarMessage.Glyph = ImageResources.GetBitmap453()
            Else
                BarMessage.Caption = TranslationModule.Translate("Menunggu Perintah")
                BarMessage.Glyph = ImageResources.GetBitmap203()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the in-progress caption during a bell run. SetMenuStatusBar overwrites it in the tick's
    ''' Finally once the run ends.
    ''' </summary>
    Private Sub MenuBellBerbunyi()
        Try
            BarMessage.Caption = TranslationModule.Translate("Tolong Restartingkan Menu Bell Melalui Konfigurasi Bell")
            BarMessage.Glyph = ImageResources.LoadBitmap112()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fires every TimerBell.Interval. A run starts only when the current "HH:mm" appears in
    ''' LocFileBell, so with a 5-minute interval only the listed times that fall on a tick's minute
    ''' are ever caught.
    ''' </summary>
    Private Sub TimerBell_Tick(sender As Object, e As EventArgs) Handles TimerBell.Tick
        Try
            ' Read on each tick so a changed time list takes effect without re-arming. Exit Sub on
            ' an empty list still passes through the Finally, which re-enables the timer.
            Dim nilaiLoc As String = CStr(DataAccess.SettingsKey.GetValue("LocFileBell", String.Empty))
            If nilaiLoc.Length = 0 Then
                GridHelper.ShowTimedAlert("File bell Terlebih dulu dipilih lewat Konfigurasi Bell", 10000)
                Exit Sub
            End If

            ' The key combines today's date and the current minute, so the same time listed on the
            ' next day counts as new.
            Dim MyRegExTimeDValidasi As String = Format(Today.Date, "dd/MM/yyyy") & " " & Format(TimeOfDay, "HH:mm")
            ' The match is a plain substring test on the whole setting. At 14:30, for example, a
            ' LocFileBell value such as "08:00;14:30" contains "14:30" and matches.
            Dim MyRegExTimeDSaatIni As String = Format(TimeOfDay, "HH:mm")

            ' The key check stops a second run within the same minute, because the timer is
            ' re-enabled in Finally and can tick again before the minute is over.
            If nilaiLoc.Contains(MyRegExTimeDSaatIni) And Not g_munculPopup.Contains(MyRegExTimeDValidasi) Then
                ' Stops the timer for the duration of the run. The migration calls DoEvents, which
                ' could otherwise deliver another Tick and start a nested run.
                TimerBell.Enabled = False
                MenuBellBerbunyi()
                Try
                    ' The key is recorded only on True, so a failed run may be tried again if
                    ' another tick lands in the same minute.
                    If execute_bel() Then
                        g_munculPopup.Add(MyRegExTimeDValidasi)
                    End If
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                End Try
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Re-arms the timer on every exit path, including the empty-setting exit and
            ' exceptions.
            TimerBell.Enabled = True
            SetMenuStatusBar()
        End Try
    End Sub

    ''' <summary>
    ''' One scheduled run. It adds one to Tb_TimeStamp Id 1043 at the start, and on success adds one
    ''' to Id 1044 before the Finally adds one to Id 1044 again.
    ''' Periksa___Identitas_Versi_Dan_Vitals compares these two counters. The migration runs with
    ''' messages off, so failures appear only as alerts and grid rows.
    ''' </summary>
    Private Function execute_bel() As Boolean
        Try
            DataAccess.ExecuteNonQueryReport("UPDATE Tb_TimeStamp SET Nilai = Nilai + 1 WHERE Id = 1043", DataAccess.Connection, 30, True, True)
            ' Resets the grv log binding before the first rows of this run are written.
            GridHelper.BindNoteColumn(GridControl6, grv, False)
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Migrate"), grv, Nothing, String.Empty, True)
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Starting migration"), grv, Nothing, String.Empty, True)
            ' Blocks the calling thread for 40000 ms (40 s). Because this runs from a timer tick,
            ' the form does not repaint during the wait.
            System.Threading.Thread.Sleep(40000)
            ' GetValue returns Object and is compared to 1 late-bound. A missing value defaults to
            ' False, which compares as 0, so the counter check is skipped.
            If DataAccess.SettingsKey.GetValue("ValidasiVersi", False) = 1 Then
                If Periksa___Identitas_Versi_Dan_Vitals() = False Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Interface is not running properly"), 10000)
                    Return False
                End If
            End If
            ' Exit Function returns the Boolean default False. The Finally still increments Id
            ' 1044 and hides the panel.
            If DataAccess.SettingsKey.GetValue("FolderBackup", String.Empty).ToString().Length = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Database cannot be empty"), 10000)
                Exit Function
            End If

            ' The Finally hides the panel again on every path.
            ProgressPanel1.Visible = True

            ' Passes False so the migration reports only to the grv log and never opens a message
            ' box during an unattended run.
            If Migrate_Proses_Copy_if_has_Successfully(False) = True Then
                DataAccess.ExecuteNonQueryReport("UPDATE Tb_TimeStamp SET Nilai = Nilai + 1 WHERE Id = 1044", DataAccess.Connection, 30, True, True)
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
                Return True
            End If
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
            Return False
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            ' Runs on every exit, including the early returns above, so Id 1044 is incremented
            ' even when the check or the migration failed.
            DataAccess.ExecuteNonQueryReport("UPDATE Tb_TimeStamp SET Nilai = Nilai + 1 WHERE Id = 1044", DataAccess.Connection, 30, True, True)
            ProgressPanel1.Visible = False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the Nilai of Id 1043 equals the Nilai of Id 1044. For example 12 and
    ''' 12 gives True, while 13 and 12 gives False. Any query exception also returns False.
    ''' </summary>
    Private Function Periksa___Identitas_Versi_Dan_Vitals() As Boolean
        Try
            Dim nila As Integer = 0
            Dim nyaLocal As Integer = 0

            nila = DataAccess.QueryIntOnConnection("SELECT Nilai FROM Tb_TimeStamp WHERE Id = 1043", DataAccess.Connection, 30)
            nyaLocal = DataAccess.QueryIntOnConnection("SELECT Nilai FROM Tb_TimeStamp WHERE Id = 1044", DataAccess.Connection, 30)
            If nila = nyaLocal Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Double-click toggles the timer and refreshes the caption. Turning the timer on here does not
    ''' re-read TimerBell, so it uses the interval last set by MenuCekStatusBell, or the designer
    ''' value if the timer was never armed.
    ''' </summary>
    Private Sub BarMessage_ItemDoubleClick(sender As Object, e As ItemClickEventArgs) Handles BarMessage.ItemDoubleClick
        Try

            If TimerBell.Enabled = True Then
                TimerBell.Enabled = False
            Else
                TimerBell.Enabled = True
            End If

        Catch ex As Exception
        Finally
            SetMenuStatusBar()
        End Try
    End Sub

    ''' <summary>
    ''' The migration itself. It validates the target file, stops the SQL service, copies the data
    ''' and log files, restarts the service, then runs the stored procedures in a fixed order
    ''' against the source connection. After that it clears the backup folder, compresses the copied
    ''' files under a serial-and-time name and may upload them. Each failed precondition logs a row
    ''' and returns False. Exceptions are caught, logged, and shown only when tampilkanPesan is
    ''' True.
    ''' </summary>
    Private Function Migrate_Proses_Copy_if_has_Successfully(ByVal tampilkanPesan As Boolean) As Boolean
        Dim lokasiDatabase As String = CStr(DataAccess.SettingsKey.GetValue("LokasiDatabase", String.Empty))
        Dim koneksi As String
        Dim jumlah As Integer
        Dim folderBackup, fileKompresData, fileKompresLog, namaFile, fileDatabase As String
        ' The target data file, compressed near the end. The same setting must also equal the file
        ' named by the source connection.
        Dim fileData As String = CStr(DataAccess.SettingsKey.GetValue("FileDatabaseTujuan", String.Empty))
        ' The log file that gets compressed. It comes from FileLogKompres, not from FileLogTujuan,
        ' which the copy step writes to.
        Dim fileLog As String = CStr(DataAccess.SettingsKey.GetValue("FileLogKompres", String.Empty))

        Try
            ' Clears and rebinds the grv log so this run starts with its own rows.
            GridHelper.BindNoteColumn(GridControl6, grv, False)
            ' Extracts the file from the KoneksiSumber connection string. An empty result means
            ' the string could not be parsed.
            fileDatabase = DataAccess.ParseFileField(CStr(DataAccess.SettingsKey.GetValue("KoneksiSumber", String.Empty)))
            If fileDatabase = String.Empty Then
                GridHelper.AddTimestampedLogRow(CStr(TranslationModule.Translate("Koneksi database tidak valid") & " : " & DataAccess.SettingsKey.GetValue("KoneksiSumber", String.Empty)), grv, Nothing, String.Empty, True)
                Return False
            End If
            ' The copy target must be the file that the source connection points at, otherwise the
            ' stored procedures would run against a database other than the one just copied.
            If fileDatabase <> DataAccess.SettingsKey.GetValue("FileDatabaseTujuan", String.Empty) Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Lokasi database {0}{1}tidak sama dengan {2}"), fileDatabase, vbCrLf, DataAccess.SettingsKey.GetValue("FileDatabaseTujuan", String.Empty)), grv, Nothing, String.Empty, True)
                Return False
            End If

            ' The bar runs from 0 to 20 with one step per stage. EditValue is set by hand at
            ' stages 1 to 19 and then jumps to Maximum when the work is done.
            ProgresDataListRouterOS.Properties.Step = 1
            ProgresDataListRouterOS.Properties.PercentView = True
            ProgresDataListRouterOS.Properties.Maximum = 20
            ProgresDataListRouterOS.Properties.Minimum = 0
            ProgresDataListRouterOS.EditValue = 0
            ' Blocks a second manual start while this one runs. The Finally enables the button
            ' again.
            BtnMigrasi.Enabled = False
            ProgresDataListRouterOS.EditValue = 1
            ' DoEvents repaints the bar and also dispatches any other queued events, which is why
            ' the timer handler stops TimerBell before calling here.
            System.Windows.Forms.Application.DoEvents()

            ' The SQL service named in NamaServiceSql is stopped so the data and log files can be
            ' copied. If it fails to stop, the run returns before any file is touched.
            If DataAccess.StopService(CStr(DataAccess.SettingsKey.GetValue("NamaServiceSql", String.Empty)), grv, tampilkanPesan) Then
                GridHelper.AddTimestampedLogRow(CStr(TranslationModule.Translate("Service berhasil dihentikan") & " " & DataAccess.SettingsKey.GetValue("NamaServiceSql", String.Empty)), grv, Nothing, String.Empty, True)
            Else
                GridHelper.AddTimestampedLogRow(CStr(TranslationModule.Translate("Service gagal dihentikan") & " " & DataAccess.SettingsKey.GetValue("NamaServiceSql", String.Empty)), grv, Nothing, String.Empty, True)
                Return False
            End If

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Menunggu service berhenti"), grv, Nothing, String.Empty, True)
            ' Fixed 2-second wait after the stop request before the files are checked.
            System.Threading.Thread.Sleep(2000)
            ProgresDataListRouterOS.EditValue = 2
            System.Windows.Forms.Application.DoEvents()

            ' These existence checks come after the service stop, so returning here leaves the SQL
            ' service stopped.
            If Not File.Exists(CStr(DataAccess.SettingsKey.GetValue("FileDatabaseSumber", String.Empty))) Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} tidak ditemukan"), DataAccess.SettingsKey.GetValue("FileDatabaseSumber", String.Empty)), grv, Nothing, String.Empty, True)
                If tampilkanPesan Then XtraMessageBox.Show(String.Format(TranslationModule.Translate("File {0} tidak ditemukan"), DataAccess.SettingsKey.GetValue("FileDatabaseSumber", String.Empty)))
                Return False
            End If
            If Not File.Exists(CStr(DataAccess.SettingsKey.GetValue("FileLogSumber", String.Empty))) Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} tidak ditemukan"), DataAccess.SettingsKey.GetValue("FileLogSumber", String.Empty)), grv, Nothing, String.Empty, True)
                If tampilkanPesan Then XtraMessageBox.Show(String.Format(TranslationModule.Translate("File {0} tidak ditemukan"), DataAccess.SettingsKey.GetValue("FileLogSumber", String.Empty)))
                Return False
            End If

            ProgresDataListRouterOS.EditValue = 3
            System.Windows.Forms.Application.DoEvents()
            ProgresDataListRouterOS.EditValue = 4
            System.Windows.Forms.Application.DoEvents()

            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Menyalin file {0} ke {1}"), DataAccess.SettingsKey.GetValue("FileDatabaseSumber", String.Empty), DataAccess.SettingsKey.GetValue("FileDatabaseTujuan", String.Empty)), grv, Nothing, String.Empty, True)
            ' Copies with overwrite True, replacing any existing target file. The data file is
            ' copied before the log file.
            My.Computer.FileSystem.CopyFile(CStr(DataAccess.SettingsKey.GetValue("FileDatabaseSumber", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("FileDatabaseTujuan", String.Empty)), True)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} berhasil disalin ke {1}"), DataAccess.SettingsKey.GetValue("FileDatabaseSumber", String.Empty), DataAccess.SettingsKey.GetValue("FileDatabaseTujuan", String.Empty)), grv, Nothing, String.Empty, True)

            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Menyalin file {0} ke {1}"), DataAccess.SettingsKey.GetValue("FileLogSumber", String.Empty), DataAccess.SettingsKey.GetValue("FileLogTujuan", String.Empty)), grv, Nothing, String.Empty, True)
            My.Computer.FileSystem.CopyFile(CStr(DataAccess.SettingsKey.GetValue("FileLogSumber", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("FileLogTujuan", String.Empty)), True)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} berhasil disalin ke {1}"), DataAccess.SettingsKey.GetValue("FileLogSumber", String.Empty), DataAccess.SettingsKey.GetValue("FileLogTujuan", String.Empty)), grv, Nothing, String.Empty, True)

            ' The Then branch is empty, so a successful start simply carries on. A failed start
            ' logs a row and returns with the service stopped.
            If DataAccess.StartService(CStr(DataAccess.SettingsKey.GetValue("NamaServiceSql", String.Empty)), grv, tampilkanPesan) Then
            Else
                GridHelper.AddTimestampedLogRow(CStr(TranslationModule.Translate("Service gagal dijalankan") & " " & DataAccess.SettingsKey.GetValue("NamaServiceSql", String.Empty)), grv, Nothing, String.Empty, True)
                Return False
            End If

            ProgresDataListRouterOS.EditValue = 5
            System.Windows.Forms.Application.DoEvents()

            jumlah = 0
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Menjalankan service {0}"), DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty)), grv, Nothing, String.Empty, True)
            ' Runs RunShellCommandAlt with the NamaServiceAplikasi value; the log row calls this
            ' starting that service.
            DataAccess.RunShellCommandAlt(CStr(DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty)), grv, tampilkanPesan, True)

            ' Builds the SqlClient connection used by every migration procedure below. This check
            ' comes after the restart, so an invalid string returns with the service running.
            koneksi = DataAccess.ParseConnectionParts(CStr(DataAccess.SettingsKey.GetValue("KoneksiSumber", String.Empty)), "SqlClient")
            If koneksi = String.Empty Then
                GridHelper.AddTimestampedLogRow(CStr(TranslationModule.Translate("Koneksi database tidak valid") & " : " & DataAccess.SettingsKey.GetValue("KoneksiSumber", String.Empty)), grv, Nothing, String.Empty, True)
                Return False
            End If
            ' Confirms the file named by the source connection exists after the copy.
            If Not File.Exists(fileDatabase) Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate("File database tidak ditemukan") & " : " & fileDatabase, grv, Nothing, String.Empty, True)
                Return False
            End If

            GridHelper.AddTimestampedLogRow("Koneksi database ditemukan", grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 6

            Dim versi As Integer = 0
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Menyiapkan migrasi"), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 7
            ' An empty VersiDatabase keeps versi at 0. A non-integer value makes Integer.Parse
            ' throw, which ends the run through the outer Catch.
            If DataAccess.SettingsKey.GetValue("VersiDatabase", String.Empty) <> String.Empty Then
                versi = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("VersiDatabase")))
            End If
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Versi database : ") & versi.ToString(), grv, Nothing, String.Empty, True)

            ' jumlah is logged after each procedure as its row count. The timeouts passed are
            ' 1000, 100 or 30 depending on the step.
            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Persiapan", koneksi, jumlah, 1000)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah persiapan selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 8

            Dim perintahData As String
            ' Version 0 runs the plain structure and data procedures. Any other value runs the
            ' _Versi procedures with the number appended, for example "EXEC
            ' sp_Migrasi_Struktur_Versi 3;" and then "EXEC sp_Migrasi_Data_Versi 3;".
            If versi = 0 Then
                DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Struktur", koneksi, jumlah, 1000)
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah struktur selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
                ProgresDataListRouterOS.EditValue = 9
                perintahData = "EXEC sp_Migrasi_Data"
            Else
                ' versi is an Integer, so only its digits are concatenated into the command text.
                DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Struktur_Versi " & versi.ToString() & ";", koneksi, jumlah, 1000)
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah struktur versi selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
                ProgresDataListRouterOS.EditValue = 9
                perintahData = "EXEC sp_Migrasi_Data_Versi " & versi.ToString() & ";"
            End If

            DataAccess.ExecuteNonQuery(perintahData, koneksi, jumlah, 1000)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah data selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 10

            ' From here the order is fixed: index, master, transaksi, stok, laporan and
            ' pembersihan, advancing the bar from 10 to 16. The first exception skips every later
            ' step.
            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Index", koneksi, jumlah, 100)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah index selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 11

            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Master", koneksi, jumlah, 1000)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah master selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 12

            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Transaksi", koneksi, jumlah, 100)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah transaksi selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 13

            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Stok", koneksi, jumlah, 100)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah stok selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 14

            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Laporan", koneksi, jumlah, 100)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah laporan selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 15

            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_Pembersihan", koneksi, jumlah, 100)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Langkah pembersihan selesai, {0} baris"), jumlah), grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 16

            GridHelper.AddTimestampedLogRow("Mengatur database ke mode multi user", grv, Nothing, String.Empty, True)
            ProgresDataListRouterOS.EditValue = 17
            ' Passes a literal 0 as the count argument, so no row count is logged for this step.
            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_MultiUser", koneksi, 0, 30)
            ProgresDataListRouterOS.EditValue = 18

            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Menghentikan service {0}"), DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty)), grv, Nothing, String.Empty, True)
            ' Calls RunShellCommand (the non-Alt variant) with NamaServiceAplikasi; the log row
            ' calls this stopping that service.
            DataAccess.RunShellCommand(CStr(DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty)), grv, tampilkanPesan, True)
            ProgresDataListRouterOS.EditValue = 19
            System.Windows.Forms.Application.DoEvents()

            ' Deletes every *.gz in FolderBackup before writing the new pair, so only the latest
            ' archives stay locally. An error here is shown as an alert but does not stop the run.
            folderBackup = CStr(DataAccess.SettingsKey.GetValue("FolderBackup", String.Empty))
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Membersihkan folder {0}"), folderBackup), grv, Nothing, String.Empty, True)
            Try
                If Directory.Exists(folderBackup) Then
                    For Each namaFileHapus As String In Directory.GetFiles(folderBackup, "*.gz")
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Menghapus file {0}"), namaFileHapus), grv, Nothing, String.Empty, True)
                        File.Delete(namaFileHapus)
                    Next
                Else
                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Membuat folder {0}"), folderBackup), grv, Nothing, String.Empty, True)
                    My.Computer.FileSystem.CreateDirectory(folderBackup)
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Mencatat log migrasi"), grv, Nothing, String.Empty, True)
            ' Start and end log procedures and the file-name insert go to
            ' DataAccess.ConnectionString, not to the migrated source connection.
            DataAccess.ExecuteNonQueryTransactionAt("EXEC sp_Log_Migrasi_Mulai", DataAccess.ConnectionString, 0, 30)

            ' Builds the archive base name as serial, a hyphen, then "dd-MM-yyyy HH-mm". For
            ' serial "S1" at 14:05 the result is "S1-dd-MM-yyyy 14-05", with hyphens instead of
            ' colons, and the suffixes _data.gz and _log.gz complete the file names.
            Dim serial As String = LicenseManager.ReadLicenseSerial()
            namaFile = Format(Now, "dd-MM-yyyy HH-mm")
            namaFile = serial & "-" & namaFile
            fileKompresData = AppHelper.CombinePathSegments(folderBackup, namaFile & "_data.gz")
            fileKompresLog = AppHelper.CombinePathSegments(folderBackup, namaFile & "_log.gz")

            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Mengompres file {0} ke {1}"), fileData, fileKompresData), grv, Nothing, String.Empty, True)
            ' Compresses the data file and then the log file into FolderBackup.
            ArchiveService.CompressFileGzip(fileData, fileKompresData)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} berhasil dikompres ke {1}"), fileData, fileKompresData), grv, Nothing, String.Empty, True)

            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Mengompres file {0} ke {1}"), fileLog, fileKompresLog), grv, Nothing, String.Empty, True)
            ArchiveService.CompressFileGzip(fileLog, fileKompresLog)
            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} berhasil dikompres ke {1}"), fileLog, fileKompresLog), grv, Nothing, String.Empty, True)

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Menyimpan catatan migrasi"), grv, Nothing, String.Empty, True)
            DataAccess.ExecuteNonQueryTransactionAt("EXEC sp_Log_Migrasi_Selesai", DataAccess.ConnectionString, 0, 30)

            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Nama file backup : {0}"), namaFile), grv, Nothing, String.Empty, True)
            ' The backup name is passed through AppHelper.EscapeQuotes before being placed inside
            ' the quoted SQL literal.
            DataAccess.ExecuteNonQueryTransactionAt("INSERT INTO Tb_Log_Migrasi (NamaFile) VALUES ('" & AppHelper.EscapeQuotes(namaFile) & "')", DataAccess.ConnectionString, 0, 30)

            ' Fills the bar to 20 before the optional upload.
            ProgresDataListRouterOS.EditValue = ProgresDataListRouterOS.Properties.Maximum

            ' An upload failure is only logged, and the run still returns True.
            If DataAccess.SettingsKey.GetValue("UploadFtp", False) = 1 Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Mengunggah file {0} dan {1}"), fileKompresData, fileKompresLog), grv, Nothing, String.Empty, True)
                ' Passes True and the serial so that remote files starting with the same serial
                ' are removed before the new pair is sent.
                If UploadBackupFiles(fileKompresData, fileKompresLog, True, serial) Then
                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} dan {1} berhasil diunggah"), fileKompresData, fileKompresLog), grv, Nothing, String.Empty, True)
                Else
                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("File {0} dan {1} gagal diunggah"), fileKompresData, fileKompresLog), grv, Nothing, String.Empty, True)
                End If
            End If

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Migrasi selesai"), grv, Nothing, String.Empty, True)
            Return True

        Catch ex As Exception

            ' Closes any wait form and logs the message with the last argument False, unlike the
            ' step rows.
            SplashScreenManager.CloseForm(False)
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, grv, Nothing, String.Empty, False)
            If tampilkanPesan Then : XtraMessageBox.Show(ex.Message.ToString) : End If

            Return False
        Finally
            ' Runs on every exit, successful or not, so the button is re-enabled and the log is
            ' exported even after a failed precondition.
            SplashScreenManager.CloseForm(False)
            BtnMigrasi.Enabled = True
            Migrate_Copy_Sukses()
        End Try

    End Function

    ''' <summary>
    ''' Opens an FTP session with WinSCP, optionally deletes earlier backups for the serial, then
    ''' uploads the data file and the log file in binary mode. A failed transfer of either file
    ''' raises an alert and the next step continues. It returns False only when an exception
    ''' escapes, such as failing to open the session.
    ''' </summary>
    Private Function UploadBackupFiles(ByVal fileData As String, ByVal fileLog As String, ByVal hapusFileLama As Boolean, ByVal serial As String) As Boolean
        Dim lokasiRemote As String
        Dim hasilTransfer As TransferOperationResult
        Dim opsiTransfer As TransferOptions
        Try
            ' Shows the wait form. The Finally closes it on every path.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim opsiSesi As New SessionOptions
            With opsiSesi
                .Protocol = Protocol.Ftp
                .HostName = "ftp.backup.example"
                .UserName = "backup-user"
                ' The password is read from the BackupFtpPassword setting at each call.
                .Password = CStr(DataAccess.SettingsKey.GetValue("BackupFtpPassword", String.Empty))
                ' CInt("21") gives port 21.
                .PortNumber = CInt("21")
            End With

            Using sesi As New Session()
                sesi.Open(opsiSesi)
                Dim namaFileData As String = Path.GetFileName(fileData)
                Dim namaFileLog As String = Path.GetFileName(fileLog)
                opsiTransfer = New TransferOptions()
                opsiTransfer.TransferMode = TransferMode.Binary

                ' Both operands are evaluated. The mask serial & "-*" matches archives named by
                ' the migration for this serial, and removal happens before the new upload, so a
                ' failed upload leaves no remote copy for that serial.
                If hapusFileLama And serial.Length > 0 Then
                    Try
                        lokasiRemote = AppHelper.CombineUrlSegments(DataImportHelper.ImportRootPath, serial & "-*")
                        sesi.RemoveFiles(lokasiRemote)
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("Gagal menghapus file lama di server", 10000)
                    End Try
                End If

                lokasiRemote = AppHelper.CombineUrlSegments(DataImportHelper.ImportRootPath, namaFileData)
                ' The False argument keeps the local file after upload.
                hasilTransfer = sesi.PutFiles(fileData, lokasiRemote, False, opsiTransfer)
                Try
                    ' Check throws when the transfer failed. Catching it here lets the log file
                    ' upload still run.
                    hasilTransfer.Check()
                Catch ex As Exception
                    GridHelper.ShowTimedAlert("Upload file " & fileData & " gagal", 10000)
                End Try
                ' One success alert per file actually transferred.
                For Each transfer As TransferEventArgs In hasilTransfer.Transfers
                    GridHelper.ShowErrorAlert("Upload berhasil : " & transfer.FileName, 5000)
                Next

                ' Same sequence for the log archive, into the same remote root.
                lokasiRemote = AppHelper.CombineUrlSegments(DataImportHelper.ImportRootPath, namaFileLog)
                hasilTransfer = sesi.PutFiles(fileLog, lokasiRemote, False, opsiTransfer)
                Try
                    hasilTransfer.Check()
                Catch ex As Exception
                    GridHelper.ShowTimedAlert("Upload file " & fileLog & " gagal", 10000)
                End Try
                For Each transfer As TransferEventArgs In hasilTransfer.Transfers
                    GridHelper.ShowErrorAlert("Upload berhasil : " & transfer.FileName, 5000)
                Next

                sesi.Dispose()
            End Using
            ' Reached even when a Check above failed, so the caller sees True unless an exception
            ' left the Using block.
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error upload : " & ex.Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Deletes every *.gz in the folder. Returns True when the folder exists and all deletes
    ''' succeed, and False when the folder is missing or a delete throws; files deleted before the
    ''' failure stay deleted.
    ''' </summary>
    Private Function Kriteria_Folder_hari_ini(ByVal folder As String) As Boolean
        Try
            If Directory.Exists(folder) Then
                For Each namaFile As String In Directory.GetFiles(folder, "*.gz")
                    File.Delete(namaFile)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Exports the grv log to an .xlsx file in FolderLaporan, named with "yyyyMMdd_HHmmss" so each
    ''' run gets a new file. It is skipped when the setting is empty, and export errors are
    ''' swallowed.
    ''' </summary>
    Private Sub Migrate_Copy_Sukses()
        Try
            If DataAccess.SettingsKey.GetValue("FolderLaporan", String.Empty).ToString().Length > 0 Then
                Dim lokasiLaporan As String = AppHelper.CombinePathSegments(CStr(DataAccess.SettingsKey.GetValue("FolderLaporan", String.Empty)), "Log_Migrasi_" & Format(Now, "yyyyMMdd_HHmmss") & ".xlsx")
                ' Logged before the export so that this row also appears in the saved file.
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Menyimpan log migrasi ke") & " " & lokasiLaporan, grv, Nothing, String.Empty, True)
                GridHelper.ExportGridToFile(grv, ProgresDataListRouterOS, Nothing, True, lokasiLaporan, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stops the NamaServiceAplikasi service through cmd.exe with "net stop". It returns True
    ''' whenever the process ran, because the output of net stop is read but not inspected.
    ''' </summary>
    Private Function StopServiceCmd(ByVal tampilkanPesan As Boolean) As Boolean
        Try
            Dim namaService As String = CStr(DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty))
            ' A name containing any of & | < > ^ " % would change the command line, so such names
            ' return False with no log row.
            If namaService.IndexOfAny("&|<>^""%".ToCharArray()) >= 0 Then Return False
            Dim infoProses As New ProcessStartInfo("cmd.exe")
            Dim proses As New Process()
            infoProses.WorkingDirectory = "C:\Windows\System32"
            infoProses.RedirectStandardInput = True
            infoProses.UseShellExecute = False
            infoProses.RedirectStandardOutput = True
            infoProses.RedirectStandardError = True
            ' stdin is redirected so the command and "exit" can be written. The outputs are read
            ' to the end before WaitForExit.
            proses = Process.Start(infoProses)
            ' The name is wrapped in double quotes so names with spaces work.
            proses.StandardInput.WriteLine("net stop """ & namaService & """")
            proses.StandardInput.WriteLine("exit")
            proses.StandardOutput.ReadToEnd()
            proses.StandardError.ReadToEnd()
            proses.WaitForExit()
            proses.Close()
            GridHelper.AddTimestampedLogRow(CStr(TranslationModule.Translate("Service dihentikan") & " " & DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty)), grv, Nothing, String.Empty, True)
            Return True
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, grv, Nothing, String.Empty, True)
            If tampilkanPesan Then XtraMessageBox.Show(ex.Message.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts the NamaServiceAplikasi service through cmd.exe with "net start", with the same name
    ''' filter and the same True-whenever-it-ran result as StopServiceCmd.
    ''' </summary>
    Private Function StartServiceCmd(ByVal tampilkanPesan As Boolean) As Boolean
        Try
            Dim namaService As String = CStr(DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty))
            If namaService.IndexOfAny("&|<>^""%".ToCharArray()) >= 0 Then Return False
            Dim infoProses As New ProcessStartInfo("cmd.exe")
            Dim proses As New Process()
            infoProses.WorkingDirectory = "C:\Windows\System32"
            infoProses.RedirectStandardInput = True
            infoProses.UseShellExecute = False
            infoProses.RedirectStandardOutput = True
            infoProses.RedirectStandardError = True
            proses = Process.Start(infoProses)
            proses.StandardInput.WriteLine("net start """ & namaService & """")
            proses.StandardInput.WriteLine("exit")
            proses.StandardOutput.ReadToEnd()
            proses.StandardError.ReadToEnd()
            proses.WaitForExit()
            proses.Close()
            GridHelper.AddTimestampedLogRow(CStr(TranslationModule.Translate("Service dijalankan") & " " & DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty)), grv, Nothing, String.Empty, True)
            Return True
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, grv, Nothing, String.Empty, True)
            If tampilkanPesan Then XtraMessageBox.Show(ex.Message.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stops NamaServiceAplikasi through ServiceController, but only when its status is Running or
    ''' StartPending. WaitForStatus has no timeout, so the call blocks until the service reports
    ''' Stopped.
    ''' </summary>
    Private Sub StopServiceController()
        Try
            Dim pesan As String = String.Empty
            Dim layanan As ServiceController
            Dim status As ServiceControllerStatus
            Dim statusTeks As String
            Dim namaService As String = CStr(DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty))
            Dim barisBaru As String = Environment.NewLine
            layanan = New ServiceController(namaService)
            Try
                ' A status read that throws (for example an unknown service name) shows a message
                ' and returns before any stop attempt.
                status = layanan.Status
                statusTeks = status.ToString()
            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Status service tidak dapat dibaca : {0}", ex.Message))
                Return
            End Try
            pesan += String.Format("Status service : {0}{1}", statusTeks, Environment.NewLine)
            If layanan.Status.Equals(ServiceControllerStatus.Running) Or layanan.Status.Equals(ServiceControllerStatus.StartPending) Then
                Try
                    pesan = pesan & "Menghentikan service..." & Environment.NewLine
                    layanan.Stop()
                    layanan.WaitForStatus(ServiceControllerStatus.Stopped)
                    pesan += String.Format("Status service sekarang : {0}{1}", layanan.Status, Environment.NewLine)
                Catch ex As Exception
                    XtraMessageBox.Show(TranslationModule.Translate("Gagal menghentikan service : ") & ex.Message.ToString)
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs every non-blank query from daftarQuery on one connection inside one ReadUncommitted
    ''' transaction. All queries commit together, or any failure rolls all of them back and returns
    ''' False. The progress bar, when given, has Maximum set to the list count but steps only for
    ''' non-blank entries, so with 5 entries of which 1 is blank it stops at 4 of 5.
    ''' </summary>
    Public Function ExecuteScript(ByVal frm As XtraForm, ByVal daftarQuery As List(Of String), ByVal timeout As Integer, ByVal koneksi As String, ByVal progres As ProgressBarControl) As Boolean
        Dim i As Integer
        Dim conn As SqlConnection
        Dim cmd As SqlCommand
        Try
            SplashScreenManager.ShowForm(frm, GetType(WaitForm), True, True, False)
            conn = New SqlConnection(koneksi)
            cmd = New SqlCommand()
            ' A new SqlConnection starts Closed, so it is always opened here.
            If conn.State = ConnectionState.Closed Then conn.Open()
            Dim transaksi As SqlTransaction = conn.BeginTransaction(IsolationLevel.ReadUncommitted)
            cmd.Connection = conn
            cmd.Transaction = transaksi
            cmd.CommandTimeout = timeout
            Try
                If progres IsNot Nothing Then
                    progres.Properties.Step = 1
                    progres.Properties.PercentView = True
                    progres.Properties.Maximum = daftarQuery.Count
                    progres.Properties.Minimum = 0
                    progres.EditValue = 0
                End If
                ' Blank or whitespace-only entries are skipped without advancing the bar.
                For i = 0 To daftarQuery.Count - 1
                    If daftarQuery(i).Trim().Length > 0 Then
                        cmd.CommandText = daftarQuery(i)
                        cmd.ExecuteNonQuery()
                        If progres IsNot Nothing Then
                            progres.PerformStep()
                            progres.Update()
                        End If
                    End If
                Next
                transaksi.Commit()
                Return True
            Catch ex As Exception
                transaksi.Rollback()
                ' i is zero-based, so "2 : ..." names the third entry in the list.
                XtraMessageBox.Show(i.ToString() & " : " & ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                ' The connection is closed after both commit and rollback.
                conn.Close()
            End Try
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Switches the source database to multi-user mode with the same procedure used at stage 17 of
    ''' the migration.
    ''' </summary>
    Private Sub MultiUser_Click(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim koneksi As String = DataAccess.ParseConnectionParts(CStr(DataAccess.SettingsKey.GetValue("KoneksiSumber", String.Empty)), "SqlClient")
            DataAccess.ExecuteNonQuery("EXEC sp_Migrasi_MultiUser", koneksi, 0, 30)
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Database sudah diatur ke mode multi user"), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Manual migration. It refuses when IsFlagOneSet is true on the application database, then
    ''' applies the same version-counter and FolderBackup checks as execute_bel, without the
    ''' 40-second wait and without touching the counters.
    ''' </summary>
    Private Sub BtnMigrasi_Click(sender As Object, e As EventArgs) Handles BtnMigrasi.Click
        Try
            If DataAccess.IsFlagOneSet(DataAccess.ConnectionString) = True Then
                XtraMessageBox.Show(TranslationModule.Translate("Migrasi sedang berjalan di komputer lain"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If DataAccess.SettingsKey.GetValue("ValidasiVersi", False) = 1 Then
                If Periksa___Identitas_Versi_Dan_Vitals() = False Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Interface is not running properly"), 10000)
                    Exit Sub
                End If
            End If
            If DataAccess.SettingsKey.GetValue("FolderBackup", String.Empty).ToString().Length = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Database cannot be empty"), 10000)
                Exit Sub
            End If

            ProgressPanel1.Visible = True
            ' False suppresses message boxes here as well, so results appear in grv and as alerts.
            If Migrate_Proses_Copy_if_has_Successfully(False) Then
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString, 10000)
        Finally
            ProgressPanel1.Visible = False
        End Try
    End Sub

    Private Sub BukaFolderToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BukaFolderToolStripMenuItem1.Click
        ' Calls the same grv binding used at the start of each migration.
        GridHelper.BindNoteColumn(GridControl6, grv, False)
    End Sub

    Private Sub CopytoClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopytoClipboardToolStripMenuItem.Click
        ' Same export as Migrate_Copy_Sukses but with an empty path instead of a file in
        ' FolderLaporan.
        GridHelper.ExportGridToFile(grv, ProgresDataListRouterOS, Nothing, True, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Compresses the two files at fixed paths under C:\Migrasi next to themselves with a .gz
    ''' suffix. Either missing file throws, and the message is shown.
    ''' </summary>
    Private Sub BtnValidDataListRouterOS_Click(sender As Object, e As EventArgs) Handles BtnValidDataListRouterOS.Click
        Try
            ArchiveService.CompressFileGzip("C:\Migrasi\Data.mdf", "C:\Migrasi\Data.mdf.gz")
            ArchiveService.CompressFileGzip("C:\Migrasi\Data_log.ldf", "C:\Migrasi\Data_log.ldf.gz")
            GridHelper.ShowErrorAlert("Proses berhasil", 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Decompresses the two fixed .gz files into C:\Migrasi\Restore.
    ''' </summary>
    Private Sub btncekActive_Click(sender As Object, e As EventArgs) Handles btncekActive.Click
        Try
            ArchiveService.DecompressFileGzip("C:\Migrasi\Data.mdf.gz", "C:\Migrasi\Restore\Data.mdf")
            ArchiveService.DecompressFileGzip("C:\Migrasi\Data_log.ldf.gz", "C:\Migrasi\Restore\Data_log.ldf")
            GridHelper.ShowErrorAlert("Proses berhasil", 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gzips one file beside itself as name + ".gz", skipping hidden files and files already ending
    ''' in .gz. The input is opened before the check, so a skipped file is still opened and
    ''' released.
    ''' </summary>
    Private Sub CompressFile(ByVal infoFile As FileInfo)
        Dim buffer As Byte()
        Using fileMasuk As FileStream = infoFile.OpenRead()
            If Not ((File.GetAttributes(infoFile.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden) And infoFile.Extension <> ".gz" Then
                Using fileKeluar As FileStream = File.Create(infoFile.FullName & ".gz")
                    Using kompres As GZipStream = New GZipStream(fileKeluar, CompressionMode.Compress)
                        Dim jumlahBaca As Integer
                        ' New Byte(4096) declares an upper bound of 4096, so the buffer holds 4097
                        ' bytes.
                        buffer = New Byte(4096) {}
                        jumlahBaca = fileMasuk.Read(buffer, 0, buffer.Length)
                        ' Read returns 0 only at end of file, so the loop copies the whole input
                        ' through the GZip stream.
                        Do While jumlahBaca <> 0
                            kompres.Write(buffer, 0, jumlahBaca)
                            jumlahBaca = fileMasuk.Read(buffer, 0, buffer.Length)
                        Loop
                        Console.WriteLine("Compressed {0} from {1} to {2} bytes.", infoFile.Name, infoFile.Length.ToString(), fileKeluar.Length.ToString())
                    End Using
                End Using
            End If
        End Using
    End Sub

    Private Sub ConfiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfiToolStripMenuItem.Click
        Try
            ' Opens the FolderBackup folder. Errors, including an empty setting, are swallowed.
            AppHelper.OpenDirectoryPath(CStr(DataAccess.SettingsKey.GetValue("FolderBackup", String.Empty)))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PingToolStripMenuItem.Click
        Try
            ' Opens the folder that contains FileDatabaseSumber.
            AppHelper.OpenDirectoryOfFile(CStr(DataAccess.SettingsKey.GetValue("FileDatabaseSumber", String.Empty)))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs a validated idDatabase and a working source connection; a failed connection test opens
    ''' ConnectionSettingsForm instead. The confirmation defaults to its second button, and only Yes
    ''' continues, so Cancel also aborts. All errors are swallowed.
    ''' </summary>
    Private Sub BtnStatusBell_Click(sender As Object, e As EventArgs) Handles BtnStatusBell.Click
        Try
            If idDatabase = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("User Belum terdaftar Dalam monitoring"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.TestConnectionString(koneksiSumber, False) = False Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Tersimpan"), 10000)
                My.Forms.ConnectionSettingsForm.Show(Me)
                Exit Sub
            End If

            If Not (XtraMessageBox.Show(String.Format(TranslationModule.Translate("Anda yakin ingin menghapus konfigurasi pada {0} ?"), LabelControl4.Text), TranslationModule.Translate("Informasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then Exit Sub

            ' Passes both connections, the selected database and server ids, and the TextEdit47
            ' checked state to TransferRecords.
            If DataImportHelper.TransferRecords(koneksiSumber, koneksiTujuan, idDatabase, TextEdit47.Checked, idServer, GridView6, ProgresTelegram, True, False) Then
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the selected lookup row into server id, label, and source and destination
    ''' connection strings with four separate queries. A non-numeric EditValue becomes 0 and is
    ''' queried as isi = 0. idDatabase is not set here; that happens on Validated.
    ''' </summary>
    Private Sub Database_ListDB_Telegram_EditValueChanged(sender As Object, e As EventArgs) Handles Database_ListDB_Telegram.EditValueChanged
        Try
            Dim idTerpilih As Integer = 0
            If IsNumeric(Database_ListDB_Telegram.EditValue) Then idTerpilih = CInt(Database_ListDB_Telegram.EditValue)
            ' idTerpilih is an Integer, so only its digits are concatenated into these queries.
            idServer = DataAccess.QueryIntWithConnectionString("SELECT Id_Server FROM Tb_Database_Telegram WHERE isi = " & idTerpilih, DataAccess.ConnectionString, 30, True)
            LabelControl4.Text = "Server : " & DataAccess.QueryStringWithConnectionString("SELECT Nama_Server FROM Tb_Database_Telegram WHERE isi = " & idTerpilih, DataAccess.ConnectionString, True)
            EmailSetVerify_Telegram.EditValue = DataAccess.QueryStringWithConnectionString("SELECT Koneksi_Sumber FROM Tb_Database_Telegram WHERE isi = " & idTerpilih, DataAccess.ConnectionString, True)
            ' Parsed from the edit's Text just after it is filled, so this line must stay after
            ' the assignment above it.
            koneksiSumber = DataAccess.ParseConnectionParts(EmailSetVerify_Telegram.Text, "SqlClient")
            PasswordDBMySql.EditValue = DataAccess.QueryStringWithConnectionString("SELECT Koneksi_Tujuan FROM Tb_Database_Telegram WHERE isi = " & idTerpilih, DataAccess.ConnectionString, True)
            ' Same for the destination: assign the raw string first, then parse it into
            ' koneksiTujuan.
            koneksiTujuan = DataAccess.ParseConnectionParts(PasswordDBMySql.Text, "SqlClient")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checked sets a fixed caption. Unchecked with no server chosen (idServer 0) warns instead.
    ''' Otherwise the caption shows the Password from Tb_Server for idServer, read over the source
    ''' connection.
    ''' </summary>
    Private Sub TextEdit47_CheckedChanged(sender As Object, e As EventArgs) Handles TextEdit47.CheckedChanged
        Try
            If TextEdit47.Checked Then
                TextEdit47.Text = TranslationModule.Translate("Tampilkan Password")
            ElseIf idServer = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Pilih database terlebih dahulu"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                TextEdit47.Text = "Password : " & DataAccess.QueryStringWithConnectionString("SELECT Password FROM Tb_Server WHERE Id = " & CStr(idServer), koneksiSumber, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same idDatabase and connection guards as the other sync buttons, then a confirmation and
    ''' SyncTableData. The destination is passed first and the source second, the reverse of the
    ''' listener buttons.
    ''' </summary>
    Private Sub BtnListTask_Click(sender As Object, e As EventArgs) Handles BtnListTask.Click
        Try
            If idDatabase = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("User Belum terdaftar Dalam monitoring"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.TestConnectionString(koneksiSumber, False) = False Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Tersimpan"), 10000)
                My.Forms.ConnectionSettingsForm.Show(Me)
                Exit Sub
            End If

            ' Disabled only after the guards pass. The Finally re-enables it on every exit,
            ' including the early ones.
            BtnListTask.Enabled = False
            Dim pesan As String = TranslationModule.Translate("Perhatian") & vbCrLf
            pesan += String.Format(TranslationModule.Translate("Konfigurasi pada {0} akan dihapus{1}"), LabelControl4.Text, vbCrLf)
            pesan += TranslationModule.Translate("Lanjutkan proses ?")

            If XtraMessageBox.Show(pesan, TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Try
                    If DataImportHelper.SyncTableData(koneksiTujuan, koneksiSumber, GridView6, ProgresTelegram, True, True) Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            BtnListTask.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same guard and confirm flow, then the six-argument SyncDatabase with the destination first
    ''' and the source second.
    ''' </summary>
    Private Sub BtnCheckPort_Click(sender As Object, e As EventArgs) Handles BtnCheckPort.Click
        Try
            If idDatabase = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("User Belum terdaftar Dalam monitoring"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.TestConnectionString(koneksiSumber, False) = False Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Tersimpan"), 10000)
                My.Forms.ConnectionSettingsForm.Show(Me)
                Exit Sub
            End If

            BtnCheckPort.Enabled = False
            Dim pesan As String = TranslationModule.Translate("Perhatian") & vbCrLf
            pesan += String.Format(TranslationModule.Translate("Validasi port dan daftar pada {0}{1}"), LabelControl4.Text, vbCrLf)
            pesan += TranslationModule.Translate("Lanjutkan proses ?")

            If XtraMessageBox.Show(pesan, TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Try
                    If DataImportHelper.SyncDatabase(koneksiTujuan, koneksiSumber, GridView6, ProgresTelegram, True, True) Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            BtnCheckPort.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Besides the common guards, the destination must not have IsFlagOneSet, and both
    ''' IsNumberedFlagSet and IsNumberedFlagSetAlt must hold for idDatabase. Only then, after
    ''' confirmation, does it call the nine-argument SyncDatabase from source to destination.
    ''' </summary>
    Private Sub BtnAktifListener_Click(sender As Object, e As EventArgs) Handles BtnAktifListener.Click
        Try
            If idDatabase = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("User Belum terdaftar Dalam monitoring"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.TestConnectionString(koneksiSumber, False) = False Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Koneksi sumber tidak valid"), 10000)
                My.Forms.ConnectionSettingsForm.Show(Me)
                Exit Sub
            End If

            If DataAccess.IsFlagOneSet(koneksiTujuan) Then
                XtraMessageBox.Show(TranslationModule.Translate("Database tujuan sedang digunakan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not DataAccess.IsNumberedFlagSet(koneksiTujuan, idDatabase) Then
                XtraMessageBox.Show(TranslationModule.Translate("Database tujuan tidak sesuai"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not DataAccess.IsNumberedFlagSetAlt(koneksiTujuan, idDatabase) Then
                XtraMessageBox.Show(TranslationModule.Translate("Versi database tujuan tidak sesuai"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            BtnAktifListener.Enabled = False
            Dim pesan As String = TranslationModule.Translate("Perhatian") & vbCrLf
            pesan = pesan & TranslationModule.Translate("Aktifkan listener pada database tujuan") & vbCrLf
            pesan += TranslationModule.Translate("Lanjutkan proses ?")

            If XtraMessageBox.Show(pesan, TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Try
                    Dim modeSinkron As Boolean
                    ' ModeSinkron is inverted: 0, or a missing value (False compares as 0), gives
                    ' True, and any other value gives False.
                    If DataAccess.SettingsKey.GetValue("ModeSinkron", False) = 0 Then
                        modeSinkron = True
                    Else
                        modeSinkron = False
                    End If
                    If DataImportHelper.SyncDatabase(koneksiSumber, koneksiTujuan, idDatabase, GridView6, ProgresTelegram, True, False, modeSinkron, True) Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            BtnAktifListener.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' idDatabase takes the lookup value only when ValidateLookUpEdit accepts it, otherwise 0.
    ''' Because this runs on Validated, the buttons see a new selection only after focus has left
    ''' the lookup.
    ''' </summary>
    Private Sub Database_ListDB_Telegram_Validated(sender As Object, e As EventArgs) Handles Database_ListDB_Telegram.Validated
        Try
            If GridHelper.ValidateLookUpEdit(Database_ListDB_Telegram, String.Empty, False, False) Then
                idDatabase = CInt(Database_ListDB_Telegram.EditValue)
            Else
                idDatabase = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same checks and the same nine-argument SyncDatabase call as BtnAktifListener_Click; only the
    ''' confirmation text and one warning differ.
    ''' </summary>
    Private Sub BtnListIPv4_Click(sender As Object, e As EventArgs) Handles BtnListIPv4.Click
        Try
            If idDatabase = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("User Belum terdaftar Dalam monitoring"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.TestConnectionString(koneksiSumber, False) = False Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Koneksi sumber tidak valid"), 10000)
                My.Forms.ConnectionSettingsForm.Show(Me)
                Exit Sub
            End If

            If DataAccess.IsFlagOneSet(koneksiTujuan) Then
                XtraMessageBox.Show(TranslationModule.Translate("Database tujuan sedang digunakan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not DataAccess.IsNumberedFlagSet(koneksiTujuan, idDatabase) Then
                XtraMessageBox.Show(TranslationModule.Translate("Database tujuan tidak sesuai"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not DataAccess.IsNumberedFlagSetAlt(koneksiTujuan, idDatabase) Then
                XtraMessageBox.Show(TranslationModule.Translate("Versi database tujuan berbeda"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            BtnListIPv4.Enabled = False
            Dim pesan As String = TranslationModule.Translate("Perhatian") & vbCrLf
            pesan = pesan & TranslationModule.Translate("Tampilkan daftar IP pada database tujuan") & vbCrLf
            pesan += TranslationModule.Translate("Lanjutkan proses ?")

            If XtraMessageBox.Show(pesan, TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Try
                    Dim modeSinkron As Boolean
                    If DataAccess.SettingsKey.GetValue("ModeSinkron", False) = 0 Then
                        modeSinkron = True
                    Else
                        modeSinkron = False
                    End If
                    If DataImportHelper.SyncDatabase(koneksiSumber, koneksiTujuan, idDatabase, GridView6, ProgresTelegram, True, False, modeSinkron, True) Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            BtnListIPv4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Checks only idDatabase and the source connection, without the destination flag checks, then
    ''' calls SynchronizeDatabase from source to destination with 0 as the last argument.
    ''' </summary>
    Private Sub BtnTestUdp_Click(sender As Object, e As EventArgs) Handles BtnTestUdp.Click
        Try
            If idDatabase = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("User Belum terdaftar Dalam monitoring"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If DataAccess.TestConnectionString(koneksiSumber, False) = False Then
                GridHelper.ShowTimedAlert("Koneksi database tidak tersedia", 10000)
                My.Forms.ConnectionSettingsForm.Show(Me)
                Exit Sub
            End If

            BtnTestUdp.Enabled = False
            Dim pesan As String = TranslationModule.Translate("Perhatian") & vbCrLf
            pesan = pesan & TranslationModule.Translate("Uji sinkronisasi dua arah") & vbCrLf
            pesan += TranslationModule.Translate("Lanjutkan proses ?")

            If XtraMessageBox.Show(pesan, TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Try
                    If DataImportHelper.SynchronizeDatabase(koneksiSumber, koneksiTujuan, GridView6, ProgresTelegram, True, True, 0) Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Proses berhasil"), 5000)
                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            BtnTestUdp.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs the import procedure on the application database. A count above 0 is shown as success,
    ''' 0 as failure, and exceptions are swallowed.
    ''' </summary>
    Private Sub BtnConfigFromExcel_Click(sender As Object, e As EventArgs) Handles BtnConfigFromExcel.Click
        Dim jumlah As Integer
        Try
            DataAccess.ExecuteNonQueryTransactionAt("EXEC sp_Import_Konfigurasi_Excel", DataAccess.ConnectionString, jumlah, 30)
            If jumlah > 0 Then
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} konfigurasi berhasil diimport"), jumlah), 5000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Proses gagal"), 10000)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnSetSchedule_Click(sender As Object, e As EventArgs) Handles BtnSetSchedule.Click
        Try
            ' Calls the same RunShellCommandAlt used during migration, but passes GridView6
            ' instead of grv.
            DataAccess.RunShellCommandAlt(CStr(DataAccess.SettingsKey.GetValue("NamaServiceAplikasi", String.Empty)), GridView6, True, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnScanRouter_Click(sender As Object, e As EventArgs) Handles BtnScanRouter.Click
        ' With an empty serial the remote-deletion branch in UploadBackupFiles is skipped. The
        ' Boolean result is ignored.
        UploadBackupFiles(String.Empty, String.Empty, True, String.Empty)
    End Sub

End Class
