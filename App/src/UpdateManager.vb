' Keeps the application's connection status, ribbon status items and numbered database files in
' step with the current settings. DataAccess.IsDirty chooses between two back ends throughout.
' When it is True, a SqlClient connection held by DataAccess is used and configured from
' DataAccess.SettingsKey. When it is False, DataAccess2 runs queries against database files found
' in the folder of DataAccess2.ExtraConnectionString. Several listing methods reload
' ExtraConnectionString from SettingsKey before using it, so calling any of them changes that
' shared value for later callers. Nearly every method catches its own exceptions and returns an
' empty string, Nothing, 0 or False instead of throwing.
Imports System.Data.SqlClient

''' <summary>
''' Every member is Shared and the class holds no fields, so all state it reads or changes lives in
''' DataAccess, DataAccess2, MainMenuHelper and the AppHost ribbon items.
''' </summary>
Public NotInheritable Class UpdateManager


    ''' <summary>kiểm tra file cấu hình có đủ dữ liệu kết nối hay không</summary>
    Public Shared Function ValidateSettings() As Boolean
        ' Runs three scalar queries through DataAccess2 and returns True only when all three
        ' results have at least one character. A Nothing result makes .Length throw, and the Catch
        ' turns that into False. Any error message is appended to MainMenuHelper.LastResult.
        Try
            ' Appends a marker to MainMenuHelper.LastResult before the queries run, so the shared
            ' log shows that the check started even if it fails later.
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143734492)
            Dim strServer As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144153147))
            Dim strDatabase As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144153203))
            Dim strUser As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143734527))
            ' Or is not short-circuiting, so all three lengths are evaluated. If any one of them
            ' is Nothing, the exception goes to the Catch.
            If strServer.Length = 0 Or strDatabase.Length = 0 Or strUser.Length = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' The exception text and a trailing string are appended to the same shared LastResult,
            ' after the marker written above.
            MainMenuHelper.LastResult &= ex.Message & CallerVerifier.GetString2(-1144108132)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works in four stages. It first tests and shows the DataAccess2 connection. When IsDirty is
    ''' set, it reopens DataAccess.Connection and rewrites the status captions. In Finally, it
    ''' assigns the mode-specific folder and file names and, if reloadData is set, reloads settings.
    ''' Last, it runs the license check. checkActivation only controls the service-status check
    ''' inside the IsDirty branch.
    ''' </summary>
    Public Shared Sub RefreshRibbonStatus(reloadData As Boolean, checkActivation As Boolean)
        Try

            ' The tested result replaces DataAccess2.ConnectionString. The next comparison treats
            ' one specific returned string as failure and any other value as success.
            DataAccess2.ConnectionString = DataAccess2.TestConnectionString(DataAccess2.ExtraConnectionString)

            If DataAccess2.ConnectionString <> CallerVerifier.GetString2(-1144026065) Then
                ' The shared connection is opened before GetDatabaseVersion and
                ' GetInstalledVersionText are called for the captions below.
                DataAccess2.SharedConnection = DataAccess2.OpenConnection(DataAccess2.ExtraConnectionString)
                AppHost.AppHost.AppHost.barConnectionStatus.Glyph = ImageResources.GetBitmap143()
                AppHost.AppHost.AppHost.barConnectionStatus.Appearance.ForeColor = Color.Empty
                AppHost.AppHost.AppHost.barConnectionStatus.Caption = DataAccess2.ExtraConnectionString
                AppHost.AppHost.AppHost.barConnectionStatus.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), DataAccess2.ExtraConnectionString, String.Empty, False)

                ' GetDatabaseVersion runs again for the tooltip, so two separate queries are made
                ' and their results could differ.
                AppHost.AppHost.AppHost.barDatabaseVersion.Caption = (TranslationModule.Translate(CallerVerifier.GetString2(-1144503716)) & CallerVerifier.GetString2(-1144066366) & GetDatabaseVersion())
                AppHost.AppHost.AppHost.barDatabaseVersion.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), TranslationModule.Translate(CallerVerifier.GetString2(-1144503716)) & CallerVerifier.GetString2(-1144066366) & GetDatabaseVersion(), String.Empty, False)

                AppHost.AppHost.AppHost.barServerInfo.Caption = CallerVerifier.GetString2(-1143649322) & GetInstalledVersionText()

            Else
                ' On failure, the caption shows a prefix plus the configured path in red, and a
                ' blocking error box appears. Execution then continues into the IsDirty block; it
                ' does not return here.
                AppHost.AppHost.AppHost.barConnectionStatus.Caption = CallerVerifier.GetString2(-1143750454) & DataAccess2.ExtraConnectionString
                AppHost.AppHost.AppHost.barConnectionStatus.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), CallerVerifier.GetString2(-1143750454) & DataAccess2.ExtraConnectionString, String.Empty, False)
                AppHost.AppHost.AppHost.barConnectionStatus.Appearance.ForeColor = Color.Red
                AppHost.AppHost.AppHost.barDatabaseVersion.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143750464))
                AppHost.AppHost.AppHost.barDatabaseVersion.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), TranslationModule.Translate(CallerVerifier.GetString2(-1143750464)), String.Empty, False)
                AppHost.AppHost.AppHost.barServerInfo.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143750491))
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143750504)) & DataAccess2.ExtraConnectionString & CallerVerifier.GetString2(-1144129041), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' This block runs whatever the DataAccess2 test above returned. In this mode it
            ' overwrites the connection caption, glyph and version captions set earlier.
            If DataAccess.IsDirty Then
                Try
                    ' The connection is closed first because ADO.NET connections reject a
                    ' ConnectionString change while open.
                    If DataAccess.Connection.State = ConnectionState.Open Then DataAccess.Connection.Close()
                    ' BuildStatusText(False) is called twice, once for the stored string and once
                    ' for the live connection, so both hold the value that was current at each
                    ' call.
                    DataAccess.ConnectionString = DataAccess.BuildStatusText(False)
                    DataAccess.Connection.ConnectionString = DataAccess.BuildStatusText(False)
                    DataAccess.Connection.Open()
                    ' The activation check has its own Try. A failure there shows a 10-second
                    ' alert but does not reach the Catch below, which would mark the connection as
                    ' lost.
                    If checkActivation Then
                        Try
                            ' EnforceTierLimit runs whatever CheckServiceStatus returned.
                            ' barActivation is only ever enabled here, never disabled.
                            DataAccess.IsSaved = DataAccess.CheckServiceStatus()
                            LicenseManager.EnforceTierLimit()
                            '-----------------------------------------------------
                            If DataAccess.IsSaved Then
                                AppHost.AppHost.AppHost.barActivation.Enabled = True
                            End If
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        End Try
                    End If
                    '-----------------------------------------------------------------------------
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty).ToString.Trim.Length > 0 Then
                        AppHost.AppHost.AppHost.barConnectionStatus.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143649412)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty)
                        AppHost.AppHost.AppHost.barConnectionStatus.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), TranslationModule.Translate(CallerVerifier.GetString2(-1143649412)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty), String.Empty, False)
                        ' A success notice is shown for 5000 ms through ShowErrorAlert. The same
                        ' caption text is built three times, for the caption, the tooltip and the
                        ' alert.
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143649412)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty), 5000)
                        '------------------
                    Else
                        ' IsSetupDone is set to True when the stored value starts with a fixed
                        ' prefix. It is never reset to False here.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty).ToString.StartsWith(CallerVerifier.GetString2(-1143750629)) Then DataAccess.IsSetupDone = True
                        AppHost.AppHost.AppHost.barConnectionStatus.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143649412)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty)
                        AppHost.AppHost.AppHost.barConnectionStatus.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), TranslationModule.Translate(CallerVerifier.GetString2(-1143649412)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty), String.Empty, False)
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143649412)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty), 5000)
                    End If

                    ' The connected glyph is set only after both caption branches have run.
                    AppHost.AppHost.AppHost.barConnectionStatus.Glyph = ImageResources.GetBitmap052()
                    AppHost.AppHost.AppHost.barDatabaseVersion.Caption = (TranslationModule.Translate(CallerVerifier.GetString2(-1144503716)) & CallerVerifier.GetString2(-1144066366) & GetDatabaseVersion())
                    AppHost.AppHost.AppHost.barDatabaseVersion.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), TranslationModule.Translate(CallerVerifier.GetString2(-1144503716)) & CallerVerifier.GetString2(-1144066366) & GetDatabaseVersion(), String.Empty, False)

                    AppHost.AppHost.AppHost.barServerInfo.Caption = CallerVerifier.GetString2(-1143649322) & GetInstalledVersionText()
                    AppHost.AppHost.AppHost.barServerInfo.SuperTip = GridHelper.BuildSuperToolTip(CallerVerifier.GetString2(-1144218070), CallerVerifier.GetString2(-1143649322) & GetInstalledVersionText(), String.Empty, False)

                Catch
                    ' Reached when closing, reconfiguring or opening the connection fails, or when
                    ' caption building throws. The Catch has no variable, so the cause is not
                    ' shown.
                    MainMenuHelper.SentinelValue = 184112

                    AppHost.AppHost.AppHost.barWarehouse.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144218162))
                    ' DataAccess.ConnectionString is cleared here. BuildVersionSummary later
                    ' passes that same field to ExecuteQueryReader.
                    DataAccess.ConnectionString = String.Empty

                    AppHost.AppHost.AppHost.barConnectionStatus.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143750167)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty)
                    AppHost.AppHost.AppHost.barConnectionStatus.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), TranslationModule.Translate(CallerVerifier.GetString2(-1143750167)) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144126082) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty), String.Empty, False)
                    ' The red colour goes through ItemAppearance.Normal, not through the
                    ' Appearance property used in the DataAccess2 branch.
                    AppHost.AppHost.AppHost.barConnectionStatus.ItemAppearance.Normal.ForeColor = Color.Red
                    AppHost.AppHost.AppHost.barConnectionStatus.Glyph = ImageResources.GetBitmap1224()
                End Try
            End If
        Catch ex As Exception
            ' Shows any error from the DataAccess2 stage or from the activation-free part of the
            ' IsDirty stage in a message box. Finally still runs afterwards.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            '-----------------------------------------------------------------------------------------------------------------
        Finally
            ' Runs even after exceptions, so these names always match the current mode. In IsDirty
            ' mode, AppDataFolderName and ExportFolderName get the same string and the two local
            ' bar items are hidden. Otherwise, ConfigFileName and FalseText share a string and the
            ' items are shown.
            If DataAccess.IsDirty Then
                DataAccess.AppDataFolderName = CallerVerifier.GetString2(-1144101506)
                DataAccess.LogFolderName = CallerVerifier.GetString2(-1144101247)
                DataAccess.DefaultBackgroundPath = CallerVerifier.GetString2(-1144828889)
                DataAccess.ExportFolderName = CallerVerifier.GetString2(-1144101506)
                DataAccess.ConfigFileName = CallerVerifier.GetString2(-1143750198)
                DataAccess.FalseText = CallerVerifier.GetString2(-1144099316)
                DataAccess.LastOpenedName = CallerVerifier.GetString2(-1143750179)
                AppHost.AppHost.AppHost.barLocalItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                AppHost.AppHost.AppHost.barLocalItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                DataAccess.AppDataFolderName = CallerVerifier.GetString2(-1144129865)
                DataAccess.LogFolderName = CallerVerifier.GetString2(-1144074046)
                DataAccess.DefaultBackgroundPath = CallerVerifier.GetString2(-1144194814)
                DataAccess.ExportFolderName = CallerVerifier.GetString2(-1144004860)
                DataAccess.ConfigFileName = CallerVerifier.GetString2(-1144518654)
                DataAccess.FalseText = CallerVerifier.GetString2(-1144518654)
                DataAccess.LastOpenedName = CallerVerifier.GetString2(-1144518626)
                AppHost.AppHost.AppHost.barLocalItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                AppHost.AppHost.AppHost.barLocalItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

            ' Settings are reloaded only after the mode-specific names above are assigned.
            If reloadData Then
                DatabaseHelper.LoadSettings()
                RemoteSync.RefreshCurrent()
            End If
        End Try
        Try
            ' Runs after everything else, with all exceptions ignored, so a license failure never
            ' stops the status refresh.
            LicenseManager.CheckLicenseState()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sends the same query text to whichever back end IsDirty selects. In IsDirty mode it goes to
    ''' DataAccess.Connection; otherwise it goes through DataAccess2. Any failure returns an empty
    ''' string.
    ''' </summary>
    Public Shared Function GetDatabaseVersion() As String
        Try
            If DataAccess.IsDirty Then
                Return DataAccess.QueryStringOnConnection(CallerVerifier.GetString2(-1143749890), DataAccess.Connection)
            Else : Return DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143749890))
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Treats ExtraConnectionString as a file path. It takes that path's directory and returns the
    ''' text after the last occurrence of a search string in the full directory name. For example, a
    ''' match at position 7 in a 12-character name gives Substring(8, 4), the last four characters.
    ''' Any exception returns an empty string.
    ''' </summary>
    Public Shared Function GetDataFolderName() As String
        Try
            Dim new_file_name As String
            Dim di As New IO.DirectoryInfo(IO.Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
            new_file_name = di.FullName
            'lấy ra kho hiện tại
            Dim inds As Integer = new_file_name.LastIndexOf(CallerVerifier.GetString2(-1144129081))
            ' The test is greater than zero, so a match at position 0 returns an empty string, the
            ' same as no match (-1).
            If inds > 0 Then
                Return new_file_name.Substring(inds + 1, new_file_name.Length - inds - 1)
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>Lấy ra svr</summary>
    Public Shared Function GetInstalledVersionText() As String
        ' In IsDirty mode, returns the first segment of a stored setting after removing the
        ' instance-id prefix, or an empty string if that setting is empty. Otherwise, it looks up
        ' the folder name from GetDataFolderName in the MainMenuHelper.DatabaseName file. An empty
        ' folder name or a missing file both give an empty string without a query.
        Try
            If DataAccess.IsDirty Then
                ' GetValue returns an Object, and the = comparison with String.Empty relies on
                ' late-bound conversion of the setting.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty) = String.Empty Then
                    Return String.Empty
                Else
                    Dim instance_id As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144503264), String.Empty)
                    Return ExtractFirstSegment(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty), instance_id)
                End If

            Else
                Dim new_file_name As String = GetDataFolderName()
                If new_file_name.Length > 0 Then
                    If IO.File.Exists(MainMenuHelper.DatabaseName) Then
                        Dim ter As String
                        ' Single quotes in the folder name are doubled so the name can sit inside
                        ' a quoted SQL literal.
                        ter = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143749975) & new_file_name.Replace("'", "''") & CallerVerifier.GetString2(-1144461161), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                        Return ter
                    Else
                        Return String.Empty
                    End If
                Else
                    Return String.Empty
                End If
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Accepts only a code of exactly three characters. For example, "007" is queried, while "07"
    ''' or "0071" returns an empty string without any query. Quotes are doubled before the code is
    ''' placed in the SQL text.
    ''' </summary>
    Public Shared Function LoadVersionFile(code As String) As String
        Try
            If code.Length = 3 Then
                Dim ter As String
                ter = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143750048) & code.Replace("'", "''") & CallerVerifier.GetString2(-1144461161), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                Return ter
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Same three-character rule and quoting as LoadVersionFile. Only the query prefix differs;
    ''' both share the same closing string.
    ''' </summary>
    Public Shared Function LoadTemplateFile(code As String) As String
        Try
            If code.Length = 3 Then
                Dim ter As String
                ter = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143750109) & code.Replace("'", "''") & CallerVerifier.GetString2(-1144461161), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                Return ter
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the code is three characters, IsNumeric accepts it, the DatabaseName
    ''' file exists, and the lookup returns nothing for the code. Each failing step returns False
    ''' and, when showMessage is set, shows an information box first. The lookup uses the same query
    ''' text as GetInstalledVersionText.
    ''' </summary>
    Public Shared Function ValidateVersionNumber(code As String, showMessage As Boolean) As Boolean
        Try
            'Kiểm tra độ dài của Ma_Kho, nếu bằng ba và là số thì ok, còn không thì bỏ qua hàm
            If code.Length <> 3 Then
                If showMessage Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143749649)) & code, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return False
            Else
                ' The length test comes first, so IsNumeric only ever sees three-character input.
                If Not IsNumeric(code) Then
                    If showMessage Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143749748)) & code, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Return False
                End If
                Dim new_file_name As String
                If IO.File.Exists(MainMenuHelper.DatabaseName) Then
                    ' The code is concatenated without quote doubling. It has already passed
                    ' IsNumeric at this point.
                    new_file_name = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143749975) & code & CallerVerifier.GetString2(-1144461161), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                    If new_file_name.Length = 0 Then
                        Return True
                    Else
                        ' A non-empty lookup result means the code is already in use. That result
                        ' is inserted into a translated format string and the method returns
                        ' False.
                        If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143749849)), new_file_name), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                Else
                    If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143749440)), MainMenuHelper.DatabaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Reloads ExtraConnectionString from SettingsKey and lists matching files in its folder. For
    ''' each file, it drops the last four characters of the name and removes a fixed prefix, then
    ''' keeps the largest stem that IsNumeric accepts. It returns 0 for a missing folder (after a
    ''' warning), no matches, or any exception. A name shorter than four characters throws and the
    ''' whole call returns 0.
    ''' </summary>
    Public Shared Function GetHighestFileNumber() As Integer
        Try
            DataAccess2.ExtraConnectionString = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163779), String.Empty)
            Dim di As New IO.DirectoryInfo(IO.Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
            If Not di.Exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143749599)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return 0
            End If
            Dim fils() As IO.FileInfo = di.GetFiles(CallerVerifier.GetString2(-1143749176))
            Dim huy As String
            Dim k As Integer = 0
            For Each fil As IO.FileInfo In fils
                huy = fil.Name.Substring(0, fil.Name.Length - 4).Replace(CallerVerifier.GetString2(-1143335647), String.Empty)
                If IsNumeric(huy) Then
                    ' Mixing String and Integer makes VB compare numerically. For example, stems
                    ' "3" and "12" yield 12; a text comparison would have picked "3".
                    If huy > k Then k = huy
                End If
            Next
            Return k
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Builds the path for the next number (highest plus one), for example 12 becomes prefix &amp;
    ''' "13" &amp; suffix in the settings folder. Only a path is returned; no file is created.
    ''' Returns an empty string on a missing folder or an error.
    ''' </summary>
    Public Shared Function CreateNextFile() As String 'lấy về tên file db cho kho mới
        Try
            DataAccess2.ExtraConnectionString = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163779), String.Empty)
            Dim di As New IO.DirectoryInfo(IO.Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
            If Not di.Exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143749599)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return String.Empty
            End If
            ' GetHighestFileNumber reloads the same setting, so it works on the folder already
            ' checked here and will not show its own warning.
            Return AppHelper.CombinePathSegments(di.FullName, CallerVerifier.GetString2(-1143335647) & (GetHighestFileNumber() + 1).ToString & CallerVerifier.GetString2(-1144150690))
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Same folder lookup as CreateNextFile but uses the given number as is, so 5 becomes prefix
    ''' &amp; "5" &amp; suffix and -5 becomes prefix &amp; "-5" &amp; suffix.
    ''' </summary>
    Public Shared Function BuildFilePathForNumber(number As Integer) As String 'lấy về tên file db theo số
        Try
            DataAccess2.ExtraConnectionString = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163779), String.Empty)
            Dim di As New IO.DirectoryInfo(IO.Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
            If Not di.Exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143749599)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return String.Empty
            End If
            Return AppHelper.CombinePathSegments(di.FullName, CallerVerifier.GetString2(-1143335647) & number.ToString & CallerVerifier.GetString2(-1144150690))
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Collects file stems from the settings folder that Integer.TryParse accepts, so "1.5" is
    ''' skipped even though GetHighestFileNumber would count it. It returns Nothing, not an empty
    ''' list, for a missing folder or an error, and callers that read .Count then throw.
    ''' </summary>
    Public Shared Function ListVersionNumbers() As List(Of String)
        Try
            DataAccess2.ExtraConnectionString = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163779), String.Empty)
            Dim di As New IO.DirectoryInfo(IO.Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
            If Not di.Exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143749599)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If
            Dim fils As IO.FileInfo() = di.GetFiles(CallerVerifier.GetString2(-1143749176))
            Dim fs As New List(Of String)
            fs.Clear()
            For Each fil As IO.FileInfo In fils
                Dim huy As String = fil.Name.Substring(0, fil.Name.Length - 4).Replace(CallerVerifier.GetString2(-1143335647), String.Empty)
                Dim anint As Integer
                If Integer.TryParse(huy, anint) Then
                    fs.Add(huy)
                End If
            Next
            ' Sort compares the stems as strings, so "10" comes before "9" in the result.
            fs.Sort()
            Return fs
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Works like ListVersionNumbers on a given folder and leaves ExtraConnectionString unchanged.
    ''' The warning appears only when showMessage is set.
    ''' </summary>
    Public Shared Function ListVersionFiles(folder As String, fullPath As Boolean, showMessage As Boolean) As List(Of String)
        Try
            Dim di As New IO.DirectoryInfo(folder)
            If Not di.Exists Then
                If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143749599)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If
            Dim fils As IO.FileInfo() = di.GetFiles(CallerVerifier.GetString2(-1143749176))
            Dim fs As New List(Of String)
            fs.Clear()
            Dim huy As String
            For Each fil As IO.FileInfo In fils
                huy = fil.Name.Substring(0, fil.Name.Length - 4).Replace(CallerVerifier.GetString2(-1143335647), String.Empty)
                Dim anint As Integer
                If Integer.TryParse(huy, anint) Then
                    If fullPath Then
                        ' The full path is rebuilt from the folder argument and the parsed stem
                        ' text, so a file with stem "007" is returned with "007", not "7".
                        fs.Add(AppHelper.CombinePathSegments(folder, CallerVerifier.GetString2(-1143335647) & huy & CallerVerifier.GetString2(-1144150690)))
                    Else
                        fs.Add(huy)
                    End If
                End If
            Next
            fs.Sort()
            Return fs
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Removes every occurrence of prefix followed by the delimiter, not just a leading one, and
    ''' returns the text before the first remaining delimiter. Writing the delimiter as D,
    ''' "abcDsrvDxyz" with prefix "abc" becomes "srvDxyz" and returns "srv". If no delimiter is
    ''' left, or text is Nothing, the result is an empty string.
    ''' </summary>
    Public Shared Function ExtractFirstSegment(text As String, prefix As String) As String
        Try
            text = text.Replace(prefix & CallerVerifier.GetString2(-1144076964), String.Empty)
            Dim fl As Integer = text.IndexOf(CallerVerifier.GetString2(-1144076964))
            If fl > -1 Then
                Return text.Substring(0, fl)
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds one text summary of databases. In IsDirty mode, entries come from rows of a server
    ''' query whose name column starts with the stored instance id. Otherwise, they come from the
    ''' numbered files listed by ListVersionNumbers. For each database, it reads four fields from
    ''' its first row and appends an entry only when the first two are non-empty. An error anywhere
    ''' outside the per-row handlers returns an empty string.
    ''' </summary>
    Public Shared Function BuildVersionSummary(excludeCurrent As Boolean) As String
        Try
            Dim huy As String = String.Empty
            Dim ngay_ks_da_ghi As String = String.Empty
            Dim svr As String = String.Empty
            Dim version As String = String.Empty
            Dim ter As String = String.Empty

            Dim fils As List(Of String)
            Dim line As Integer = 0
            Dim db, svr_1, dbf As String
            Dim eerr As Exception
            If DataAccess.IsDirty Then
                db = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144503264), String.Empty)
                dbf = CallerVerifier.GetString2(-1144514307)
                ' The query uses DataAccess.ConnectionString, which RefreshRibbonStatus clears
                ' when reconnecting fails.
                Dim rs As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, dbf, True)
                If rs.HasRows Then
                    Do While rs.Read
                        If rs(CallerVerifier.GetString2(-1144030224)).ToString.StartsWith(db) Then
                            'Kiểm tra nếu khác với kho hiện tại thì thêm vào danh sách
                            If Not excludeCurrent Or (excludeCurrent And rs(CallerVerifier.GetString2(-1144030224)).ToString <> DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty)) Then
                                svr_1 = ExtractFirstSegment(rs(CallerVerifier.GetString2(-1144030224)), db)
                                dbf = CallerVerifier.GetString2(-1143749155)
                                Try
                                    ' Each matching database gets its own connection, built by
                                    ' ReadConnectionFromRegistry with 10 as the second argument.
                                    ' Any failure in this block skips that row silently.
                                    Dim rs1 As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ReadConnectionFromRegistry(rs(CallerVerifier.GetString2(-1144030224)), 10, String.Empty), dbf, False)
                                    ' The four fields are reset per row so values from an earlier
                                    ' database cannot carry into this entry.
                                    huy = String.Empty : ngay_ks_da_ghi = String.Empty : svr = String.Empty : version = String.Empty
                                    If rs1.HasRows Then
                                        rs1.Read()
                                        Try
                                            ' If one field read fails, a 10-second alert appears
                                            ' and the fields read before the failure are kept.
                                            huy = rs1(CallerVerifier.GetString2(-1144342097))
                                            ngay_ks_da_ghi = rs1(CallerVerifier.GetString2(-1144504012))
                                            svr = rs1(CallerVerifier.GetString2(-1144504057))
                                            version = rs1(CallerVerifier.GetString2(-1144166614))
                                        Catch eerr
                                            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143749219)) & eerr.Message.ToString, 10000)
                                        End Try
                                        rs1.Close() : rs1 = Nothing
                                        If huy.Length > 0 And ngay_ks_da_ghi.Length > 0 Then
                                            ' line counts appended entries only, so numbering has
                                            ' no gaps. If the first and third rows qualify, they
                                            ' become entries 1 and 2.
                                            line += 1
                                            ter += CallerVerifier.GetString2(-1143749286) & line.ToString & CallerVerifier.GetString2(-1143749330) & svr_1 & CallerVerifier.GetString2(-1143749313) & huy & CallerVerifier.GetString2(-1143749358) & ngay_ks_da_ghi & CallerVerifier.GetString2(-1143748865) & svr & CallerVerifier.GetString2(-1143748924) & rs(CallerVerifier.GetString2(-1144030224)) & CallerVerifier.GetString2(-1143748931) & version & CallerVerifier.GetString2(-1143748964)
                                        End If
                                    End If
                                Catch
                                End Try
                            End If
                        End If
                    Loop
                End If
                rs.Close() : rs = Nothing
                ' The last 10 characters are cut from the joined text. With no entries, ter is
                ' empty, Substring throws, and the outer Catch returns an empty string.
                ter = ter.Substring(0, ter.Length - 10)
                Return ter
            Else
                fils = New List(Of String)
                fils = ListVersionNumbers()
                Dim di As New IO.DirectoryInfo(IO.Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
                Dim huya, verx As String
                ' line is reused as the list index. Entries here are labelled by the file stem,
                ' not by a running count.
                For line = 0 To fils.Count - 1
                    huya = fils(line)
                    verx = AppHelper.CombinePathSegments(di.FullName, CallerVerifier.GetString2(-1143335647) & huya.ToString.Trim & CallerVerifier.GetString2(-1144150690))
                    ' The rebuilt path must match ExtraConnectionString exactly as text.
                    ' ListVersionNumbers has just reloaded that value from the settings.
                    If excludeCurrent And verx = DataAccess2.ExtraConnectionString Then Continue For 'db đang chạy, ko thêm vào danh sách
                    dbf = CallerVerifier.GetString2(-1143749155)
                    ' An OleDb reader is opened per file on its path, with the same per-database
                    ' query used by the IsDirty branch.
                    Dim rs As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnDatabase(dbf, verx, String.Empty)
                    huy = String.Empty : ngay_ks_da_ghi = String.Empty : svr = String.Empty : version = String.Empty
                    If rs.HasRows Then
                        rs.Read()
                        Try
                            huy = rs(CallerVerifier.GetString2(-1144342097))
                            ngay_ks_da_ghi = rs(CallerVerifier.GetString2(-1144504012))
                            svr = rs(CallerVerifier.GetString2(-1144504057))
                            version = rs(CallerVerifier.GetString2(-1144166614))
                        Catch eerr
                            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143749219)) & eerr.Message.ToString, 10000)
                        End Try
                    End If
                    rs.Close() : rs = Nothing

                    ' The same rule as the server branch applies: both of the first two fields
                    ' must be non-empty for the entry to be kept.
                    If huy.Length > 0 And ngay_ks_da_ghi.Length > 0 Then
                        ter &= CallerVerifier.GetString2(-1143749286) & huya.ToString & CallerVerifier.GetString2(-1143749081) & huy & CallerVerifier.GetString2(-1143749358) & ngay_ks_da_ghi & CallerVerifier.GetString2(-1143748865) & svr & CallerVerifier.GetString2(-1143749065) & huya.ToString.Trim & CallerVerifier.GetString2(-1143748931) & version & CallerVerifier.GetString2(-1143748964)
                    End If
                Next
                ' The same 10-character trim applies. With no entries, the Substring failure makes
                ' the method return an empty string.
                ter = ter.Substring(0, ter.Length - 10)
                Return ter
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Takes the numbers from ListVersionNumbers, which uses the settings folder, but builds each
    ''' path under the folder argument. For every file, it runs two queries whose results keep only
    ''' their first 10 characters, plus the query text GetDatabaseVersion uses. A file gets an entry
    ''' only when both trimmed results are non-empty.
    ''' </summary>
    Public Shared Function BuildFileSummary(folder As String, excludeCurrent As Boolean) As String
        Try
            Dim fils As New List(Of String)
            fils = ListVersionNumbers()
            Dim ter As String = String.Empty
            Dim di As New IO.DirectoryInfo(folder)
            Dim d1, d2, date_bal, huiy, fileNo As String
            Dim huya As Integer
            For huya = 0 To fils.Count - 1
                fileNo = fils(huya)
                huiy = AppHelper.CombinePathSegments(di.FullName, CallerVerifier.GetString2(-1143335647) & fileNo.ToString.Trim & CallerVerifier.GetString2(-1144150690))
                If excludeCurrent And huiy = DataAccess2.ExtraConnectionString Then Continue For 'db đang chạy, ko thêm vào danh sách
                ' A non-empty result shorter than 10 characters makes the Substring below throw,
                ' and the whole method returns an empty string.
                d1 = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143748614), huiy, String.Empty, True)
                d2 = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143748652), huiy, String.Empty, True)
                If d1.Length > 0 Then
                    d1 = d1.Substring(0, 10)
                End If
                If d2.Length > 0 Then
                    d2 = d2.Substring(0, 10)
                End If
                ' This third value is appended whether or not it is empty. Only the two trimmed
                ' results decide whether the entry is kept.
                date_bal = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1143749890), huiy, String.Empty, True)
                If d1.Length > 0 And d2.Length > 0 Then
                    ter &= CallerVerifier.GetString2(-1143749286) & fileNo.ToString & CallerVerifier.GetString2(-1143749081) & d1 & CallerVerifier.GetString2(-1143749358) & d2 & CallerVerifier.GetString2(-1143748865) & date_bal & CallerVerifier.GetString2(-1143749065) & fileNo.ToString.Trim & CallerVerifier.GetString2(-1143748730)
                End If
            Next
            ' As in BuildVersionSummary, the final 10 characters are removed, and an empty summary
            ' leads to an empty return through the Catch.
            ter = ter.Substring(0, ter.Length - 10)
            Return ter
        Catch
            Return String.Empty
        End Try
    End Function

End Class
