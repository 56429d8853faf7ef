' Shows and logs the records that match an incoming caller's phone number, as a column of check
' buttons. Load reads an XML settings file, copies the port and parser settings into
' FormLauncher's shared fields, and then StartSerialPort opens the port on
' MainMenuHelper.CallerIdentifier. Each CallerDataReceived event fills the CallerId_* fields and
' runs SearchCaller. SearchCaller scans five tables for the digits, adds one button per match and
' writes a row to AramaKayitlari for each. Worker-thread work reaches the UI through parameterless
' delegates that read single handoff fields (Title2, checkButton_MessageHistory,
' AlertControl1/AlertInfo1), so each field must be set just before its Invoke-based helper runs.
' The menu and button handlers act on the one checked button, choosing the action from its Name
' prefix.
Imports System.IO
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Lists the stored entries that match an incoming caller's number as check buttons and logs each
''' call. The form registers itself in ServiceRegistry while open.
''' </summary>
Public NotInheritable Class CallerIdForm
    Inherits XtraForm

    ''' <summary>
    ''' Start time of the current SearchCaller run; the Finally block subtracts it to get
    ''' processtime, which is shown in the host's elapsed-time bar item.
    ''' </summary>
    Dim oidate As Date
    Dim processtime As TimeSpan

    ''' <summary>
    ''' Layout, font and colour values read by LoadSettings. Matched records, contacts, notes and
    ''' unknown callers use the First, Second, Third and Fourth sets in SearchCaller. A colour is a
    ''' colour name for Color.FromName, and an empty value or "Otomatik" leaves the default.
    ''' </summary>
    Public ButtonWidth As Integer
    Public ButtonHeight As Integer
    Public FirstFontSize As Integer
    Public SecondFontSize As Integer
    Public ThirdFontSize As Integer
    Public FourthFontSize As Integer
    Public ConfigFontSize As Integer
    Public PrimaryForeColor As String
    Public PrimaryBackColor As String
    Public PrimaryBackColor2 As String
    Public SecondaryForeColor As String
    Public SecondaryBackColor As String
    Public SecondaryBackColor2 As String
    Public ThirdForeColor As String
    Public ThirdBackColor As String
    Public ThirdBackColor2 As String
    Public FourthForeColor As String
    Public FourthBackColor As String
    Public FourthBackColor2 As String
    Private spareText As String
    ''' <summary>
    ''' Integer from the ImageLocation setting, cast to DevExpress ImageLocation for every button
    ''' that gets an image.
    ''' </summary>
    Private buttonImagePosition As Integer
    Public PrimaryBold As Boolean
    Public SecondaryBold As Boolean
    Public ThirdBold As Boolean
    Public FourthBold As Boolean
    Private firstImageFile As String
    Private secondImageFile As String
    Private thirdImageFile As String
    Private fourthImageFile As String
    ''' <summary>
    ''' Font size and display time for the alert raised by NotifyIfMinimized; a delay of 0 makes
    ''' ShowAlertCore show nothing.
    ''' </summary>
    Private alertFontSize As Integer
    Private alertDelay As Integer

    ''' <summary>
    ''' HandleCallerDataReceived fills these from the last received call and SearchCaller copies
    ''' them into every AramaKayitlari row. They keep their values between calls, so a manual search
    ''' through ApplyFilterButton also logs, with the last caller's data, once a call has been
    ''' received.
    ''' </summary>
    Private CallerId_DateText As String
    Private CallerId_TimeText As String
    Private CallerId_ToNumber As String
    Private CallerId_FromNumber As String
    ''' <summary>
    ''' Alert text for the latest match; each new match overwrites it, and NotifyIfMinimized reads
    ''' it right away.
    ''' </summary>
    Private Title2 As String
    ''' <summary>
    ''' Handoff slot: AddEntryButton stores the new button here and AddPendingButton, possibly on
    ''' the UI thread through Invoke, adds it to the panel.
    ''' </summary>
    Private checkButton_MessageHistory As DevExpress.XtraEditors.CheckButton
    ''' <summary>
    ''' Handoff slots filled by ShowAlertCore and consumed by ShowPendingAlert; they hold only the
    ''' most recent alert.
    ''' </summary>
    Private AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Private AlertInfo1 As DevExpress.XtraBars.Alerter.AlertInfo

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Undoes what Load and StartSerialPort set up: it closes the port, detaches the call handler,
    ''' saves the window bounds and clears the registry entry.
    ''' </summary>
    Private Sub CallerIdForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' All four steps share one Try, so they run in this order and the first exception ends the
        ' sequence without any message.
        Try
            MainMenuHelper.CallerIdentifier.CloseSerialPort()
            RemoveHandler MainMenuHelper.CallerIdentifier.CallerDataReceived, AddressOf HandleCallerDataReceived
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetCallerIdForm(Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Checks the licence, restores the window bounds, registers the form and reads the settings.
    ''' The Finally block translates the form and starts the serial port even after an exception, so
    ''' the port starts with the FormLauncher values that LoadSettings has written.
    ''' </summary>
    Private Sub CallerIdForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If the feature check fails, the splash screen is closed before the error box so that
            ' the box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(163, "1001") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Lisans Bilgisinde Geçersiz Sürüm") & 163 & " - " & AppHelper.AppInfo,
                                    TranslationModule.Translate("Uyarı"),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The numbers are passed to FormLauncher.RestoreFormBounds, whose use of them is not
            ' shown here.
            FormLauncher.RestoreFormBounds(Me, 665, 330)

            If MainMenuHelper.SentinelValue = 784512 Then
                If FormLauncher.CodeChars(5) = "1001" Then
                    XtraMessageBox.Show(TranslationModule.Translate("Eposta Lisansınız Uygun Değil.Demo Modundasınız.."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK,
                                                   MessageBoxIcon.Warning)
                    Me.Close()
                End If
            End If
            ' Registering before LoadSettings lets other forms find this one through
            ' ServiceRegistry while the settings are still being read.
            ServiceRegistry.SetCallerIdForm(Me)
            LoadSettings()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            StartSerialPort()
        End Try
    End Sub

    ''' <summary>
    ''' Subscribes to caller data and opens the configured port if it is closed. An already open
    ''' port keeps its current settings and only gets an info alert.
    ''' </summary>
    Public Sub StartSerialPort()

        Try
            ' The handler is attached before the port check, so it stays subscribed even when no
            ' port is configured. FormClosed removes it.
            AddHandler MainMenuHelper.CallerIdentifier.CallerDataReceived, AddressOf HandleCallerDataReceived
            ' PrintTemplate holds the ComPort value copied in by LoadSettings; when it is empty,
            ' no port is opened.
            If FormLauncher.PrintTemplate.Length = 0 Then
                ShowErrorAlert(TranslationModule.Translate("Com Port Sistem Tarafından Belirlenmemiş."), 10000)
                Exit Sub
            End If

            If Not MainMenuHelper.CallerIdentifier.SerialPort.IsOpen Then
                MainMenuHelper.CallerIdentifier.SerialPort.PortName = FormLauncher.PrintTemplate
                MainMenuHelper.CallerIdentifier.RaiseEventOnlyIsOkCallData = True
                ' Each identifier is overwritten only when its setting is non-empty, so an empty
                ' XML element leaves the CallerIdentifier's existing value in place.
                If FormLauncher.LastError.Length > 0 Then
                    MainMenuHelper.CallerIdentifier.DateIdentifier = FormLauncher.LastError
                End If
                If FormLauncher.ReportTitle.Length > 0 Then
                    MainMenuHelper.CallerIdentifier.TimeIdentifier = FormLauncher.ReportTitle
                End If
                If FormLauncher.ExportFolder.Length > 0 Then
                    MainMenuHelper.CallerIdentifier.FromIdentifier = FormLauncher.ExportFolder
                End If
                If FormLauncher.BackupPath.Length > 0 Then
                    MainMenuHelper.CallerIdentifier.ToIdentifier = FormLauncher.BackupPath
                End If
                If FormLauncher.LogPath.Length > 0 Then
                    MainMenuHelper.CallerIdentifier.ModemPrepareCommand = FormLauncher.LogPath
                End If
                ' This runs only after the port name and parser settings are set, because they are
                ' assigned before the port opens.
                MainMenuHelper.CallerIdentifier.OpenSerialPort()
                ShowInfoAlert(String.Format(TranslationModule.Translate("Arayan Numara Tarama Servisi Aktif Hale Getirildi Cihaz Port : {0}"), MainMenuHelper.CallerIdentifier.SerialPort.PortName), 5000)
            Else
                ShowInfoAlert(String.Format(TranslationModule.Translate("Arayan Numara Tarama Servisi Aktif Zaten Cihaz Aktif"), MainMenuHelper.CallerIdentifier.SerialPort.PortName), 5000)
            End If
        Catch ex As Exception
            ShowErrorAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the form back from minimized and into focus. When called from the serial-data thread
    ''' it re-invokes itself on the UI thread, and Invoke blocks until that finishes.
    ''' </summary>
    Private Sub RestoreWindow()
        If Me.InvokeRequired Then
            Dim d As New RestoreWindowDelegate(AddressOf RestoreWindow)
            Me.Invoke(d)
        Else
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
            Me.Select()
        End If
    End Sub

    ''' <summary>
    ''' Sets the caption from Title2 on the UI thread, using the same self-invoke pattern.
    ''' </summary>
    Private Sub UpdateTitle()
        If Me.InvokeRequired Then
            Dim d As New UpdateTitleDelegate(AddressOf UpdateTitle)
            Me.Invoke(d)
        Else
            Me.Text = Title2
        End If
    End Sub

    ''' <summary>
    ''' Adds the button waiting in checkButton_MessageHistory to the panel on the panel's thread.
    ''' Child index 0 puts the newest button first in the flow.
    ''' </summary>
    Private Sub AddPendingButton()
        If GetEntryPanel.InvokeRequired Then
            Dim d As New AddButtonDelegate(AddressOf AddPendingButton)
            GetEntryPanel.Invoke(d)
        Else
            GetEntryPanel.Controls.Add(checkButton_MessageHistory)
            GetEntryPanel.Controls.SetChildIndex(checkButton_MessageHistory, 0)
        End If
    End Sub

    ''' <summary>
    ''' Runs for each caller-data event: it restores the window, captures the call fields, puts the
    ''' number in plugininput and searches it.
    ''' </summary>
    Public Sub HandleCallerDataReceived(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The handler detaches itself while it works and reattaches in Finally, so another
            ' CallerDataReceived raised during the search does not run this handler again.
            RemoveHandler MainMenuHelper.CallerIdentifier.CallerDataReceived, AddressOf HandleCallerDataReceived
            RestoreWindow()
            CallerId_FromNumber = MainMenuHelper.CallerIdentifier.CallerData.CallFrom
            CallerId_ToNumber = MainMenuHelper.CallerIdentifier.CallerData.CallTo
            ' CallDate text is read as two-digit month then day, with the current year in front.
            ' For example, CallDate text 1207 gives "<current year>-12-07". Text shorter than four
            ' characters throws, which leads to an error alert and no search.
            CallerId_DateText = Now.Year & "-" & MainMenuHelper.CallerIdentifier.CallerData.CallDate.ToString().Substring(0, 2) & "-" & MainMenuHelper.CallerIdentifier.CallerData.CallDate.ToString().Substring(2, 2)
            ' CallTime text 0930 becomes "09:30", using the first two and next two characters.
            CallerId_TimeText = MainMenuHelper.CallerIdentifier.CallerData.CallTime.ToString().Substring(0, 2) & ":" & MainMenuHelper.CallerIdentifier.CallerData.CallTime.ToString().Substring(2, 2)
            ' plugininput now holds the caller number. SearchCaller uses that text in button
            ' labels and alert texts, while it matches on CallerId_FromNumber.
            MainMenuHelper.CallerIdentifier.SetTextToControl(MainMenuHelper.CallerIdentifier.CallerData.CallFrom, plugininput, False)
            SearchCaller(CallerId_FromNumber)
        Catch ex As Exception
            ShowErrorAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs after both success and failure, so a bad record never leaves the form
            ' unsubscribed.
            AddHandler MainMenuHelper.CallerIdentifier.CallerDataReceived, AddressOf HandleCallerDataReceived
        End Try
    End Sub

    ''' <summary>
    ''' Reads the XML whose path is stored under CallerIdSettingsFile into the appearance fields and
    ''' the FormLauncher port fields. If the file is missing, the user can pick another one, and
    ''' cancelling leaves everything unchanged.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            ' An empty stored path fails File.Exists and leads to the file-picker path.
            Dim settingsFile As String = CStr(DataAccess.SettingsKey.GetValue("CallerIdSettingsFile", String.Empty))
            If Not File.Exists(settingsFile) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Ayar Dosyası Bulunamadı : {0}"), settingsFile), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                settingsFile = AppHelper.ShowOpenFileDialog("Xml Dosyası|*.xml", String.Empty)
            End If
            ' The Length check skips loading when the dialog returned no file.
            If settingsFile.Length > 0 Then
                Dim root As XElement = XDocument.Load(settingsFile).Root
                ' Elements are read in this order with Integer.Parse and Boolean.Parse. A missing
                ' element or malformed value throws to the outer Catch, so the fields before it
                ' are set and the rest keep their previous values.
                ButtonWidth = Integer.Parse(root.Element("ButtonWidth").Value)
                ButtonHeight = Integer.Parse(root.Element("ButtonHeight").Value)
                buttonImagePosition = AppHelper.ParseIntOrDefault(root.Element("ImageLocation").Value)
                FirstFontSize = Integer.Parse(root.Element("FirstFontSize").Value)
                PrimaryForeColor = root.Element("FirstForeColor").Value
                PrimaryBackColor = root.Element("FirstBackColor").Value
                PrimaryBackColor2 = root.Element("FirstBackColor2").Value
                PrimaryBold = Boolean.Parse(root.Element("FirstBold").Value)
                SecondFontSize = Integer.Parse(root.Element("SecondFontSize").Value)
                SecondaryForeColor = root.Element("SecondForeColor").Value
                SecondaryBackColor = root.Element("SecondBackColor").Value
                SecondaryBackColor2 = root.Element("SecondBackColor2").Value
                SecondaryBold = Boolean.Parse(root.Element("SecondBold").Value)
                ThirdFontSize = Integer.Parse(root.Element("ThirdFontSize").Value)
                ThirdForeColor = root.Element("ThirdForeColor").Value
                ThirdBackColor = root.Element("ThirdBackColor").Value
                ThirdBackColor2 = root.Element("ThirdBackColor2").Value
                ThirdBold = Boolean.Parse(root.Element("ThirdBold").Value)
                FourthFontSize = Integer.Parse(root.Element("FourthFontSize").Value)
                FourthForeColor = root.Element("FourthForeColor").Value
                FourthBackColor = root.Element("FourthBackColor").Value
                FourthBackColor2 = root.Element("FourthBackColor2").Value
                FourthBold = Boolean.Parse(root.Element("FourthBold").Value)
                firstImageFile = root.Element("FirstImage").Value
                secondImageFile = root.Element("SecondImage").Value
                thirdImageFile = root.Element("ThirdImage").Value
                fourthImageFile = root.Element("FourthImage").Value
                ' ConfigFontSize has its own Try, so a missing element only raises an alert and
                ' the remaining settings still load.
                Try
                    ConfigFontSize = AppHelper.ParseIntOrDefault(root.Element("ConfigFontSize").Value)
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                End Try
                ' These shared FormLauncher fields are what StartSerialPort reads: the port name,
                ' then the date, time, from and to identifiers, and the modem prepare command.
                FormLauncher.PrintTemplate = root.Element("ComPort").Value
                FormLauncher.LastError = root.Element("DateIdentifier").Value
                FormLauncher.ReportTitle = root.Element("TimeIdentifier").Value
                FormLauncher.ExportFolder = root.Element("FromIdentifier").Value
                FormLauncher.BackupPath = root.Element("ToIdentifier").Value
                FormLauncher.LogPath = root.Element("ModemPrepareCommand").Value
                FormLauncher.ShowWarnings = Boolean.Parse(root.Element("ShowWarnings").Value)
                alertFontSize = Integer.Parse(root.Element("AlertFontSize").Value)
                alertDelay = Integer.Parse(root.Element("AlertDelay").Value)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows Title2 as an alert only while the form is minimized. It is called once for each match,
    ''' so a minimized form gets one alert per matching row.
    ''' </summary>
    Private Sub NotifyIfMinimized()
        If Me.InvokeRequired Then
            Dim d As New NotifyDelegate(AddressOf NotifyIfMinimized)
            Me.Invoke(d)
        ElseIf Me.WindowState = FormWindowState.Minimized Then
            ShowAlertWithDelay(Title2, alertDelay, alertFontSize)
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text stays inside the quoted SQL literal it is placed in.
    ''' Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Finds every stored record, contact and note whose phone field contains phoneNumber's digits.
    ''' It adds a button for each and logs the call once per match, or adds one unknown-caller
    ''' button and one log row when nothing matches.
    ''' </summary>
    Private Sub SearchCaller(ByVal phoneNumber As String)
        ' The wait form is closed in both the Catch and the Finally block, so it never stays up
        ' after the search.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Dim sql As String
        Dim reader As OleDbDataReader = Nothing
        Dim found As Boolean
        Dim index As Integer
        Dim noteIds As List(Of Integer)
        Dim firstTable As DataTable = Nothing
        Dim secondTable As DataTable = Nothing
        Dim thirdTable As DataTable = Nothing
        Dim fourthTable As DataTable = Nothing
        Dim noteTable As DataTable = Nothing
        Dim recordIds As List(Of Integer), contactIds As List(Of Integer)
        Try
            oidate = Now
            recordIds = New List(Of Integer)
            noteIds = New List(Of Integer)
            Dim noteTitles As New List(Of String)
            contactIds = New List(Of Integer)

            ' Each table is loaded in full and filtered in memory with HasEque, because stored
            ' numbers may contain spaces or punctuation that a SQL comparison would not strip.
            sql = "SELECT ID, Telefon FROM Cariler"
            firstTable = DataAccess2.FillDataTable(sql, "Tablo")
            firstTable.PrimaryKey = New DataColumn() {firstTable.Columns("ID")}
            For Each row As DataRow In firstTable.Rows
                found = HasEque(phoneNumber, Convert.ToString(row("Telefon")))
                If found Then recordIds.Add(CInt(row("ID")))
            Next

            ' A matching contact person adds its CariID to recordIds, so the caller is shown as
            ' the parent record. If the record's own phone also matched, the id appears twice, but
            ' the IN query below still returns that record once.
            sql = "SELECT ID, CariID, CepTelefonu FROM CariYetkililer"
            secondTable = DataAccess2.FillDataTable(sql, "Tablo")
            secondTable.PrimaryKey = New DataColumn() {secondTable.Columns("ID")}
            For Each row As DataRow In secondTable.Rows
                found = HasEque(phoneNumber, Convert.ToString(row("CepTelefonu")))
                If found Then recordIds.Add(CInt(row("CariID")))
            Next
            Try
                firstTable.Dispose()
                secondTable.Dispose()
            Catch
            End Try

            ' People match either on Kisiler.Telefon or on any row in KisiTelefonlari, and both
            ' add to contactIds.
            sql = "SELECT ID, Telefon FROM Kisiler"
            thirdTable = DataAccess2.FillDataTable(sql, "Tablo")
            thirdTable.PrimaryKey = New DataColumn() {thirdTable.Columns("ID")}
            For Each row As DataRow In thirdTable.Rows
                found = HasEque(phoneNumber, Convert.ToString(row("Telefon")))
                If found Then contactIds.Add(CInt(row("ID")))
            Next

            sql = "SELECT ID, KisiID, CepTelefonu FROM KisiTelefonlari"
            fourthTable = DataAccess2.FillDataTable(sql, "Tablo")
            fourthTable.PrimaryKey = New DataColumn() {fourthTable.Columns("ID")}
            For Each row As DataRow In fourthTable.Rows
                found = HasEque(phoneNumber, Convert.ToString(row("CepTelefonu")))
                If found Then contactIds.Add(CInt(row("KisiID")))
            Next
            Try
                thirdTable.Dispose()
                fourthTable.Dispose()
            Catch
            End Try

            ' Notes keep their title here because no second query is made for them; the index i in
            ' noteIds and noteTitles refers to the same note.
            sql = "SELECT ID, NotNumara, NotBaslik FROM Notlar"
            noteTable = DataAccess2.FillDataTable(sql, "Tablo")
            noteTable.PrimaryKey = New DataColumn() {noteTable.Columns("ID")}
            For Each row As DataRow In noteTable.Rows
                found = HasEque(phoneNumber, Convert.ToString(row("NotNumara")))
                If found Then
                    noteIds.Add(CInt(row("ID")))
                    noteTitles.Add(CStr(row("NotBaslik")))
                End If
            Next
            Try
                noteTable.Dispose()
            Catch
            End Try

            Dim code As String
            If recordIds.Count > 0 Then
                ' The matched ids are joined with commas into the IN list, so three matches 4, 9
                ' and 4 turn into an IN list over those ids.
                code = GridHelper.JoinIntegerList(recordIds, ",", True)
                sql = "SELECT ID, Unvan FROM Cariler WHERE ID IN (" & code & ")"
                reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
                ' Each returned record produces one button, one possible alert and one
                ' AramaKayitlari row that carries its ID in CariID.
                If reader.HasRows Then
                    While reader.Read()
                        ' The prefix taken from the "Mesaj" translation, followed by the ID, forms
                        ' the button Name. OpenButton_Click looks for that same translated prefix
                        ' to open ItemEditForm with the Tag ID.
                        Title2 = String.Format(TranslationModule.Translate("Arayan Kayıt : {0} - {1}"), plugininput.Text, reader("Unvan"))
                        NotifyIfMinimized()
                        AddEntryButton(GetEntryPanel, CStr(TranslationModule.Translate("Mesaj") & reader("ID")), CStr(reader("Unvan") & " - " & plugininput.Text), CStr(reader("ID")), FirstFontSize, ButtonWidth, ButtonHeight, AddressOf EntryButton_CheckedChanged, PrimaryBold, PrimaryForeColor, PrimaryBackColor, PrimaryBackColor2, firstImageFile, buttonImagePosition, Nothing, GetMainMenu)
                        ' A call row is written only when a caller number exists. A manual search
                        ' before any call has a Nothing number, so it adds buttons but logs
                        ' nothing.
                        If CallerId_FromNumber IsNot Nothing Then
                            If CallerId_FromNumber.Length > 0 Then
                                sql = CStr("INSERT INTO AramaKayitlari (Tarih, Saat, Arayan, Aranan, CariID) VALUES ('" & EscapeSql(CallerId_DateText) & "', '" & EscapeSql(CallerId_TimeText) & "', '" & EscapeSql(CallerId_FromNumber) & "', '" & EscapeSql(CallerId_ToNumber) & "', " & reader("ID") & ")")
                                DataAccess2.ExecuteNonQueryWithProgress(sql, String.Empty, 0, 30)
                            End If
                        End If
                    End While
                End If
                reader.Close()
                reader = Nothing
            End If

            Dim contactCode As String
            ' Same flow for people: the Name uses the translated "Soru" prefix, the log goes to
            ' KisiID, and OpenButton_Click opens RecordDetailForm2.
            If contactIds.Count > 0 Then
                contactCode = GridHelper.JoinIntegerList(contactIds, ",", True)
                sql = "SELECT ID, Unvan FROM Kisiler WHERE ID IN (" & contactCode & ")"
                reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
                If reader.HasRows Then
                    While reader.Read()
                        Title2 = String.Format(TranslationModule.Translate("Arayan Kişi : {0} - {1}"), plugininput.Text, reader("Unvan"))
                        NotifyIfMinimized()
                        AddEntryButton(GetEntryPanel, CStr(TranslationModule.Translate("Soru") & reader("ID")), CStr(reader("Unvan") & " - " & plugininput.Text), CStr(reader("ID")), SecondFontSize, ButtonWidth, ButtonHeight, AddressOf EntryButton_CheckedChanged, SecondaryBold, SecondaryForeColor, SecondaryBackColor, SecondaryBackColor2, secondImageFile, buttonImagePosition, Nothing, GetMainMenu)
                        If CallerId_FromNumber IsNot Nothing Then
                            If CallerId_FromNumber.Length > 0 Then
                                sql = CStr("INSERT INTO AramaKayitlari (Tarih, Saat, Arayan, Aranan, KisiID) VALUES ('" & EscapeSql(CallerId_DateText) & "', '" & EscapeSql(CallerId_TimeText) & "', '" & EscapeSql(CallerId_FromNumber) & "', '" & EscapeSql(CallerId_ToNumber) & "', " & reader("ID") & ")")
                                DataAccess2.ExecuteNonQueryWithProgress(sql, String.Empty, 0, 30)
                            End If
                        End If
                    End While
                End If
                reader.Close()
                reader = Nothing
            End If

            ' Notes use the literal "dX+" Name prefix and the Third appearance set, and they are
            ' logged with NotID.
            For index = 0 To noteIds.Count - 1
                Title2 = String.Format(TranslationModule.Translate("Arayan Not Kaydı : {0} - {1}"), plugininput.Text, noteTitles(index))
                NotifyIfMinimized()
                AddEntryButton(GetEntryPanel, "dX+" & CStr(noteIds(index)), noteTitles(index) & " - " & plugininput.Text, CStr(noteIds(index)), ThirdFontSize, ButtonWidth, ButtonHeight, AddressOf EntryButton_CheckedChanged, ThirdBold, ThirdForeColor, ThirdBackColor, ThirdBackColor2, thirdImageFile, buttonImagePosition, Nothing, GetMainMenu)
                If CallerId_FromNumber IsNot Nothing Then
                    If CallerId_FromNumber.Length > 0 Then
                        sql = "INSERT INTO AramaKayitlari (Tarih, Saat, Arayan, Aranan, NotID) VALUES ('" & EscapeSql(CallerId_DateText) & "', '" & EscapeSql(CallerId_TimeText) & "', '" & EscapeSql(CallerId_FromNumber) & "', '" & EscapeSql(CallerId_ToNumber) & "', " & CStr(noteIds(index)) & ")"
                        DataAccess2.ExecuteNonQueryWithProgress(sql, String.Empty, 0, 30)
                    End If
                End If
            Next

            ' Only when all three lists are empty is the caller treated as unknown.
            If recordIds.Count = 0 And noteIds.Count = 0 And contactIds.Count = 0 Then
                Title2 = String.Format(TranslationModule.Translate("Kayıtsız Arayan : {0}"), plugininput.Text)
                NotifyIfMinimized()
                ' Adding the panel's control count to "cX+" gives each unknown-caller button a
                ' different Name. Its Tag is the number itself rather than an id, and it gets
                ' GetCheckMenu instead of GetMainMenu.
                AddEntryButton(GetEntryPanel, "cX+" & CStr(GetEntryPanel.Controls.Count), TranslationModule.Translate("Yeni Arayan") & " : " & plugininput.Text, plugininput.Text, FourthFontSize, ButtonWidth, ButtonHeight, AddressOf EntryButton_CheckedChanged, FourthBold, FourthForeColor, FourthBackColor, FourthBackColor2, fourthImageFile, buttonImagePosition, Nothing, GetCheckMenu)
                If CallerId_FromNumber IsNot Nothing Then
                    If CallerId_FromNumber.Length > 0 Then
                        sql = "INSERT INTO AramaKayitlari (Tarih, Saat, Arayan, Aranan) VALUES ('" & EscapeSql(CallerId_DateText) & "', '" & EscapeSql(CallerId_TimeText) & "', '" & EscapeSql(CallerId_FromNumber) & "', '" & EscapeSql(CallerId_ToNumber) & "')"
                        DataAccess2.ExecuteNonQueryWithProgress(sql, String.Empty, 0, 30)
                    End If
                End If
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            ShowErrorAlert(ex.Message.ToString, 10000)
        Finally
            ' Closes a reader that was left open because an exception ended the loop early.
            If reader IsNot Nothing Then reader.Close()
            SplashScreenManager.CloseForm(False)
            ' Elapsed seconds are rounded to three decimals for the caption; for example, 1.23456
            ' s shows as 1.235.
            processtime = Now.Subtract(oidate)
            AppHost.AppHost.AppHost().ElapsedTimeBarItem.Caption = Math.Round(processtime.TotalSeconds, 3).ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Builds one styled CheckButton and queues it for the panel through checkButton_MessageHistory
    ''' and AddPendingButton. The panel argument is not used for the insertion. Any exception is
    ''' swallowed, so a failed button just does not appear.
    ''' </summary>
    Private Sub AddEntryButton(ByVal panel As FlowLayoutPanel, ByVal buttonName As String, ByVal buttonText As String, ByVal buttonTag As String, ByVal nameFontSize As Integer _
    , ByVal decidebtnSizeX As Integer, ByVal decidebtnSizeY As Integer, ByVal nameChanged As EventHandler _
    , ByVal boldText As Boolean _
    , ByVal foreColor As String, ByVal backColor As String, ByVal backColor2 As String, ByVal btnImageFileName As String, ByVal imagePosition As Integer, ByVal clicked As EventHandler, ByVal cntxtStrip As ContextMenuStrip)

        Try
            Dim chcTrueFalseShowBtn As CheckButton = New CheckButton
            chcTrueFalseShowBtn.Name = buttonName
            chcTrueFalseShowBtn.Text = buttonText
            chcTrueFalseShowBtn.Tag = buttonTag
            ' The width and height come in as a Point and are converted to the button Size.
            chcTrueFalseShowBtn.Size = New Point(decidebtnSizeX, decidebtnSizeY)
            If foreColor Is Nothing Then
                foreColor = String.Empty
                If backColor Is Nothing Then
                    backColor = String.Empty
                    If backColor2 Is Nothing Then
                        backColor2 = String.Empty
                    End If
                End If
            End If
            If boldText Then
                chcTrueFalseShowBtn.Appearance.Font = New Font("Tahoma", nameFontSize, FontStyle.Bold)
            Else
                chcTrueFalseShowBtn.Appearance.Font = New Font("Tahoma", nameFontSize)
            End If
            chcTrueFalseShowBtn.Appearance.TextOptions.WordWrap = WordWrap.Wrap
            ' Colour names go through Color.FromName; an empty name or "Otomatik" keeps the skin
            ' default.
            If Not String.IsNullOrEmpty(foreColor) AndAlso foreColor <> "Otomatik" Then
                chcTrueFalseShowBtn.Appearance.ForeColor = Color.FromName(foreColor)
            End If
            If Not String.IsNullOrEmpty(backColor) AndAlso backColor <> "Otomatik" Then
                chcTrueFalseShowBtn.ButtonStyle = BorderStyles.HotFlat
                chcTrueFalseShowBtn.Appearance.BackColor = Color.FromName(backColor)
            End If
            If Not String.IsNullOrEmpty(backColor2) AndAlso backColor2 <> "Otomatik" Then
                chcTrueFalseShowBtn.ButtonStyle = BorderStyles.HotFlat
                chcTrueFalseShowBtn.Appearance.BackColor2 = Color.FromName(backColor2)
            End If
            ' The image is loaded only if the file exists. Image.FromFile creates a new image for
            ' each button, and DisposeEntryButton releases it.
            If Not String.IsNullOrEmpty(btnImageFileName) AndAlso File.Exists(btnImageFileName) Then
                chcTrueFalseShowBtn.Image = Image.FromFile(btnImageFileName)
                chcTrueFalseShowBtn.ImageLocation = CType(imagePosition, DevExpress.XtraEditors.ImageLocation)
            End If

            ' Every caller here passes EntryButton_CheckedChanged and no double-click handler, so
            ' only the check behaviour is wired.
            If nameChanged IsNot Nothing Then
                AddHandler chcTrueFalseShowBtn.CheckedChanged, nameChanged
            End If

            If clicked IsNot Nothing Then
                AddHandler chcTrueFalseShowBtn.DoubleClick, clicked
            End If

            If cntxtStrip IsNot Nothing Then
                chcTrueFalseShowBtn.ContextMenuStrip = cntxtStrip
            End If
            ' Stored in the handoff field just before AddPendingButton reads it; swapping these
            ' two lines would add the previous button instead.
            checkButton_MessageHistory = chcTrueFalseShowBtn
            AddPendingButton()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When a button becomes checked, it passes the panel, False and that button to
    ''' ProcessingState.SetCheckedExcept. Unchecking does nothing here.
    ''' </summary>
    Private Sub EntryButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim chcButtonTrueFalse As DevExpress.XtraEditors.CheckButton = CType(sender, DevExpress.XtraEditors.CheckButton)
            If chcButtonTrueFalse.Checked Then
                ProcessingState.SetCheckedExcept(GetEntryPanel, False, chcButtonTrueFalse)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK,
                                              MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function CallerIdPrettyHtml(ByVal prhtml As String, ByVal ph As String, ByVal Title As String) As String
        Dim t As Integer
        Dim s As String
        Dim s_ As String
        Dim returnVal As String
        Try
            Dim html = prhtml
            s = String.Empty
            s_ = String.Empty
            For t = 0 To ph.Length - 1
                s = "%" & s
                s_ = s_ & "' +""" & ph.Substring(t, 1) & """+"
            Next

            html = "+" & s & prhtml & s_ & "' + """ & Title & """"
            returnVal = html
        Catch
            returnVal = String.Empty
        End Try
        Return returnVal
    End Function

    ''' <summary>
    ''' True when stringText, with every non-digit removed, contains pattern. For example, "(0212)
    ''' 555-12 34" becomes "02125551234", which contains "5551234". A Nothing or empty stored value
    ''' gives False. An empty pattern matches every non-empty value, because String.Contains of an
    ''' empty string is True.
    ''' </summary>
    Private Function HasEque(ByVal pattern As String, ByVal stringText As String) As Boolean
        Try
            If stringText = String.Empty Then
                Return False
            End If

            If Regex.Replace(stringText, "[^0-9]", String.Empty).ToString.Contains(pattern) Then
                Return True
            End If
            Return False
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Manual lookup: it searches whatever is typed in plugininput. That box is shown with
    ''' Alt+Shift+F10.
    ''' </summary>
    Private Sub ApplyFilterButton_Click(sender As Object, e As EventArgs) Handles GetApplyFilterButton.Click
        SearchCaller(plugininput.Text)
    End Sub

    ''' <summary>
    ''' Opens the editor for the checked button, chosen by its Name prefix, and positions the new
    ''' window with the registered instance's Left and Top when one exists, or with -1.
    ''' </summary>
    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
        Try
            Dim chckButton = ProcessingState.FindChecked(GetEntryPanel)
            If chckButton Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Referans Bir Kontrol Üzerinde Tıklayın"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK,
                                                     MessageBoxIcon.Exclamation)
            Else
                Dim l = -1
                Dim t = -1
                ' The prefixes are checked in this order with Contains, so each button type must
                ' keep its distinct prefix for the right form to open.
                If chckButton.Name.Contains(TranslationModule.Translate("Mesaj")) Then
                    If ServiceRegistry.GetItemEditForm() IsNot Nothing Then
                        l = ServiceRegistry.GetItemEditForm().Left
                        t = ServiceRegistry.GetItemEditForm().Top
                    End If

                    ' The Tag holds the record ID as text. For the record, note and person
                    ' branches, CInt turns it back into the id.
                    Dim x As ItemEditForm = New ItemEditForm(CInt(chckButton.Tag), plugininput.Text, l, t)
                    Me.AddOwnedForm(x)
                    x.Show()
                ElseIf chckButton.Name.Contains("dX+") Then
                    If ServiceRegistry.GetPageEditorForm() IsNot Nothing Then
                        l = ServiceRegistry.GetPageEditorForm().Left
                        t = ServiceRegistry.GetPageEditorForm().Top
                    End If

                    Dim x As PageEditorForm = New PageEditorForm(CInt(chckButton.Tag), plugininput.Text, l, t)
                    Me.AddOwnedForm(x)
                    x.Show()
                ElseIf chckButton.Name.Contains(TranslationModule.Translate("Soru")) Then
                    If ServiceRegistry.GetRecordDetailForm2() IsNot Nothing Then
                        l = ServiceRegistry.GetRecordDetailForm2().Left
                        t = ServiceRegistry.GetRecordDetailForm2().Top
                    End If

                    Dim x As RecordDetailForm2 = New RecordDetailForm2(CInt(chckButton.Tag), plugininput.Text, l, t)
                    Me.AddOwnedForm(x)
                    x.Show()
                ElseIf chckButton.Name.Contains("cX+") Then

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The record id of the checked entry button (its Tag, as OpenButton_Click opens it), or 0
    ''' when none is checked or the checked one is an unknown caller's, whose Tag is the number.
    ''' </summary>
    Public ReadOnly Property IdSelezionato As Integer
        Get
            Dim checkedButton As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(GetEntryPanel)
            If checkedButton Is Nothing OrElse checkedButton.Name.Contains("cX+") Then Return 0
            Return AppHelper.ParseIntOrZero(checkedButton.Tag)
        End Get
    End Property

    ''' <summary>
    ''' Returns the panel button whose Name equals prefix followed by key, or Nothing. A control in
    ''' the panel that is not a CheckButton makes the typed For Each throw, which also returns
    ''' Nothing.
    ''' </summary>
    Public Function FindCheckButton(ByVal prefix As String, ByVal key As String) As DevExpress.XtraEditors.CheckButton
        Try
            For Each btn As DevExpress.XtraEditors.CheckButton In GetEntryPanel.Controls
                If btn.Name = prefix & key Then
                    Return btn
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' ShowErrorAlert, ShowInfoAlert and ShowAlertWithDelay differ only in their position code,
    ''' image and font size, and all show on the host form's context through ShowAlertCore.
    ''' StartStep is the display time passed on as AutoFormDelay.
    ''' </summary>
    Private Sub ShowErrorAlert(ByVal ttxt As String, ByVal StartStep As Integer)
        ShowAlertCore(AppHost.AppHost.AppHost(), StartStep, 2, TranslationModule.Translate("Uyarı"), ttxt, ImageResources.GetBitmap483(), 9)
    End Sub

    Public Sub ShowInfoAlert(ByVal ttxt As String, ByVal StartStep As Integer)
        ShowAlertCore(AppHost.AppHost.AppHost(), StartStep, 3, TranslationModule.Translate("Uyarı"), ttxt, ImageResources.GetBitmap48(), 9)
    End Sub

    Public Sub ShowAlertWithDelay(ByVal ttxt As String, ByVal StartStep As Integer, ByVal nameFontSize As Integer)
        ShowAlertCore(AppHost.AppHost.AppHost(), StartStep, 3, TranslationModule.Translate("Uyarı"), ttxt, ImageResources.LoadBitmap012(), nameFontSize)
    End Sub

    ''' <summary>
    ''' Creates a new AlertControl for each alert and hands it to ShowPendingAlert through the two
    ''' alert fields. If any step throws, the control is disposed and no alert is shown.
    ''' </summary>
    Private Sub ShowAlertCore(ByVal frm As DevExpress.XtraEditors.XtraForm, ByVal StartStep As Integer, ByVal postion As Byte, ByVal Title As String, ByVal message As String, ByVal image As Object, ByVal nameFontSize As Integer)
        ' A zero delay means no alert, which is how an AlertDelay setting of 0 switches off the
        ' minimized-form alerts.
        If StartStep = 0 Then Exit Sub
        Dim al As DevExpress.XtraBars.Alerter.AlertControl = New DevExpress.XtraBars.Alerter.AlertControl
        Try
            al.AutoHeight = True
            al.AppearanceText.Font = New Font("Tahoma", nameFontSize, FontStyle.Bold)
            al.AutoFormDelay = StartStep
            ' The position byte is cast straight to AlertFormLocation, so callers pass an enum
            ' value as a number.
            al.FormLocation = CType(postion, AlertFormLocation)
            al.FormShowingEffect = AlertFormShowingEffect.MoveVertical
            al.FormDisplaySpeed = AlertFormDisplaySpeed.Moderate
            Dim ai As DevExpress.XtraBars.Alerter.AlertInfo = New DevExpress.XtraBars.Alerter.AlertInfo(Title, message)
            ai.Image = CType(image, Image)
            AlertControl1 = al
            AlertInfo1 = ai
            ShowPendingAlert()
        Catch
            al.Dispose()
            al = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Shows the alert stored in AlertControl1/AlertInfo1 on the UI thread, owned by this form.
    ''' </summary>
    Private Sub ShowPendingAlert()
        If Me.InvokeRequired Then
            Dim d As New ShowAlertDelegate(AddressOf ShowPendingAlert)
            Me.Invoke(d)
        Else
            AlertControl1.Show(Me, AlertInfo1)
        End If
    End Sub

    ''' <summary>
    ''' Removes the checked button and releases its image and font. With none checked, it asks the
    ''' user to pick one first.
    ''' </summary>
    Private Sub RemoveCheckedButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GetRemoveButton.Click
        Try
            Dim cnt = ProcessingState.FindChecked(GetEntryPanel)
            If cnt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Referans Bir Kontrol Üzerinde Tıklayın"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK,
                                                   MessageBoxIcon.Exclamation)
            Else
                GetEntryPanel.Controls.Remove(cnt)
                DisposeEntryButton(cnt)
            End If
        Catch ex As Exception
            ShowErrorAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls into a list before clearing, so each one can still be disposed after
    ''' Controls.Clear has detached it.
    ''' </summary>
    Private Sub ClearAllButton_Click(sender As Object, e As EventArgs) Handles ClearAllButton.Click
        Dim removed As New List(Of Control)
        For Each c As Control In GetEntryPanel.Controls
            removed.Add(c)
        Next
        GetEntryPanel.Controls.Clear()
        For Each c As Control In removed
            DisposeEntryButton(c)
        Next
    End Sub

    ''' <summary>
    ''' Disposes a removed entry button together with the image and font AddEntryButton created for
    ''' it. They are read before the control is disposed, while it still holds them.
    ''' </summary>
    Private Shared Sub DisposeEntryButton(ByVal cnt As Control)
        Dim btn As CheckButton = TryCast(cnt, CheckButton)
        Dim img As Image = Nothing
        Dim fnt As Font = Nothing
        If btn IsNot Nothing Then
            img = btn.Image
            ' Only a font the appearance marks as used is disposed, which covers the Font set in
            ' AddEntryButton.
            If btn.Appearance.Options.UseFont Then fnt = btn.Appearance.Font
        End If
        cnt.Dispose()
        If img IsNot Nothing Then img.Dispose()
        If fnt IsNot Nothing Then fnt.Dispose()
    End Sub

    ''' <summary>
    ''' The context-menu items forward to the matching button handlers, so each action has a single
    ''' implementation. Delete and Remove both call RemoveCheckedButton_Click.
    ''' </summary>
    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles GetOpenMenuItem.Click
        Try
            OpenButton_Click(sender, Nothing)
        Catch
        End Try
    End Sub

    Private Sub RemoveMenuItem_Click(sender As Object, e As EventArgs) Handles GetRemoveMenuItem.Click
        RemoveCheckedButton_Click(Nothing, Nothing)
    End Sub

    Private Sub ClearMenuItem_Click(sender As Object, e As EventArgs) Handles GetClearMenuItem.Click
        ClearAllButton_Click(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles GetDeleteMenuItem.Click
        RemoveCheckedButton_Click(Nothing, Nothing)
    End Sub

    Private Sub ClearAllMenuItem_Click(sender As Object, e As EventArgs) Handles GetClearAllMenuItem.Click
        ClearAllButton_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Works only for unknown-caller buttons ("cX+"). It opens the lookup search and fills the
    ''' registered entry editor's phone with the number stored in Tag; other buttons get a warning.
    ''' </summary>
    Private Sub EditMenuItem_Click(sender As Object, e As EventArgs) Handles GetEditMenuItem.Click
        Try
            Dim cnt = ProcessingState.FindChecked(GetEntryPanel)
            If cnt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Referans Bir Kontrol Üzerinde Tıklayın"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK,
                                                   MessageBoxIcon.Exclamation)
            ElseIf cnt.Name.Contains("cX+") Then
                FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
                ' This runs after OpenLookUpSearch, so it reads the editor instance through
                ' ServiceRegistry.
                ServiceRegistry.GetEntryEditorForm2().PhoneEdit1.Text = CStr(cnt.Tag)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Nesneleri 'Express Bar Manager' üzerinde Taşıyın."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ShowErrorAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Alt+Shift+F10 shows or hides the manual number box and its search button together.
    ''' </summary>
    Private Sub CallerIdForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                plugininput.Visible = Not plugininput.Visible
                GetApplyFilterButton.Visible = Not GetApplyFilterButton.Visible
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For an unknown caller, opens a new RecordEditForm10 and puts the caller's number from Tag in
    ''' its phone box, read through ServiceRegistry after Show.
    ''' </summary>
    Private Sub NewMenuItem_Click(sender As Object, e As EventArgs) Handles GetNewMenuItem.Click
        Try
            Dim cnt = ProcessingState.FindChecked(GetEntryPanel)
            If cnt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Referans Bir Kontrol Üzerinde Tıklayın"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK,
                                                   MessageBoxIcon.Exclamation)
            ElseIf cnt.Name.Contains("cX+") Then
                Dim x As RecordEditForm10 = New RecordEditForm10(True, "ID", 0, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(x)
                x.Show()
                ServiceRegistry.GetRecordEditForm10().txtPhone.Text = CStr(cnt.Tag)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Nesneleri 'Express Bar Manager' üzerinde Taşıyın."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ShowErrorAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens DialerForm modally with the number taken from the checked button's text by
    ''' GetPureMessage.
    ''' </summary>
    Private Sub DetailsMenuItem_Click(sender As Object, e As EventArgs) Handles GetDetailsMenuItem.Click
        Try
            Dim cnt = ProcessingState.FindChecked(GetEntryPanel)
            If cnt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Referans Bir Kontrol Üzerinde Tıklayın"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK,
                                                   MessageBoxIcon.Exclamation)
            Else
                Dim f As DialerForm = New DialerForm(GetPureMessage(cnt))
                Me.AddOwnedForm(f)
                f.ShowDialog()
            End If
        Catch ex As Exception
            ShowErrorAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the trimmed text after the last " - " in the button text. For "Acme - 5551234", t
    ''' points at the separator, Substring(t + 2) gives " 5551234" and Trim gives "5551234". If the
    ''' separator is missing or at position 0, the result is empty, as it is for unknown-caller
    ''' labels.
    ''' </summary>
    Private Function GetPureMessage(ByVal cnt As CheckButton) As String
        Try
            Dim strMessage As String
            Dim t = cnt.Text.LastIndexOf(" - ")
            If t > 0 Then
                strMessage = cnt.Text.Substring(t + 2, cnt.Text.Length - t - 2)
                Return strMessage.Trim()
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The toolbar button and the context-menu item share DetailsMenuItem_Click.
    ''' </summary>
    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles GetDetailsButton.Click
        DetailsMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Parameterless delegates for the self-invoking UI helpers; their data travels through the
    ''' form's handoff fields rather than through arguments.
    ''' </summary>
    Private Delegate Sub RestoreWindowDelegate()
    Private Delegate Sub NotifyDelegate()
    Private Delegate Sub ShowAlertDelegate()
    Private Delegate Sub UpdateTitleDelegate()
    Private Delegate Sub AddButtonDelegate()

End Class
