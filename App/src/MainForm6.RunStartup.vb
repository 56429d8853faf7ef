' Runs the main window's startup sequence behind a DevExpress wait form. It first reads an
' encrypted user name and password from the database and decrypts them. These then serve as key
' material for every later AesCrypto.Decrypt call on the stored license values. A three-way
' license branch sets MainMenuHelper.SentinelValue, and the later connection setup, server
' registration, menu gating and first-run forms run only when it equals 784512. Settings then come
' from the DataAccess.SettingsKey registry key and from one settings row, read over SqlClient or
' OleDb depending on DataAccess.IsDirty, which fill FormLauncher, MainMenuHelper and toolbar
' captions. Progress markers are appended to MainMenuHelper.LastResult throughout; the outer Catch
' reports the error and requests shutdown, and the Finally runs remote license checks on both
' paths.
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Net
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' Text of the most recent MessageForm dialog; it is rebuilt from translated templates and the
    ''' remaining-day count just before each dialog is created.
    ''' </summary>
    Private StatusText As String

    ''' <summary>
    ''' The wait form shown at the start is closed before each XtraMessageBox in this method and
    ''' again in the outer Finally. The sentinel values written here (657893, 784512, 333) are
    ''' compared further down, so changing one assignment means changing its checks too.
    ''' </summary>
    Public Sub RunStartup()
        ' Both readers start as Nothing and are declared outside the settings Try so its Finally
        ' can close whichever one was actually opened.
        Dim rd68 As SqlDataReader = Nothing
        Dim rd As OleDbDataReader = Nothing
        ' Declared Long because it later receives the Long result of DateDiff as well as the value
        ' from GetRemainingDays.
        Dim RemainingTime As Long = 0
        Dim iKey As String
        Dim cKey As String
        Dim lastHDpath As String
        Dim newHD As String
        Dim fileHD As String
        Dim RemDays As Int64
        Dim lastDateTime As DateTime
        Dim frm69 As MessageForm
        Dim frm70 As MessageForm
        Dim tmr As Int64
        ' Nothing in this method sets it; it stays False unless the TryValidateLicense call near
        ' the end changes it, and it is read right after that call.
        Dim showWarning As Boolean = False
        Try
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143656971)
            ' Shows the wait form over this window with fade-in and fade-out, without throwing if
            ' one is already open.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The trace line and the diagnostics report are written before shutdown is requested,
            ' so the report reflects the markers gathered up to this point.
            If FormLauncher.ExitRequested Then
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143657047)
                AppHelper.WriteDiagnosticsReport()
                AppHelper.ShutdownApplication()
            End If
            RemainingTime = 0
            ' Now.Date drops the time part, so the stored check date is always midnight of the
            ' current day.
            LicenseManager.StoreLastCheckDate(Now.Date)
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143657034)
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143657058)
            ' user and pass are stored encrypted; after decryption with the default pass phrase
            ' they become the user name and password arguments of every AesCrypto.Decrypt below,
            ' so these two reads must stay ahead of those calls.
            Dim user As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143657095), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            Dim pass As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143657169), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            Dim username = LicenseManager.DecryptText(user, AesCrypto.DefaultPassPhrase)
            Dim password = LicenseManager.DecryptText(pass, AesCrypto.DefaultPassPhrase)
            ' cKey and iKey are tested with .Length right after, so ExecuteStringQuery must hand
            ' back an empty string rather than Nothing when no value exists; Nothing would throw
            ' into the outer Catch.
            cKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143657187)
            iKey = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143656732), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143656790)
            If cKey.Length > 0 Then
                cKey = AesCrypto.Decrypt(cKey, username, password, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                ' Only a run of asterisks as long as the decrypted key goes into the trace, e.g. a
                ' 10-character key logs ten asterisks, so the key text itself is never logged.
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143656781) & New String("*"c, cKey.Length) & CallerVerifier.GetString2(-1144108132)
                ' Online activation is optional here; any exception from it is swallowed so that
                ' license evaluation below still runs.
                Try
                    If FormLauncher.UseCache Then
                        ' When activation succeeds, the query text is kept in the shared
                        ' ControlTypeName and shown in a 650 by 400 text window.
                        If LicenseManager.TryActivateOnline(False, False) Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143656801)
                            FormLauncher.ShowTextWindow(DataAccess.ControlTypeName, False, 650, 400, CallerVerifier.GetString2(-1143656676))
                        End If
                    End If
                Catch
                End Try
            End If
            ' An empty iKey is left empty instead of being decrypted, which is what sends control
            ' into the first branch below.
            If iKey.Length > 0 Then
                iKey = AesCrypto.Decrypt(iKey, username, password, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            End If
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143656229)
            ' Three outcomes: no install key gives sentinel 657893; a key that passes
            ' ValidateLicenseKey gives 784512 and the full check chain; any other key opens the
            ' profile form and leaves the sentinel unchanged.
            If iKey = String.Empty Then
                MainMenuHelper.SentinelValue = 657893
                If cKey.Length = 0 Then
                    StaticItem01.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144218162))
                Else
                    StaticItem01.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144166690))
                    ' The decrypted cKey is spliced into SQL with single quotes doubled, e.g. ab'c
                    ' becomes ab''c, so the literal stays closed.
                    Dim moduleKey As String = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1143656286) & cKey.Replace("'", "''") & CallerVerifier.GetString2(-1144101318))
                    ' An empty module key only shows a 5000 ms alert; startup continues either
                    ' way.
                    If moduleKey.Length = 0 Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143656291)), 5000)
                    Else
                        LicenseManager.SendLicenseNotice(iKey, moduleKey, cKey, True)
                    End If
                End If
                ' CodeChars is replaced by the mask from CreateOnesMask; the later CodeChars index
                ' checks are gated on 784512, so they do not run on this path.
                FormLauncher.CodeChars = LicenseManager.CreateOnesMask()
                StaticItem01.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), LicenseManager.ActivationCode, String.Empty, False)
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655990)
                ExportReport()
            ElseIf LicenseManager.ValidateLicenseKey(iKey, cKey, False) Then
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655974)
                MainMenuHelper.SentinelValue = 784512
                StaticItem01.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143151039))
                LicenseManager.LoadLicenseLabels()
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143656025)
                ' C is first the seat count from QueryRemainingSeats(4); zero shows an error and a
                ' trial notice but does not stop startup.
                Dim C As Integer = LicenseManager.QueryRemainingSeats(4)
                If C = 0 Then
                    SplashScreenManager.CloseForm(False)
                    MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143656049)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143656144)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LicenseManager.ShowTrialNotice(String.Empty, 51)
                End If
                ' C is overwritten here, so the zero check above used the first source while the
                ' RunLicenseCheck calls below all receive this second count.
                C = LicenseManager.ReadSecondaryCount()
                C.ToString()
                ' ControlTypeName is shared state that holds the query text for the read that
                ' follows; each step overwrites it, so any later reader sees only the last value
                ' set.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143655855)
                lastHDpath = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655908) & MainMenuHelper.DatabaseName & CallerVerifier.GetString2(-1144108132)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143655455)
                newHD = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655506)

                ' No stored value: a count below 20 runs RunLicenseCheck(C) (only when
                ' ConnectionString2 is set), and 20 or more gives the trial notice; e.g. C = 19
                ' checks, C = 20 shows the notice.
                If lastHDpath = String.Empty Then
                    MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655502)
                    If C < 20 Then
                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655567)
                        If DataAccess.ConnectionString2.Length > 0 Then
                            LicenseManager.RunLicenseCheck(C)
                        End If
                    Else
                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655546)
                        LicenseManager.ShowTrialNotice(String.Empty, 51)
                    End If
                Else
                    ' newHD is decrypted and prefixed, then used both as a file path for
                    ' File.Exists and as the database argument of the query at the fileHD read.
                    If newHD.Length > 0 Then
                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655597)
                        newHD = AesCrypto.Decrypt(newHD, username, password, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                        newHD = LicenseManager.AddProductPrefix(newHD)
                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655623) & newHD & CallerVerifier.GetString2(-1144108132)
                    Else
                        ' Without newHD there is no file to compare against, so an error is shown,
                        ' diagnostics are written and shutdown is requested.
                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655670)
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143656144)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        AppHelper.WriteDiagnosticsReport()
                        AppHelper.ShutdownApplication()
                    End If

                    ' lastHDpath is decrypted only after the newHD step; the plain value feeds
                    ' ValidateExpiry, the equality test against fileHD and ParseExpiryDate.
                    lastHDpath = AesCrypto.Decrypt(lastHDpath, username, password, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655650)

                    If Not LicenseManager.ValidateExpiry(lastHDpath, cKey, False) Then
                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655195)
                        LicenseManager.ShowTrialNotice(String.Empty, 51)
                    Else
                        ' A missing file gives a trial notice but does not end this branch; fileHD
                        ' then becomes empty, the error box below appears, and the comparison with
                        ' lastHDpath yields a second notice.
                        If IO.File.Exists(newHD) = False Then
                            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655203) & newHD & CallerVerifier.GetString2(-1144108132)
                            LicenseManager.ShowTrialNotice(String.Empty, 51)
                        End If

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143655259)
                        If IO.File.Exists(newHD) Then
                            ' The decrypted newHD path is passed where the database name normally
                            ' goes, so this query reads the value stored in that file.
                            fileHD = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, newHD, String.Empty, True)
                            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655313) & newHD & CallerVerifier.GetString2(-1144108132)
                        Else
                            fileHD = String.Empty
                        End If

                        If fileHD.Length > 0 Then
                            fileHD = AesCrypto.Decrypt(fileHD, username, password, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655305)
                        Else
                            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655341)
                            SplashScreenManager.CloseForm(False)
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143656144)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                        ' The value stored in the database and the value read from the file must
                        ' match exactly; any difference, including an empty fileHD, ends in the
                        ' trial notice.
                        If lastHDpath <> fileHD Then
                            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655388) & lastHDpath & CallerVerifier.GetString2(-1144120496) & fileHD & CallerVerifier.GetString2(-1144108132)
                            LicenseManager.ShowTrialNotice(String.Empty, 51)
                        Else
                            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143655412)
                            lastDateTime = LicenseManager.ParseExpiryDate(lastHDpath)
                            ' Any result other than 1000 takes the dialog path below; exactly 1000
                            ' falls through to the DateDiff-based day count in the Else.
                            RemainingTime = LicenseManager.GetRemainingDays(False)
                            If RemainingTime <> 1000 Then
                                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143654933) & RemainingTime.ToString() & CallerVerifier.GetString2(-1144108132)
                                SplashScreenManager.CloseForm(False)

                                Dim dGr As Date
                                ' dGr is taken before the clamp below, so a negative count yields
                                ' a past date; e.g. -3 gives three days ago, while the dialog
                                ' shows 0.
                                dGr = Now.AddDays(RemainingTime)

                                If RemainingTime < 0 Then
                                    RemainingTime = 0
                                End If

                                StatusText = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143654937)), RemainingTime) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1143655062))
                                frm69 = New MessageForm(StatusText)
                                AddOwnedForm(frm69)
                                frm69.ShowDialog()

                                ' Zero, including clamped negatives, marks IsActivated, sets the
                                ' dated caption and sends a background mail; one sends a mail with
                                ' a different subject prefix; other counts send nothing.
                                If RemainingTime = 0 Then
                                    StaticItem01.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143654659)) & Format(dGr, CallerVerifier.GetString2(-1144116678))
                                    LicenseManager.IsActivated = True
                                    MailSender.SendMailBackground(CallerVerifier.GetString2(-1143654784), CallerVerifier.GetString2(-1143654813) & cKey, CallerVerifier.GetString2(-1143654878) & cKey & CallerVerifier.GetString2(-1143654889), String.Empty, False, String.Empty)
                                ElseIf RemainingTime = 1 Then
                                    MailSender.SendMailBackground(CallerVerifier.GetString2(-1143654784), CallerVerifier.GetString2(-1143654482) & cKey, CallerVerifier.GetString2(-1143654878) & cKey & CallerVerifier.GetString2(-1143654889), String.Empty, False, String.Empty)
                                End If
                            Else
                                ' Counts from the stored date to the parsed expiry date, positive
                                ' when the expiry lies ahead; the interval argument comes from the
                                ' string table.
                                RemainingTime = DateDiff(CallerVerifier.GetString2(-1144210171), LicenseManager.ReadStoredDate(), lastDateTime, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143654933) & RemainingTime.ToString() & CallerVerifier.GetString2(-1144108132)
                                ' Ranges: 1 to 15 with IsReady runs the cached check; 1 to 30
                                ' without IsReady shows a dialog and checks; zero or less gives
                                ' the notice; e.g. 20 with IsReady matches none of these and
                                ' reaches the final Else.
                                If RemainingTime <= 15 And RemainingTime > 0 And FormLauncher.IsReady Then
                                    If FormLauncher.UseCache Then
                                        LicenseManager.RunLicenseCheck(C)
                                    End If
                                    If FormLauncher.UseCache Then LicenseManager.GetLicenseStatus(Me)
                                ElseIf RemainingTime <= 30 And RemainingTime > 0 And Not FormLauncher.IsReady Then
                                    SplashScreenManager.CloseForm(False)

                                    StatusText = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143654585)), RemainingTime) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1143654196)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1143653917))
                                    frm70 = New MessageForm(StatusText)
                                    AddOwnedForm(frm70)
                                    frm70.ShowDialog()
                                    LicenseManager.RunLicenseCheck(C)

                                ElseIf RemainingTime <= 0 Then
                                    ' The overdue count is passed as a positive number, e.g.
                                    ' RemainingTime -4 sends 4 along with the formatted expiry
                                    ' date.
                                    LicenseManager.ShowTrialNotice(Format(lastDateTime, CallerVerifier.GetString2(-1144116678)), CInt(RemainingTime * -1))
                                Else
                                    ExportReport()
                                    If FormLauncher.IsReady Then
                                        LicenseManager.GetLicenseStatus(Me)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                ' A key is present but fails validation, so the profile form is opened and the
                ' sentinel keeps its earlier value.
                LicenseManager.ShowProfileForm()
            End If

            ' Everything in this block requires the validated-license sentinel set in the second
            ' branch above.
            If MainMenuHelper.SentinelValue = 784512 Then

                Try
                    ' Without a registry reset the connection dialog decides the outcome; in this
                    ' method 333 is assigned only in the Else, so the check below passes after the
                    ' dialog only if FormLauncher.SentinelValue holds 333 by the time it returns.
                    If Not DataAccess.IsRegistryReset Then
                        SplashScreenManager.CloseForm(False)
                        AppHost.AppHost.ConnectionForm.ShowDialog(Me)
                    Else
                        BarStatic10.Caption = CallerVerifier.GetString2(-1143653694)
                        AppHelper.IsLicenseValid = True
                        MainMenuHelper.IsConfigured = False
                        MainMenuHelper.StatusText = String.Empty
                        AppHelper.SelectedFilter = CallerVerifier.GetString2(-1144866223)
                        FormLauncher.SentinelValue = 333
                        Try
                            Dim dataq As String
                            If DataAccess.IsDirty Then
                                ' Two SQL variants with different fixed fragments; machine and
                                ' user names have single quotes doubled before being spliced in,
                                ' and the IP address is appended as returned.
                                dataq = CallerVerifier.GetString2(-1143492614) & AppHelper.SelectedFilter & CallerVerifier.GetString2(-1143492708) & Environment.MachineName.Replace("'", "''") & CallerVerifier.GetString2(-1144252568) & Environment.UserName.Replace("'", "''") & CallerVerifier.GetString2(-1143492768) & AppHelper.GetLocalIpAddress() & CallerVerifier.GetString2(-1143492748)
                            Else
                                dataq = CallerVerifier.GetString2(-1143492614) & AppHelper.SelectedFilter & CallerVerifier.GetString2(-1143653675) & Environment.MachineName.Replace("'", "''") & CallerVerifier.GetString2(-1144252568) & Environment.UserName.Replace("'", "''") & CallerVerifier.GetString2(-1143492385) & AppHelper.GetLocalIpAddress() & CallerVerifier.GetString2(-1143492440)
                            End If
                            ' The statement runs through DataAccess over ConnectionString on the
                            ' SqlClient path, or through DataAccess2 otherwise, both with
                            ' MainMenuHelper.RetryCount retries.
                            If DataAccess.IsDirty Then
                                DataAccess.ExecuteNonQueryThenScalar(DataAccess.ConnectionString, dataq, MainMenuHelper.RetryCount)
                            Else
                                DataAccess2.ExecuteScalarIntWithMessage(dataq, MainMenuHelper.RetryCount, False, False)
                            End If

                        Catch ex As Exception
                            ' A failed session write only shows a 10-second alert; 333 is already
                            ' set, so the shutdown check below still passes.
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143653723) & ex.Message.ToString, 10000)
                        End Try

                    End If
                    ' Any value other than 333 means the connection step did not complete, so the
                    ' app shows an error and requests shutdown.
                    If FormLauncher.SentinelValue <> 333 Then
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143653712)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        AppHelper.ShutdownApplication()
                    End If

                Catch

                End Try

                ' Exceptions in the block above are swallowed, so this server lookup is always
                ' reached on the validated path.
                FormLauncher.ServerName = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144175144), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)

                If FormLauncher.ServerName.Length > 0 Then
                    ' Decrypted with CipherKey plus a fixed suffix; the empty-length test below
                    ' applies to the decrypted text.
                    FormLauncher.ServerName = LicenseManager.DecryptText(FormLauncher.ServerName, LicenseManager.CipherKey & CallerVerifier.GetString2(-1144160323))
                End If

                ' No server name means the machine is registered fresh; otherwise the existing
                ' installation is verified; both paths then refresh license data for that name.
                If FormLauncher.ServerName.Length = 0 Then
                    MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1144174826)
                    LicenseManager.RegisterMachine(String.Empty, 0)
                Else
                    LicenseManager.VerifyInstallation()
                End If

                LicenseManager.RefreshLicenseData(FormLauncher.ServerName, False)

                LicenseManager.CheckLicenseState()
                ' AttemptCount is parsed from the same ServerName, so it reflects the value after
                ' decryption.
                FormLauncher.AttemptCount = LicenseManager.ParseSeatNumber(FormLauncher.ServerName)
            End If

            Try
                ' Each flag defaults to 0 and is true for any non-zero integer, e.g. "1" gives
                ' True; a non-numeric value throws, shows the alert in the Catch and leaves the
                ' remaining settings in this block unread.
                FormLauncher.IsVisibleOnly = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517154), 0)) <> 0
                FormLauncher.AllowEdit = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517212), 0)) <> 0
                FormLauncher.HasChanges = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517227), 0)) <> 0
                FormLauncher.ShowTotals = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517245), 0)) <> 0
                FormLauncher.IsBusy = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143653851), 0)) <> 0
                ' These three counts are parsed only when the value exists and is not empty;
                ' otherwise FormLauncher keeps whatever it held before.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then
                    FormLauncher.LineCount = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123)))
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143258132), String.Empty) <> String.Empty Then
                    FormLauncher.ColumnCount = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143258132)))
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517136), String.Empty) <> String.Empty Then
                    FormLauncher.FirstRowIndex = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517136)))
                End If
                FormLauncher.StartTicks = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144397645), 0)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143653876) & ex.Message.ToString, 10000)
            End Try

            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143653864)
            Try
                MainMenuHelper.GetEditionName()

                ' The loop adds one fragment per size from 2 to 20 (19 in all), and ItemCodes
                ' receives one entry plus one per size, giving 20 entries (0 to 19) that the
                ' reader loops below fill by index.
                Dim column As String = String.Empty
                Dim clmSize As Integer
                FormLauncher.ItemCodes.Add(String.Empty)
                For clmSize = 2 To 20
                    column &= CallerVerifier.GetString2(-1144066343) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143653380) & clmSize.ToString() & CallerVerifier.GetString2(-1143653427), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143653416) & clmSize.ToString() & CallerVerifier.GetString2(-1143653457)
                    FormLauncher.ItemCodes.Add(String.Empty)
                Next

                ' IsDirty chooses a SqlClient reader over DataAccess.ConnectionString or an OleDb
                ' reader over DataAccess2; both branches map the same fields and must be kept in
                ' step.
                If DataAccess.IsDirty Then
                    Dim qr3 As String = CallerVerifier.GetString2(-1143653446) & column & CallerVerifier.GetString2(-1144354416)
                    rd68 = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, qr3, False)

                    ' Only the first row is read; any further rows are ignored.
                    If rd68.HasRows Then
                        rd68.Read()
                        ' Only this column passes through ToStringOrEmpty; the other columns are
                        ' assigned directly, so a DBNull there can throw, and the rest of the row
                        ' is then skipped in favour of the alert in the outer Catch.
                        WooCommerceSync.LoadMetaKeys(AppHelper.ToStringOrEmpty(rd68(CallerVerifier.GetString2(-1143652852))))
                        FormLauncher.ItemCodes(0) = rd68(CallerVerifier.GetString2(-1143652835))
                        For clmSize = 2 To 20
                            FormLauncher.ItemCodes(clmSize - 1) = rd68(CallerVerifier.GetString2(-1143652357) & clmSize.ToString() & CallerVerifier.GetString2(-1143653457))
                        Next
                        ' The column key used for IsLocked here differs from the OleDb branch, and
                        ' so does the one for StatusFlag.
                        FormLauncher.IsLocked = rd68(CallerVerifier.GetString2(-1143652363))
                        FormLauncher.ColorSchemeIndex = rd68(CallerVerifier.GetString2(-1143652390))
                        FormLauncher.TaxPrecision = rd68(CallerVerifier.GetString2(-1143652395))
                        FormLauncher.DiscountPrecision = rd68(CallerVerifier.GetString2(-1143652423))
                        FormLauncher.QuantityPrecision = rd68(CallerVerifier.GetString2(-1143652471))
                        FormLauncher.UnitPrecision = rd68(CallerVerifier.GetString2(-1143652452))
                        FormLauncher.IsFirstRun = rd68(CallerVerifier.GetString2(-1143652511))
                        FormLauncher.ElapsedTicks = rd68(CallerVerifier.GetString2(-1143652492))
                        FormLauncher.MaxTextLength = rd68(CallerVerifier.GetString2(-1143652525))
                        ' The stored value is in hundredths, e.g. 1250 becomes 12.50.
                        FormLauncher.PendingAmount = CDec(rd68(CallerVerifier.GetString2(-1143652576)) / 100)
                        FormLauncher.CustomerCode = rd68(CallerVerifier.GetString2(-1143652595))
                        FormLauncher.CustomerName = rd68(CallerVerifier.GetString2(-1143668497))
                        FormLauncher.ContactEmail = rd68(CallerVerifier.GetString2(-1143668535))
                        FormLauncher.ContactPhone = rd68(CallerVerifier.GetString2(-1143668516))
                        FormLauncher.AddressLine = rd68(CallerVerifier.GetString2(-1143668572))
                        FormLauncher.ShowDetails = rd68(CallerVerifier.GetString2(-1143668596))
                        FormLauncher.CityName = rd68(CallerVerifier.GetString2(-1143668592))
                        FormLauncher.PostalCode = rd68(CallerVerifier.GetString2(-1143668614))
                        FormLauncher.CountryCode = rd68(CallerVerifier.GetString2(-1143668664))
                        FormLauncher.CurrencyCode = rd68(CallerVerifier.GetString2(-1143668642))
                        FormLauncher.IsExported = rd68(CallerVerifier.GetString2(-1143668692))
                        FormLauncher.ShowHeaders = rd68(CallerVerifier.GetString2(-1143668735))
                        FormLauncher.StatusFlag = rd68(CallerVerifier.GetString2(-1143668715))
                        ' Each of these three optional columns has its own Try, so a missing
                        ' column or a failing Load call leaves that one value unset without
                        ' stopping the rest; LoadSettings and LoadStatus run only when their read
                        ' succeeds.
                        Try
                            FormLauncher.ReferenceNumber = rd68(CallerVerifier.GetString2(-1143014960))
                        Catch
                        End Try
                        Try
                            FormLauncher.DocumentType = rd68(CallerVerifier.GetString2(-1143668225))
                            InvoiceModels.LoadSettings(FormLauncher.DocumentType)
                        Catch
                        End Try
                        Try
                            FormLauncher.PostingGroup = rd68(CallerVerifier.GetString2(-1143668285))
                            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
                        Catch
                        End Try
                        MainMenuHelper.HostName = rd68(CallerVerifier.GetString2(-1143668312))
                        MainMenuHelper.PortNumber = rd68(CallerVerifier.GetString2(-1143668291))
                        MainMenuHelper.ProfileName = rd68(CallerVerifier.GetString2(-1143668327))
                        MainMenuHelper.ApplicationPath = rd68(CallerVerifier.GetString2(-1143668372))
                        MainMenuHelper.CredentialToken = rd68(CallerVerifier.GetString2(-1143668402))
                        FormLauncher.ConnectionLabel = rd68(CallerVerifier.GetString2(-1143668399))
                        FormLauncher.UserLabel = rd68(CallerVerifier.GetString2(-1143668432))
                        FormLauncher.ExitCode = rd68(CallerVerifier.GetString2(-1143668463))
                        FormLauncher.ProjectCode = rd68(CallerVerifier.GetString2(-1143667996))
                        FormLauncher.ProjectName = rd68(CallerVerifier.GetString2(-1143668019))
                        FormLauncher.ProductCode = rd68(CallerVerifier.GetString2(-1143668053))
                        FormLauncher.ProductName = rd68(CallerVerifier.GetString2(-1143668085))
                        FormLauncher.SupplierCode = rd68(CallerVerifier.GetString2(-1143668117))
                        FormLauncher.SupplierName = rd68(CallerVerifier.GetString2(-1143668149))
                        FormLauncher.LocationCode = rd68(CallerVerifier.GetString2(-1143668181))
                        FormLauncher.BatchNumber = rd68(CallerVerifier.GetString2(-1143668214))
                        FormLauncher.WarehouseCode = rd68(CallerVerifier.GetString2(-1143667735))
                        FormLauncher.SerialNumber = rd68(CallerVerifier.GetString2(-1143667767))
                        FormLauncher.Remarks = rd68(CallerVerifier.GetString2(-1143667799))

                        DatabaseHelper.SharedName = rd68(CallerVerifier.GetString2(-1144140408))
                        DatabaseHelper.SharedFolder = rd68(CallerVerifier.GetString2(-1144140389))

                        ' The suffix is appended only when missing, so a folder that already ends
                        ' with it is not doubled.
                        If Not DatabaseHelper.SharedFolder.EndsWith(CallerVerifier.GetString2(-1144129081)) Then
                            DatabaseHelper.SharedFolder &= CallerVerifier.GetString2(-1144129081)
                        End If

                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143667831)

                        ' Each caption is a translated label, a separator and a raw column value;
                        ' several reuse columns already copied into FormLauncher above, read again
                        ' from the reader.
                        ToolbarItem30.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143667996))

                        ToolbarItem31.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143668535))

                        ToolbarItem34.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143667934))

                        ToolbarItem28.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143668614))

                        ToolbarItem29.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143593221)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143668664))

                        MenuButton14.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143685344)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143668642))

                        ToolbarItem32.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143667916))

                        ToolbarItem33.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143593221)) & CallerVerifier.GetString2(-1144118488) & rd68(CallerVerifier.GetString2(-1143667938))

                        FormLauncher.IsPosted = rd68(CallerVerifier.GetString2(-1143667488))

                        FormLauncher.IsApproved = rd68(CallerVerifier.GetString2(-1143667509))

                        FormLauncher.IsCancelled = rd68(CallerVerifier.GetString2(-1143667494))

                        FormLauncher.IsPrinted = rd68(CallerVerifier.GetString2(-1143667544))
                    Else
                        ' No row means FormLauncher and the captions keep their previous values;
                        ' only a 10-second alert is shown.
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143667535)), 10000)
                    End If
                Else
                    Dim qr2 As String = CallerVerifier.GetString2(-1143667668) & column & CallerVerifier.GetString2(-1144354416)
                    rd = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, qr2, False)

                    If rd.HasRows Then

                        rd.Read()
                        WooCommerceSync.LoadMetaKeys(AppHelper.ToStringOrEmpty(rd(CallerVerifier.GetString2(-1143652852))))
                        ' ItemCodes(0) takes a separate column, and sizes 2 to 20 fill indices 1
                        ' to 19, which exist only because of the Add calls before the query.
                        FormLauncher.ItemCodes(0) = rd(CallerVerifier.GetString2(-1143652835))
                        For clmSize = 2 To 20
                            FormLauncher.ItemCodes(clmSize - 1) = rd(CallerVerifier.GetString2(-1143652357) & clmSize.ToString() & CallerVerifier.GetString2(-1143653457))
                        Next
                        ' Same mapping as the SqlClient branch except the IsLocked and StatusFlag
                        ' column keys.
                        FormLauncher.IsLocked = rd(CallerVerifier.GetString2(-1143666241))
                        FormLauncher.ColorSchemeIndex = rd(CallerVerifier.GetString2(-1143652390))
                        FormLauncher.TaxPrecision = rd(CallerVerifier.GetString2(-1143652395))
                        FormLauncher.DiscountPrecision = rd(CallerVerifier.GetString2(-1143652423))
                        FormLauncher.QuantityPrecision = rd(CallerVerifier.GetString2(-1143652471))
                        FormLauncher.UnitPrecision = rd(CallerVerifier.GetString2(-1143652452))
                        FormLauncher.IsFirstRun = rd(CallerVerifier.GetString2(-1143652511))
                        FormLauncher.ElapsedTicks = rd(CallerVerifier.GetString2(-1143652492))
                        FormLauncher.MaxTextLength = rd(CallerVerifier.GetString2(-1143652525))
                        FormLauncher.PendingAmount = CDec(rd(CallerVerifier.GetString2(-1143652576)) / 100)
                        FormLauncher.CustomerCode = rd(CallerVerifier.GetString2(-1143652595))
                        FormLauncher.CustomerName = rd(CallerVerifier.GetString2(-1143668497))
                        FormLauncher.ContactEmail = rd(CallerVerifier.GetString2(-1143668535))
                        FormLauncher.ContactPhone = rd(CallerVerifier.GetString2(-1143668516))
                        FormLauncher.AddressLine = rd(CallerVerifier.GetString2(-1143668572))
                        FormLauncher.ShowDetails = rd(CallerVerifier.GetString2(-1143668596))
                        FormLauncher.CityName = rd(CallerVerifier.GetString2(-1143668592))
                        FormLauncher.PostalCode = rd(CallerVerifier.GetString2(-1143668614))
                        FormLauncher.CountryCode = rd(CallerVerifier.GetString2(-1143668664))
                        FormLauncher.CurrencyCode = rd(CallerVerifier.GetString2(-1143668642))
                        FormLauncher.IsExported = rd(CallerVerifier.GetString2(-1143668692))
                        FormLauncher.ShowHeaders = rd(CallerVerifier.GetString2(-1143668735))
                        FormLauncher.StatusFlag = rd(CallerVerifier.GetString2(-1143666301))
                        Try
                            FormLauncher.ReferenceNumber = rd(CallerVerifier.GetString2(-1143014960))
                        Catch
                        End Try
                        Try
                            FormLauncher.DocumentType = rd(CallerVerifier.GetString2(-1143668225))
                            InvoiceModels.LoadSettings(FormLauncher.DocumentType)
                        Catch
                        End Try
                        Try
                            FormLauncher.PostingGroup = rd(CallerVerifier.GetString2(-1143668285))
                            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
                        Catch
                        End Try
                        MainMenuHelper.HostName = rd(CallerVerifier.GetString2(-1143668312))
                        MainMenuHelper.PortNumber = rd(CallerVerifier.GetString2(-1143668291))
                        MainMenuHelper.ProfileName = rd(CallerVerifier.GetString2(-1143668327))
                        MainMenuHelper.ApplicationPath = rd(CallerVerifier.GetString2(-1143668372))
                        MainMenuHelper.CredentialToken = rd(CallerVerifier.GetString2(-1143668402))
                        FormLauncher.ConnectionLabel = rd(CallerVerifier.GetString2(-1143668399))
                        FormLauncher.UserLabel = rd(CallerVerifier.GetString2(-1143668432))
                        FormLauncher.ExitCode = rd(CallerVerifier.GetString2(-1143668463))
                        FormLauncher.ProjectCode = rd(CallerVerifier.GetString2(-1143667996))
                        FormLauncher.ProjectName = rd(CallerVerifier.GetString2(-1143668019))
                        FormLauncher.ProductCode = rd(CallerVerifier.GetString2(-1143668053))
                        FormLauncher.ProductName = rd(CallerVerifier.GetString2(-1143668085))
                        FormLauncher.SupplierCode = rd(CallerVerifier.GetString2(-1143668117))
                        FormLauncher.SupplierName = rd(CallerVerifier.GetString2(-1143668149))
                        FormLauncher.LocationCode = rd(CallerVerifier.GetString2(-1143668181))
                        FormLauncher.BatchNumber = rd(CallerVerifier.GetString2(-1143668214))
                        FormLauncher.WarehouseCode = rd(CallerVerifier.GetString2(-1143667735))
                        FormLauncher.SerialNumber = rd(CallerVerifier.GetString2(-1143667767))
                        FormLauncher.Remarks = rd(CallerVerifier.GetString2(-1143667799))
                        DatabaseHelper.SharedName = rd(CallerVerifier.GetString2(-1144140408))
                        DatabaseHelper.SharedFolder = rd(CallerVerifier.GetString2(-1144140389))

                        If Not DatabaseHelper.SharedFolder.EndsWith(CallerVerifier.GetString2(-1144129081)) Then
                            DatabaseHelper.SharedFolder &= CallerVerifier.GetString2(-1144129081)
                        End If

                        MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143667831)

                        ToolbarItem30.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143667996))

                        ToolbarItem31.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143668535))

                        ToolbarItem34.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143667934))

                        ToolbarItem28.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143668614))

                        ToolbarItem29.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143593221)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143668664))

                        MenuButton14.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143685344)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143668642))

                        ToolbarItem32.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144226623)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143667916))

                        ToolbarItem33.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143593221)) & CallerVerifier.GetString2(-1144118488) & rd(CallerVerifier.GetString2(-1143667938))

                        FormLauncher.IsPosted = rd(CallerVerifier.GetString2(-1143667488))

                        FormLauncher.IsApproved = rd(CallerVerifier.GetString2(-1143667509))

                        FormLauncher.IsCancelled = rd(CallerVerifier.GetString2(-1143667494))

                        FormLauncher.IsPrinted = rd(CallerVerifier.GetString2(-1143667544))

                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143667535)), 10000)
                    End If

                End If

            Catch ex As Exception
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143666284)), 10000)

            Finally
                ' Closes whichever reader was opened, whether the read finished, threw or found no
                ' rows.
                If rd68 IsNot Nothing Then rd68.Close()
                If rd IsNot Nothing Then rd.Close()
            End Try
            ' Tax precision has a floor of 2, e.g. 0 becomes 2 while 4 stays 4; this also covers
            ' the case where no settings row was read.
            If FormLauncher.TaxPrecision < 2 Then
                FormLauncher.TaxPrecision = 2
            End If
            Try
                ' One Try covers all these loaders in order, so an exception in an early one skips
                ' the later ones and shows a single alert.
                StaticItem01.SuperTip = GridHelper.BuildSuperToolTip(CallerVerifier.GetString2(-1143665975), LicenseManager.BuildStatusReport(), String.Empty, False)

                AppHelper.LoadSettingPairs()
                MainMenuHelper.LoadMappings()
                DataImporter.LoadStrings()
                TableLoader.LoadSettingsTable()
                TableLoader.InitializePrintTables()
                TableLoader.InitializeScanTables()
                TableLoader.InitializePickTables()

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143665996) & ex.Message.ToString, 10000)
            End Try
            If Not DataAccess.HasStoredLicense() Then
                DataAccess.SaveRegistrySettings()
            End If
            BarStatic11.Caption = AppHelper.GetTodayShortDate()

            BarStatic12.Caption = AppHelper.GetTimeOfDayText()

            ' Bonus skins are registered before SkinName is set below, so a bonus skin name stored
            ' in the registry can be applied.
            BonusSkins.Register()

            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143666047)

            Application.EnableVisualStyles()
            Try

                ' FormLauncher.IsDirty records whether TLS 1.1 and 1.2 could be enabled; it is
                ' distinct from DataAccess.IsDirty, which picks the database route.
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
                FormLauncher.IsDirty = True
            Catch
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143666067)), 10000)
                FormLauncher.IsDirty = False
            End Try

            UserLookAndFeel.Default.SkinName = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518017), CallerVerifier.GetString2(-1144291504))

            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143665758)

            ' CodeChars must hold at least seven entries here, because indices 5, 0 and 6 are read
            ' on this path and an out-of-range index would fall into the outer Catch.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506) Then
                If MainMenuHelper.UserName.Length = 0 Then
                    ' When no folder is configured, a default built from ServerAddress is saved to
                    ' the registry and to memory; a missing folder only produces a warning.
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144163697), AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CallerVerifier.GetString2(-1144174481)), RegistryValueKind.String)
                    MainMenuHelper.UserName = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CallerVerifier.GetString2(-1144174481))
                End If
                If Not IO.Directory.Exists(MainMenuHelper.UserName) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143665740)), MainMenuHelper.UserName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

            If MainMenuHelper.SentinelValue = 784512 Then
                ' Entry 0 of the code mask enables or disables two pairs of menu items, and entry
                ' 6 enables or disables a third group.
                If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then
                    ClientInfoItem.Enabled = True
                    SubMenu03.Enabled = True
                Else
                    ClientInfoItem.Enabled = False
                    SubMenu03.Enabled = False
                End If
                If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then
                    RibbonMenu35.Enabled = True
                    ModulesItem.Enabled = True
                Else
                    RibbonMenu35.Enabled = False
                    ModulesItem.Enabled = False
                End If
                If FormLauncher.CodeChars(6) = CallerVerifier.GetString2(-1144101506) Then
                    ToolbarSubItem12.Enabled = True
                    ToolbarItem27.Enabled = True
                    ToolbarItem26.Enabled = True
                Else
                    ToolbarSubItem12.Enabled = False
                    ToolbarItem27.Enabled = False
                    ToolbarItem26.Enabled = False
                    ' ToolbarSubItem38 is switched off in this Else but not switched on in the
                    ' matching branch.
                    ToolbarSubItem38.Enabled = False
                End If
            End If
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143665419)

            StartupUpdater.RecordSessionInfo(cKey)

            ' This conversion is outside any inner Try, so a non-numeric registry value reaches
            ' the outer Catch, which shows the error and requests shutdown.
            RemDays = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517861), CallerVerifier.GetString2(-1144099316)))

            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143665491) & RemDays.ToString() & CallerVerifier.GetString2(-1144108132)

            ' A positive interval is raised to at least 5000 ms, e.g. 1200 becomes 5000 and 60000
            ' stays; zero or less hides the status item.
            If RemDays > 0 Then
                If RemDays < 5000 Then
                    RemDays = 5000
                End If
                StaticItem012.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143665481))
                TickTimer.Interval = RemDays
                TickTimer.Enabled = True
                TickTimer.Tag = 1
            Else
                StaticItem012.Visibility = BarItemVisibility.Never
                StaticItem012.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143665560))
            End If
            Try

                tmr = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143665595), CallerVerifier.GetString2(-1144099316)))

                MainMenuHelper.LastResult &= TranslationModule.Translate(CallerVerifier.GetString2(-1143665608)) & tmr.ToString() & CallerVerifier.GetString2(-1144108132)

                ' Same 5000 ms floor as the tick timer; here a bad value only shows an alert
                ' because the read is wrapped in its own Try.
                If tmr > 0 Then

                    If tmr < 5000 Then
                        tmr = 5000
                    End If
                    RefreshTimer.Interval = tmr
                    RefreshTimer.Enabled = True
                    RefreshTimer.Tag = 1
                    ScheduleStatusItem.Visibility = BarItemVisibility.Always
                    ScheduleStatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144227339))
                Else
                    ScheduleStatusItem.Visibility = BarItemVisibility.Never
                    ScheduleStatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143665173))
                End If
            Catch

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143665156)), 10000)

            End Try
            Try

                Dim tmrCDI As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143665339), CallerVerifier.GetString2(-1144099316)))

                ' The captions are updated once right away, and DayInfoTimer gets this interval
                ' without the 5000 ms floor.
                If tmrCDI > 0 Then
                    UpdateBarCaptions(Nothing, Nothing)
                    DayInfoTimer.Interval = tmrCDI
                    DayInfoTimer.Enabled = True
                End If
            Catch
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143665373), 10000)
            End Try
            Try

                Dim tmrAD1 As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126008), CallerVerifier.GetString2(-1144099316)))

                MainMenuHelper.LastResult &= TranslationModule.Translate(CallerVerifier.GetString2(-1143664946)) & tmrAD1.ToString() & CallerVerifier.GetString2(-1144108132)

                ' This block also sets DayInfoTimer and runs after the one above, so when both
                ' values are positive this one wins, e.g. 1000 then 2000 gives 5000.
                If tmrAD1 > 0 Then

                    If tmrAD1 < 5000 Then
                        tmrAD1 = 5000
                    End If

                    DayInfoTimer.Interval = tmrAD1
                    DayInfoTimer.Enabled = True
                    DayInfoTimer.Tag = 1
                End If
            Catch
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143665156), 10000)
            End Try
            ' The caption is rebuilt from its current text and LastMessage, so calling this again
            ' would nest the previous caption inside the new one.
            BarStatic13.Caption = String.Format(CallerVerifier.GetString2(-1143664984), BarStatic13.Caption, MainMenuHelper.LastMessage)
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517408), CallerVerifier.GetString2(-1144099316)) = CallerVerifier.GetString2(-1144101506) Then
                AppHelper.WriteDiagnosticsReport()
            End If

            Dim silent As Boolean = False
            Dim licenseMessage As String = String.Empty
            If StartupUpdater.TryValidateLicense(silent, licenseMessage, showWarning) Then
                ' A missing value yields False, which VB compares equal to 0, so an absent setting
                ' shows the info alert rather than the window.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517517), False) = 0 Then
                    StartupUpdater.ShowInfoAlert()
                Else
                    ShowCoqfWindow(Nothing, Nothing)
                End If
            End If
            DataAccess.ReservedValue = DataAccess.BuildAltConnectionString(8)
            StartupUpdater.ApplyPendingUpdate()
            ' showWarning is read only after ApplyPendingUpdate, so the warning alert follows the
            ' update step.
            If showWarning Then
                StartupUpdater.ShowWarningAlert()
            End If

            Try

                Dim xmlPath As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144347090), String.Empty)

                If xmlPath.Length > 0 Then

                    ' A configured path that does not exist only raises an alert; the caller-ID
                    ' form stays closed.
                    If Not IO.File.Exists(xmlPath) Then
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143664963) & xmlPath & CallerVerifier.GetString2(-1143665054), 10000)
                    Else
                        Dim xmlRoot As XElement = XDocument.Load(xmlPath).Root
                        ' Boolean.Parse accepts only True or False text (any case); other text, or
                        ' a missing element, throws and shows the alert in the Catch.
                        FormLauncher.ShowWarnings = Boolean.Parse(xmlRoot.Element(CallerVerifier.GetString2(-1144346716)).Value)

                        If FormLauncher.ShowWarnings Then
                            OpenCallerIdForm(Nothing, Nothing)
                        End If

                    End If

                End If
            Catch ex As Exception

                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025408) & ex.Message.ToString, 10000)

            End Try
        Catch ex As Exception
            ' Any unhandled step lands here: the exception message is added to the trace, shown,
            ' written to diagnostics, and shutdown is requested.
            SplashScreenManager.CloseForm(False)
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143664675) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132)

            XtraMessageBox.Show(CallerVerifier.GetString2(-1143664675) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            AppHelper.WriteDiagnosticsReport()
            AppHelper.ShutdownApplication()
        Finally
            ' This Finally runs on both the success and the error path; the remote license check
            ' is allowed to fail silently, while a failed save shows a 10-second alert.
            SplashScreenManager.CloseForm(False)
            Try
                LicenseManager.CheckRemoteLicense(False)
            Catch
            End Try
            If Not LicenseManager.SaveLicenseRecord(False) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143664727), 10000)
            End If

            LicenseManager.CheckServerNotice(False)
        End Try

        Try
            ' Read only on the SqlClient path, and any failure is ignored, so IsAutoStartEnabled
            ' keeps its prior value.
            If DataAccess.IsDirty Then
                DataAccess.IsAutoStartEnabled = DataAccess.ExecuteScalarToBool(CallerVerifier.GetString2(-1143664798), DataAccess.Connection)
            End If
        Catch
        End Try
        If MainMenuHelper.SentinelValue = 784512 Then
            Try
                ' The flag is written before the welcome form is shown, so the form appears only
                ' on the first run that finds the default value.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143664886), CallerVerifier.GetString2(-1144099316)) = CallerVerifier.GetString2(-1144099316) Then
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143664886), CallerVerifier.GetString2(-1144101506), RegistryValueKind.String)
                    AppHost.AppHost.WelcomeForm.Show(Me)
                End If
            Catch
            End Try
            Try
                If LicenseManager.UsedSeats > 0 Then

                    ' The value name combines a fixed prefix with UsedSeats, so each count gets
                    ' its own entry; this method reads that entry but does not write it.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143664873) & LicenseManager.UsedSeats.ToString(), CallerVerifier.GetString2(-1144099316)) = CallerVerifier.GetString2(-1144099316) Then
                        AppHost.AppHost.ReleaseNotesForm.Show(Me)

                    End If

                End If
            Catch
            End Try
        End If

    End Sub

End Class
