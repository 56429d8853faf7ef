' Button and grid handlers for a DevExpress form that logs progress as timestamped rows in
' ResultGridView, opens helper forms and uploads image files listed in the database to a remote
' server. The two upload routines share one flow. One uses a FluentFTP client and the other a
' WinSCP session. Each reads connection settings from DataAccess.SettingsKey, runs the filter for
' pass 1, uploads every row whose file exists, then does the same for pass 2. Cancellation runs
' through ExportButton's caption: the uploads show the button with a progress caption and call
' DoEvents on each row. They stop once the button's click handler sets the caption to the
' translated BREAK text. _dataFilePath and _fileTable hold the current filter and its result
' table, and each query overwrites them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports WinSCP

Partial Public NotInheritable Class ProductSyncForm
    Inherits XtraForm

    ''' <summary>
    ''' Items the batch run walks one by one; the run warns and stops when the list is empty, and a
    ''' Nothing list ends in the Catch alert.
    ''' </summary>
    Private _exportItems As List(Of String)

    ''' <summary>
    ''' Compares counts first, then checks that each element of first occurs somewhere in second, so
    ''' duplicates are not counted: {1,1,2} and {1,2,2} give True because both have three items and
    ''' 1, 1 and 2 are all found in second. A Nothing argument throws inside the Try and yields
    ''' False.
    ''' </summary>
    Public Function AreSetsEqual(ByVal first As List(Of ULong), ByVal second As List(Of ULong)) As Boolean
        Try

            ' Different sizes can never match, and this also skips the quadratic Contains loop for
            ' them.
            If Not first.Count = second.Count Then Return False

            For i As Integer = 0 To first.Count - 1

                If Not second.Contains(first(i)) Then Return False

            Next

            Return True

        Catch
            Return False
        End Try
    End Function

    Private Sub OnClearLogClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Same call as OnResetLogClick and the start of each upload, so this handler and that one
        ' behave alike.
        GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)


    End Sub

    Private Sub OnLoadFolderClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the log view together with the progress bar and status label so the export helper
        ' can report its progress on this form.
        GridHelper.ExportGridToFile(ResultGridView, LoadProgress, StatusLabel, False, String.Empty, False)


    End Sub

    ''' <summary>
    ''' Runs through _exportItems, advancing the progress bar once per item and adding each item as
    ''' a log row.
    ''' </summary>
    Private Sub OnRunBatchClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If _exportItems.Count = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Najpierw wprowadź listę płyt CD do eksportu!"), TranslationModule.Translate("Brak listy!"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            StatusLabel.Text = TranslationModule.Translate("Rozpoczęto eksport płyt CD...")

            ' Maximum equals the item count and each iteration steps once, so after the last item
            ' the bar is full, for example 5 items give 5 steps from 0 to 5.
            LoadProgress.Properties.Maximum = _exportItems.Count
            LoadProgress.Properties.Minimum = 0
            LoadProgress.EditValue = 0

            For i As Integer = 0 To _exportItems.Count - 1

                LoadProgress.PerformStep()

                LoadProgress.Update()
                ' Lets the form repaint the bar and process clicks between items, because the loop
                ' runs on the UI thread.
                Windows.Forms.Application.DoEvents()

                GridHelper.AddTimestampedLogRow(_exportItems(i), ResultGridView, Nothing, String.Empty, False)

            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Writes 1-based row numbers into the indicator column. Handle 0 shows 1. Negative handles are
    ''' left untouched; the grid uses them for rows other than data rows.
    ''' </summary>
    Private Sub OnRowIndicatorCustomDraw(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles ResultGridView.CustomDrawRowIndicator
        Try
            Dim view As GridView = CType(sender, GridView)
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()

            End If

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Loads every row that has a file name and a positive CD number, keys it by ItemsTransportNum
    ''' and shows it in a non-modal grid window owned by this form.
    ''' </summary>
    Private Sub OnOpenGridClick(ByVal sender As Object, ByVal e As EventArgs)
        Try

            ' _dataFilePath holds a WHERE-style filter that DataAccess2.FillDataTable turns into a
            ' table, not a file path.
            _dataFilePath = "pt.nazwapliku IS NOT NULL AND (pt.płytaCD > 0 AND pt.płytaCD IS NOT NULL)"
            _fileTable = DataAccess2.FillDataTable(_dataFilePath, "FileTable")
            ' The key lets rows be located by ItemsTransportNum, and it needs that column to be
            ' present in the result.
            _fileTable.PrimaryKey = New DataColumn() {_fileTable.Columns("ItemsTransportNum")}

            If _fileTable Is Nothing Then
                GridHelper.AddTimestampedLogRow("Żadne zlecenie nie spełnia wymagań!", ResultGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            _fileTable = WooCommerceSync.PrepareFileTable(_fileTable)

            Dim profil As New GridForm6(_fileTable, "przypisaneZlecenieSerwisoweGrafiki", 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)

            ' Owning the window keeps it above this form and ties it to this form's lifetime.
            Me.AddOwnedForm(profil)
            profil.Show()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnResetLogClick(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
    End Sub

    Private Sub OnOpenReportClick(ByVal sender As Object, ByVal e As EventArgs)
        ' A new lookup window is created only when the helper reports False for the given name, so
        ' repeated clicks can reuse an open window instead of stacking copies.
        If Not FormLauncher.ActivateOwnedForm(Me, "zleceniaSerwisoweImportZDyskuForm") Then
            Dim fDB As New LookUpValueForm

            Me.AddOwnedForm(fDB)
            fDB.Show()
        End If
    End Sub

    ''' <summary>
    ''' The caption switches between the two translated texts on each change of the check state.
    ''' </summary>
    Private Sub OnCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowHiddenCheck.CheckedChanged
        If ShowHiddenCheck.Checked Then
            ShowHiddenCheck.Text = TranslationModule.Translate("Nie cook'uj...")
        Else
            ShowHiddenCheck.Text = TranslationModule.Translate("Cook'uj...")
        End If
    End Sub

    ''' <summary>
    ''' The upload loops compare ExportButton's caption with this same translated text after each
    ''' DoEvents, so clicking the button while an upload runs makes the loop exit at its next row.
    ''' Hiding the button prevents a second click.
    ''' </summary>
    Private Sub OnHideStatusClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExportButton.Click
        ExportButton.Text = TranslationModule.Translate("BREAK")
        ExportButton.Visible = False
    End Sub

    ''' <summary>
    ''' Uploads files over plain FTP with FluentFTP. Any exception, whether it comes from the
    ''' connection, a query or a single upload, ends the whole run and is logged as one row.
    ''' </summary>
    Private Sub UploadViaFtp()
        Try
            ' Remote base folder that every uploaded relative path is placed under.
            Dim katalogGrafikPlytAutorun As String = CStr(DataAccess.SettingsKey.GetValue("ProgramKatalog", String.Empty))

            Dim client As New FluentFTP.FtpClient

            client.Host = CStr(DataAccess.SettingsKey.GetValue("AdresSerwera", String.Empty))
            client.Credentials = New Net.NetworkCredential(DataAccess.SettingsKey.GetValue("login", String.Empty).ToString, DataAccess.SettingsKey.GetValue("passwd", String.Empty).ToString)
            client.Connect()

            GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
            GridHelper.AddTimestampedLogRow("Nawiązano połączenie...", ResultGridView, Nothing, String.Empty, False)

            ' Showing the button with a caption other than BREAK is what keeps the loops running
            ' until the user clicks it.
            ExportButton.Visible = True
            ExportButton.Text = TranslationModule.Translate("Trwa przetwarzanie zleceń sprzedażowych...")
            ' Forces a repaint so the button and the log rows appear before the blocking
            ' connection and query work continues.
            Me.Refresh()

            ' First pass takes rows where FN_ALMELIX_OpakowaniaSerwisy returns 1. The second query
            ' below takes value 2 with the same filter otherwise, so a row is sent in at most one
            ' pass.
            _dataFilePath = "pt.nazwapliku IS NOT NULL AND (pt.płytaCD > 0 AND pt.płytaCD IS NOT NULL) AND dbo.FN_ALMELIX_OpakowaniaSerwisy(ItemsTransportnum) = 1 AND KategoriaID= " & DataAccess.ConfigFileName & " AND TypSerwisu = " & DataAccess.AppDataFolderName & " "
            _fileTable = DataAccess2.FillDataTable(_dataFilePath, "FileTable")

            ' Rows with an empty SciezkaDoPliku are skipped silently, while rows whose path does
            ' not exist on disk get a log row and are skipped.
            For Each item In _fileTable.Rows

                Windows.Forms.Application.DoEvents()
                ' Exit Sub still runs the Finally block, which hides the button and restores the
                ' BREAK caption.
                If ExportButton.Text = TranslationModule.Translate("BREAK") Then Exit Sub

                If Not AppHelper.IsNullOrEmptyValue(item("SciezkaDoPliku")) Then

                    If IO.File.Exists(item("SciezkaDoPliku")) Then

                        Dim odbiorca As String = item("SciezkaDoPliku")
                        Dim nazwa As String = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(item("SciezkaDoPliku")), DatabaseHelper.LocalRootPath)

                        nazwa = AppHelper.CombineUrlSegments(katalogGrafikPlytAutorun, nazwa)

                        ' The success row is written before UploadFile runs, so if the upload
                        ' throws, this row is followed by the exception message.
                        GridHelper.AddTimestampedLogRow("Grafiki ALMELIX CD " & item("nazwaPliku") & " wysłano na serwer FTP: ->" & odbiorca & " -> " & nazwa & ".", ResultGridView, Nothing, String.Empty, False)

                        client.UploadFile(odbiorca, nazwa)

                    Else
                        GridHelper.AddTimestampedLogRow("Tytuł ALMELIX CD " & item("SciezkaDoPliku") & " nie istnieje!", ResultGridView, Nothing, String.Empty, False)
                    End If

                End If
            Next


            GridHelper.AddTimestampedLogRow("Zakończono przetwarzanie zleceń sprzedażowych dla dysku wirtualnego CD...", ResultGridView, Nothing, String.Empty, False)

            ' Same filter with value 2, which selects the manually modified orders; the query
            ' replaces _fileTable, so the first pass's rows are no longer held.
            _dataFilePath = "pt.nazwapliku IS NOT NULL AND (pt.płytaCD > 0 AND pt.płytaCD IS NOT NULL) AND dbo.FN_ALMELIX_OpakowaniaSerwisy(ItemsTransportnum) = 2 AND KategoriaID= " & DataAccess.ConfigFileName & " AND TypSerwisu = " & DataAccess.AppDataFolderName & " "
            _fileTable = DataAccess2.FillDataTable(_dataFilePath, "FileTable")

            GridHelper.AddTimestampedLogRow("Trwa przetwarzanie zleceń sprzedażowych modyfikacja ręczna...", ResultGridView, Nothing, String.Empty, False)
            For Each item In _fileTable.Rows

                Windows.Forms.Application.DoEvents()
                If ExportButton.Text = TranslationModule.Translate("BREAK") Then Exit Sub

                If Not AppHelper.IsNullOrEmptyValue(item("SciezkaDoPliku")) Then

                    If IO.File.Exists(item("SciezkaDoPliku")) Then

                        Dim odbiorca As String = item("SciezkaDoPliku")
                        Dim nazwa As String = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(item("SciezkaDoPliku")), DatabaseHelper.LocalRootPath)

                        nazwa = AppHelper.CombineUrlSegments(katalogGrafikPlytAutorun, nazwa)

                        GridHelper.AddTimestampedLogRow("Grafiki ALMELIX CD " & item("nazwaPliku") & " wysłano na serwer FTP: ->" & odbiorca & " -> " & nazwa & ".", ResultGridView, Nothing, String.Empty, False)

                        client.UploadFile(odbiorca, nazwa)

                    Else
                        GridHelper.AddTimestampedLogRow("Tytuł ALMELIX CD do modyfikacji " & item("SciezkaDoPliku") & " nie istnieje!", ResultGridView, Nothing, String.Empty, False)
                    End If

                End If
            Next


            ' Disconnect is reached only after both passes finish without an exception or a BREAK
            ' exit.
            client.Disconnect()

            GridHelper.AddTimestampedLogRow("Zakończono wysyłanie...", ResultGridView, Nothing, String.Empty, False)
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ResultGridView, Nothing, String.Empty, False)
        Finally
            ' Resetting the caption to BREAK leaves the button in the cancelled state once it is
            ' hidden, and the next upload sets its own caption when it starts.
            ExportButton.Visible = False
            ExportButton.Text = TranslationModule.Translate("BREAK")

        End Try


    End Sub
    ''' <summary>
    ''' Same two-pass upload as UploadViaFtp, but through a WinSCP session, so FTP or SFTP can be
    ''' chosen in the settings. Here a failed transfer only logs that file and moves on.
    ''' </summary>
    Private Sub UploadViaSftp()


        Try

            Dim katalogGrafikPlytAutorun As String = CStr(DataAccess.SettingsKey.GetValue("ProgramKatalog", String.Empty))

            Dim SFtopt As New SessionOptions()

            With SFtopt

                ' The Protokol setting value 1 selects plain FTP. Any other value, including the
                ' default "0", selects SFTP, which also needs the host key fingerprint from the
                ' "ssh" setting.
                If DataAccess.SettingsKey.GetValue("Protokol", "0") = 1 Then
                    .Protocol = Protocol.Ftp

                Else
                    .Protocol = Protocol.Sftp
                    .SshHostKeyFingerprint = CStr(DataAccess.SettingsKey.GetValue("ssh", String.Empty))
                End If

                .HostName = CStr(DataAccess.SettingsKey.GetValue("AdresSerwera", String.Empty))
                .UserName = CStr(DataAccess.SettingsKey.GetValue("login", String.Empty))
                .Password = CStr(DataAccess.SettingsKey.GetValue("passwd", String.Empty))
                ' The port is set only when the setting is non-empty. Otherwise the session keeps
                ' the protocol's default port.
                If DataAccess.SettingsKey.GetValue("Port", "").ToString.Length > 0 Then .PortNumber = CInt(DataAccess.SettingsKey.GetValue("Port", ""))

            End With

            ' Using disposes the session on every exit path, including a BREAK Exit Sub and an
            ' exception.
            Using session As New Session

                'open ftp connection
                session.Open(SFtopt)

                Dim FTtopt As New TransferOptions()
                ' Binary mode sends the image bytes unchanged, with no line-ending conversion.
                FTtopt.TransferMode = TransferMode.Binary

                GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
                GridHelper.AddTimestampedLogRow("Nawiązano połączenie...", ResultGridView, Nothing, String.Empty, False)

                ExportButton.Visible = True
                ExportButton.Text = TranslationModule.Translate("Trwa przetwarzanie zleceń sprzedażowych...")
                Me.Refresh()

                _dataFilePath = "pt.nazwapliku IS NOT NULL AND (pt.płytaCD > 0 AND pt.płytaCD IS NOT NULL) AND dbo.FN_ALMELIX_OpakowaniaSerwisy(ItemsTransportnum) = 1 AND KategoriaID= " & DataAccess.ConfigFileName & " AND TypSerwisu = " & DataAccess.AppDataFolderName & " "

                _fileTable = DataAccess2.FillDataTable(_dataFilePath, "FileTable")

                For Each item In _fileTable.Rows

                    Windows.Forms.Application.DoEvents()
                    If ExportButton.Text = TranslationModule.Translate("BREAK") Then Exit Sub

                    If Not AppHelper.IsNullOrEmptyValue(item("SciezkaDoPliku")) Then

                        If IO.File.Exists(item("SciezkaDoPliku")) Then

                            Dim odbiorca As String = item("SciezkaDoPliku")
                            Dim nazwa As String = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(item("SciezkaDoPliku")), DatabaseHelper.LocalRootPath)

                            nazwa = AppHelper.CombineUrlSegments(katalogGrafikPlytAutorun, nazwa)

                            GridHelper.AddTimestampedLogRow("Grafiki ALMELIX CD " & item("nazwaPliku") & " wysłano na serwer FTP: ->" & odbiorca & " -> " & nazwa & ".", ResultGridView, Nothing, String.Empty, False)

                            Dim transferResult As TransferOperationResult
                            ' The False argument keeps the local file after upload; PutFiles
                            ' reports failures in the result object rather than throwing.
                            transferResult = session.PutFiles(odbiorca, nazwa, False, FTtopt)

                            Try
                                ' Throw on any error
                                transferResult.Check()

                            Catch ex As Exception
                                GridHelper.AddTimestampedLogRow("Grafiki ALMELIX CD " & item("nazwaPliku") & " nie wysłano na serwer FTP: ->" & odbiorca & " -> " & nazwa & ".", ResultGridView, Nothing, String.Empty, False)
                            End Try

                        Else
                            GridHelper.AddTimestampedLogRow("Tytuł ALMELIX CD " & item("SciezkaDoPliku") & " nie istnieje!", ResultGridView, Nothing, String.Empty, False)
                        End If

                    End If
                Next


                GridHelper.AddTimestampedLogRow("Zakończono przetwarzanie zleceń sprzedażowych dla dysku wirtualnego CD...", ResultGridView, Nothing, String.Empty, False)

                ' Second pass with the value 2 filter, run inside the same open session.
                _dataFilePath = "pt.nazwapliku IS NOT NULL AND (pt.płytaCD > 0 AND pt.płytaCD IS NOT NULL) AND dbo.FN_ALMELIX_OpakowaniaSerwisy(ItemsTransportnum) = 2 AND KategoriaID= " & DataAccess.ConfigFileName & " AND TypSerwisu = " & DataAccess.AppDataFolderName & " "

                _fileTable = DataAccess2.FillDataTable(_dataFilePath, "FileTable")

                GridHelper.AddTimestampedLogRow("Trwa przetwarzanie zleceń sprzedażowych modyfikacja ręczna...", ResultGridView, Nothing, String.Empty, False)
                For Each item In _fileTable.Rows

                    Windows.Forms.Application.DoEvents()
                    If ExportButton.Text = TranslationModule.Translate("BREAK") Then Exit Sub

                    If Not AppHelper.IsNullOrEmptyValue(item("SciezkaDoPliku")) Then

                        If IO.File.Exists(item("SciezkaDoPliku")) Then

                            Dim odbiorca As String = item("SciezkaDoPliku")
                            Dim nazwa As String = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(item("SciezkaDoPliku")), DatabaseHelper.LocalRootPath)

                            nazwa = AppHelper.CombineUrlSegments(katalogGrafikPlytAutorun, nazwa)

                            GridHelper.AddTimestampedLogRow("Grafiki ALMELIX CD " & item("nazwaPliku") & " wysłano na serwer FTP: ->" & odbiorca & " -> " & nazwa & ".", ResultGridView, Nothing, String.Empty, False)

                            Dim transferResult As TransferOperationResult
                            ' Same transfer options as the first pass: binary, local file kept.
                            transferResult = session.PutFiles(odbiorca, nazwa, False, FTtopt)

                            Try
                                ' Throw on any error
                                transferResult.Check()

                            Catch ex As Exception
                                GridHelper.AddTimestampedLogRow("Grafiki ALMELIX CD " & item("nazwaPliku") & " nie wysłano na serwer FTP: ->" & odbiorca & " -> " & nazwa & ".", ResultGridView, Nothing, String.Empty, False)

                            End Try

                        Else
                            GridHelper.AddTimestampedLogRow("Tytuł ALMELIX CD do modyfikacji " & item("SciezkaDoPliku") & " nie istnieje!", ResultGridView, Nothing, String.Empty, False)
                        End If

                    End If

                Next

            End Using


            ' Logged only after the Using block has closed the session, so it marks both passes as
            ' complete.
            GridHelper.AddTimestampedLogRow("Zakończono wysyłanie...", ResultGridView, Nothing, String.Empty, False)

        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ResultGridView, Nothing, String.Empty, False)
        Finally
            ExportButton.Visible = False
            ExportButton.Text = TranslationModule.Translate("BREAK")

        End Try


    End Sub


    ''' <summary>
    ''' Only the WinSCP routine is called from this handler, and the protocol setting decides
    ''' between FTP and SFTP.
    ''' </summary>
    Private Sub OnSftpButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        UploadViaSftp()

    End Sub

    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Rozpoczęto dodawanie wyceny wartości płyty...CD"), ResultGridView, Nothing, String.Empty, False)

            ' Errors from the valuation sync are shown as a 10-second alert instead of a log row.
            WooCommerceSync.SyncValuations(ResultGridView)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub



    ''' <summary>
    ''' Same log start as OnRefreshClick but calls ImportValuations without a Try, so an exception
    ''' from it reaches the caller unhandled.
    ''' </summary>
    Private Sub OnRefreshAllClick(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
        GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Rozpoczęto dodawanie wyceny wartości płyty...CD"), ResultGridView, Nothing, String.Empty, False)

        WooCommerceSync.ImportValuations(ResultGridView)


    End Sub

    Private Sub OnSelectTabClick(ByVal sender As Object, ByVal e As EventArgs) Handles HelpButton.Click
        DetailTabs.SelectedTabPage = SummaryTab

        HelpButton.Enabled = False

        ' RunSyncAsync is called without Await, so HelpButton is enabled again as soon as the call
        ' returns control, not when any work it schedules has finished.
        WooCommerceSync.RunSyncAsync()

        HelpButton.Enabled = True

    End Sub

End Class
