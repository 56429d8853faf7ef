' Runs the main form's startup. It shows a wait form, records the startup folder in the settings
' registry key, resolves the data folder and the database path, and puts the database file in
' place, asking for another folder until the file exists. Then it restores key files under a "zip"
' subfolder when they are missing, settles the report path, tests the connection and calls
' RunStartup only when that test passes its check. Progress lines are appended to
' MainMenuHelper.LastResult throughout, and the wait form is closed in Finally on every path.
Imports System.IO
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' Order matters here: ServerAddress and the app_db setting must be settled before DatabaseName
    ''' is derived from them, and LoadConnectionSettings runs only after the database file has been
    ''' found or copied.
    ''' </summary>
    Public Sub RunStartupSequence()
        Dim tempDatabasePath, tempFolderCrystal, tempTitle, folderTemp As String
        Try
            MainMenuHelper.LastResult &= ""
            ' The wait form stays up through the whole sequence. The Finally block closes it on
            ' every exit.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If My.Application.Info.Version.ToString.Substring(0, My.Application.Info.Version.ToString.Length - 1) = "5.7.0.12" Then
                BarStatic13.Caption = String.Format("Version 5.7.0.12{0}.", LicenseManager.TrimVersionSuffix(My.Application.Info.Version.ToString))
            Else
                BarStatic13.Caption = String.Format("Version 5.7.0.12{0}.", My.Application.Info.Version.ToString())
            End If

            DataAccess.SettingsKey.SetValue("app_path", Application.StartupPath, RegistryValueKind.String)
            MainMenuHelper.LastResult &= ""

            ' A missing registry value reads back as an empty string, so the length test below
            ' treats an absent value and an empty one alike.
            MainMenuHelper.ServerAddress = CStr(DataAccess.SettingsKey.GetValue("productive_path", String.Empty))

            ' First-run case: when both productive_path and app_db are empty, the startup folder
            ' becomes the data folder and both values are stored. Otherwise, if the stored folder
            ' no longer exists, the user is asked to pick one.
            If MainMenuHelper.ServerAddress.Length = 0 And DataAccess.SettingsKey.GetValue("app_db", String.Empty).ToString.Length = 0 Then
                MainMenuHelper.ServerAddress = Application.StartupPath
                DataAccess.SettingsKey.SetValue("productive_path", MainMenuHelper.ServerAddress, RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("app_db", AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, ""), RegistryValueKind.String)
                MainMenuHelper.LastResult &= ""

            ElseIf Not Directory.Exists(MainMenuHelper.ServerAddress) Then
                MainMenuHelper.ServerAddress = AppHelper.BrowseForFolder("C:\solvitia")
                DataAccess.SettingsKey.SetValue("productive_path", MainMenuHelper.ServerAddress, RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("app_db", AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, ""), RegistryValueKind.String)
            End If
            ' UserName holds the stored app_db path, and DatabaseName is built from it on the next
            ' lines.
            MainMenuHelper.UserName = CStr(DataAccess.SettingsKey.GetValue("app_db", String.Empty))
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & "" & MainMenuHelper.ServerAddress & Environment.NewLine
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & "" & MainMenuHelper.UserName & Environment.NewLine

            MainMenuHelper.DatabaseName = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "")
            tempTitle = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "CmdLine.dll")
            ' When the database file is missing but CmdLine.dll sits in the data folder, that file
            ' is copied to the database path. A failure to delete the source afterwards is
            ' swallowed, so startup goes on with the copy in place.
            If Not File.Exists(MainMenuHelper.DatabaseName) And File.Exists(tempTitle) Then
                Call AppHelper.RunAsAdministrator(Application.StartupPath)
                My.Computer.FileSystem.CopyFile(tempTitle, MainMenuHelper.DatabaseName)
                MainMenuHelper.LastResult &= ""

                Try
                    My.Computer.FileSystem.DeleteFile(tempTitle)
                    MainMenuHelper.LastResult = MainMenuHelper.LastResult & TranslationModule.Translate("") & ""
                Catch

                End Try
            ElseIf Not File.Exists(MainMenuHelper.DatabaseName) Then
                ' Loops until the database file exists. Yes writes the diagnostics report and
                ' shuts down; No asks for another data folder and checks the stored app_db path again.
                While File.Exists(MainMenuHelper.DatabaseName) = False
                    ' Closes the wait form so the message box is not hidden behind it.
                    SplashScreenManager.CloseForm(False)
                    If XtraMessageBox.Show(TranslationModule.Translate("Database ") & MainMenuHelper.DatabaseName & "" & TranslationModule.Translate(" missing.") & Environment.NewLine & TranslationModule.Translate("Copy database from the setup location?") & Environment.NewLine & TranslationModule.Translate("Press No to choose another location"), TranslationModule.Translate("Not Found"), MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                        Call AppHelper.WriteDiagnosticsReport()
                        Call AppHelper.ShutdownApplication()
                    Else
                        ' The new folder is stored as productive_path, but DatabaseName is rebuilt
                        ' from the UserName value that was read before the loop.
                        MainMenuHelper.ServerAddress = AppHelper.BrowseForFolder("C:\solvitia")
                        DataAccess.SettingsKey.SetValue("productive_path", MainMenuHelper.ServerAddress, RegistryValueKind.String)
                        MainMenuHelper.DatabaseName = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "")
                    End If
                End While

            End If

            Call DataAccess.LoadConnectionSettings()
            ' The result is used further down: an empty string selects the CrystalReports folder
            ' as the default report path, and any other value selects Reports.
            Dim adminSubDealer As String = DataAccess2.ExecuteStringQuery("admin_sub_dealer", MainMenuHelper.DatabaseName, "", True)
            MainMenuHelper.LastResult &= ""
            folderTemp = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "zip")
            tempDatabasePath = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "zip\u.txt")
            If Not File.Exists(tempDatabasePath) And File.Exists(folderTemp) Then
                Call DecryptFile(folderTemp)
                Call UpdateFolderSettings()
                If Not Directory.Exists(AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "zip")) Then
                    Call Directory.CreateDirectory(AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "zip"))
                End If
                My.Computer.FileSystem.CopyFile(folderTemp, tempDatabasePath)
            End If
            tempFolderCrystal = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "crys.key")
            tempDatabasePath = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "zip\dire.txt")

            ' Same pattern for crys.key and zip\dire.txt, with a log line recording the decrypted
            ' source.
            If Not File.Exists(tempDatabasePath) And File.Exists(tempFolderCrystal) Then
                Call DecryptFile(tempFolderCrystal)
                MainMenuHelper.LastResult = MainMenuHelper.LastResult & "Decript Folder In " & tempFolderCrystal & Environment.NewLine
                If Not Directory.Exists(AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "zip")) Then
                    Call Directory.CreateDirectory(AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "zip"))
                End If
                My.Computer.FileSystem.CopyFile(tempFolderCrystal, tempDatabasePath)
            End If
            DataAccess2.ExtraConnectionString = CStr(DataAccess.SettingsKey.GetValue("crys_path", String.Empty))
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & "Crys_path " & DataAccess2.ExtraConnectionString & Environment.NewLine
            ' An empty crys_path gets a default under the data folder, and that default is stored
            ' so later runs read it back. A stored path that File.Exists does not find is replaced
            ' by the user's file choice, stored, and followed by a ribbon refresh.
            If DataAccess2.ExtraConnectionString = String.Empty Then
                If adminSubDealer.Length = 0 Then
                    DataAccess2.ExtraConnectionString = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "CrystalReports\")
                Else
                    DataAccess2.ExtraConnectionString = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "Reports\")
                End If
                DataAccess.SettingsKey.SetValue("crys_path", DataAccess2.ExtraConnectionString, RegistryValueKind.String)
            ElseIf Not File.Exists(DataAccess2.ExtraConnectionString) Then
                MainMenuHelper.LastResult = MainMenuHelper.LastResult & "Reports not Exist " & DataAccess2.ExtraConnectionString & Environment.NewLine
                DataAccess2.ExtraConnectionString = AppHelper.BrowseForOpenFile(False, TranslationModule.Translate("Crystal Report") & "\")
                DataAccess.SettingsKey.SetValue("crys_path", DataAccess2.ExtraConnectionString, RegistryValueKind.String)
                UpdateManager.RefreshRibbonStatus(False, True)
            End If
            UpdateManager.RefreshRibbonStatus(False, False)
            MainMenuHelper.LastResult &= "Check Connection." & Environment.NewLine
            ' The result of TestConnectionString becomes ConnectionString. RunStartup runs only
            ' when it differs from the fixed value compared on the next line.
            DataAccess2.ConnectionString = DataAccess2.TestConnectionString(DataAccess2.ExtraConnectionString)
            If DataAccess2.ConnectionString <> "BKDVTPHM" Then
                Call RunStartup()

            End If
            UpdateManager.RefreshRibbonStatus(False, True)
        Catch ex As Exception
            ' Any exception from the steps above ends up here. The message is logged and shown,
            ' then the diagnostics report is written and the application shuts down.
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & "Disk Primari copy database error. Aplikasi tetap lanjut sampai errror." & ex.Message.ToString & Environment.NewLine
            XtraMessageBox.Show("Disk Primari copy database error. Aplikasi tetap lanjut sampai errror." & ex.Message.ToString, TranslationModule.Translate("Not Found"), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Call AppHelper.WriteDiagnosticsReport()
            Call AppHelper.ShutdownApplication()
        Finally
            ' Runs on every path, including after the missing-database loop has already closed the
            ' wait form.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
