''' <summary>
''' Dials a telephone number given to the constructor through the shared caller-identification
''' object. On load it reads port and modem settings from an XML file named in the application
''' settings into FormLauncher, opens the serial port if it is closed, and then places the call. The
''' buttons redial, or hang up and close. Title and alert updates go through Invoke, and alert data
''' reaches the UI-thread method through two fields.
''' </summary>
Public NotInheritable Class DialerForm
    Private tmr As DevExpress.XtraBars.Alerter.AlertControl
    Private tmrInfo As DevExpress.XtraBars.Alerter.AlertInfo
    Dim mtitel_ As String
    Dim sCaller_ As String

    Public Sub New(ByVal sNumber As String)
        ' This call is required by the designer.
        InitializeComponent()
        sCaller_ = sNumber
    End Sub

    Private Sub MyForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Failures are shown in a message box and never rethrown, so the load handler goes on with
    ''' whatever FormLauncher held or was assigned before the failure.
    ''' </summary>
    Private Sub ReadCallerDefault()
        Try
            Dim sFile As String = CStr(DataAccess.SettingsKey.GetValue("", String.Empty))
            If Not IO.File.Exists(sFile) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(""), sFile), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                sFile = AppHelper.ShowOpenFileDialog("", String.Empty)
            End If
            If sFile.Length > 0 Then
                Dim root As XElement = XDocument.Load(sFile).Root
                ' A missing element makes Element return Nothing, so reading Value throws.
                ' Boolean.Parse also throws on text other than True or False. Either case goes to
                ' the catch below and skips the remaining assignments.
                FormLauncher.PrintTemplate = root.Element("PortName").Value
                FormLauncher.LastError = root.Element("").Value
                FormLauncher.ReportTitle = root.Element("").Value
                FormLauncher.ExportFolder = root.Element("").Value
                FormLauncher.BackupPath = root.Element("").Value
                FormLauncher.LogPath = root.Element("").Value
                FormLauncher.ShowWarnings = Boolean.Parse(root.Element("").Value)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub
    Private Sub MyForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A blank or whitespace-only number shows an alarm and closes the form without reading
            ' settings or touching the port.
            If sCaller_.Trim.Length = 0 Then
                LoadAlarm(TranslationModule.Translate(""), 10000)
                Me.Close()
                Return
            End If
            ReadCallerDefault()
            mtitel_ = TranslationModule.Translate("متصل الان") & " متصل مع   " & sCaller_
            SetStatus()
            ' PrintTemplate holds the PortName element, so an empty value means no port is
            ' configured, and the form stays open without dialing.
            If FormLauncher.PrintTemplate.Length = 0 Then
                LoadAlarm(TranslationModule.Translate(""), 10000)
                Return
            End If
            ' An already open port is reused as it is: its name and identifiers are left
            ' unchanged, so new settings only apply once the port has been closed.
            If Not MainMenuHelper.CallerIdentifier.SerialPort.IsOpen Then
                MainMenuHelper.CallerIdentifier.SerialPort.PortName = FormLauncher.PrintTemplate
                MainMenuHelper.CallerIdentifier.RaiseEventOnlyIsOkCallData = True
                ' Each identifier is overwritten only when its setting is non-empty; otherwise the
                ' object keeps its current value.
                If FormLauncher.LastError.Length > 0 Then MainMenuHelper.CallerIdentifier.DateIdentifier = FormLauncher.LastError
                If FormLauncher.ReportTitle.Length > 0 Then MainMenuHelper.CallerIdentifier.TimeIdentifier = FormLauncher.ReportTitle
                If FormLauncher.ExportFolder.Length > 0 Then MainMenuHelper.CallerIdentifier.FromIdentifier = FormLauncher.ExportFolder
                If FormLauncher.BackupPath.Length > 0 Then MainMenuHelper.CallerIdentifier.ToIdentifier = FormLauncher.BackupPath
                If FormLauncher.LogPath.Length > 0 Then MainMenuHelper.CallerIdentifier.ModemPrepareCommand = FormLauncher.LogPath
                MainMenuHelper.CallerIdentifier.OpenSerialPort()
                LoadMessageAlerter(String.Format(TranslationModule.Translate(""), MainMenuHelper.CallerIdentifier.SerialPort.PortName), 5000)
            Else
                LoadMessageAlerter(String.Format(TranslationModule.Translate(""), MainMenuHelper.CallerIdentifier.SerialPort.PortName), 5000)
            End If
            MainMenuHelper.CallerIdentifier.CallTelephone(sCaller_, String.Empty)
        Catch ex As Exception
            LoadAlarm(ex.Message.ToString, 10000)
        Finally
            ' This runs on every path, including both early returns, so the form is translated
            ' whether or not a call was placed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' When called off the UI thread, this invokes itself on the UI thread, where the Else branch
    ''' sets the title from the field.
    ''' </summary>
    Private Sub SetStatus()
        If Me.InvokeRequired Then
            Dim d As New UpdateTitleHandler(AddressOf SetStatus)
            Me.Invoke(d)
        Else
            Me.Text = mtitel_
        End If
    End Sub


    Private Sub LoadAlarm(ByVal message As String, ByVal timeMilliSecond As Integer)
        LoadAlarm(My.Forms.AppHost, timeMilliSecond, 2, TranslationModule.Translate(""), message, ImageResources.GetBitmap483())
    End Sub
    Public Sub LoadMessageAlerter(ByVal message As String, ByVal timeMilliSecond As Integer)
        GridHelper.ShowAlert(My.Forms.AppHost, timeMilliSecond, 3, TranslationModule.Translate(""), message, ImageResources.GetBitmap48())
    End Sub
    Public Sub LoadSaveAlerter(ByVal message As String, ByVal timeMilliSecond As Integer)
        GridHelper.ShowAlert(My.Forms.AppHost, timeMilliSecond, 3, TranslationModule.Translate(""), message, ImageResources.LoadBitmap012())
    End Sub
    ''' <summary>
    ''' Builds an alert from the arguments, stores it in the shared fields and shows it via
    ''' radConSetAlarm. A timeMilliSecond of 0 shows nothing, and exceptions are swallowed.
    ''' </summary>
    Private Sub LoadAlarm(ByVal frm As DevExpress.XtraEditors.XtraForm, ByVal timeMilliSecond As Integer,
                          ByVal loc As Byte, ByVal titel_ As String, ByVal message As String, ByVal styleAlert As Object)
        If timeMilliSecond = 0 Then
            Return
        End If
        Dim alertControl As New DevExpress.XtraBars.Alerter.AlertControl
        Try
            With alertControl
                .AutoHeight = True
                .AutoFormDelay = timeMilliSecond
                .FormLocation = CType(loc, DevExpress.XtraBars.Alerter.AlertFormLocation)
                .FormShowingEffect = 2
                .FormDisplaySpeed = 1
            End With
            Dim alertInfo As New DevExpress.XtraBars.Alerter.AlertInfo(titel_, message)
            alertInfo.Image = styleAlert
            ' These fields must be set before radConSetAlarm runs, because that method takes no
            ' arguments and reads them instead.
            Me.tmr = alertControl
            Me.tmrInfo = alertInfo
            radConSetAlarm()
        Catch

        Finally
            alertControl.Dispose()
            alertControl = Nothing
        End Try
    End Sub
    Private Sub radConSetAlarm()
        If Me.InvokeRequired Then
            Dim d As New ShowAlertHandler(AddressOf radConSetAlarm)
            Me.Invoke(d)
        Else
            Me.tmr.Show(Me, Me.tmrInfo)
        End If
    End Sub


    ''' <summary>
    ''' Dials the stored number and leaves the window open.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try
            MainMenuHelper.CallerIdentifier.CallTelephone(sCaller_, String.Empty)
        Catch ex As Exception
            LoadAlarm(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' If hanging up throws, Close is skipped and the form stays open showing the error alarm.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Try
            MainMenuHelper.CallerIdentifier.CloseTelephoneLine()
            Me.Close()
        Catch ex As Exception
            LoadAlarm(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Both delegates take no arguments so they match the methods they wrap, which read their input
    ''' from fields.
    ''' </summary>
    Private Delegate Sub ShowAlertHandler()
    Private Delegate Sub UpdateTitleHandler()

End Class
