' Runs one-off upgrade scripts against the HotelDb database on a named SQL Server, with four
' variants that share one pattern. Each variant points a ComApplication at the master database as
' sa, builds an ordered list of SQL command strings, and passes them to connection.Open one at a
' time while a DevExpress progress bar advances. A variant returns its own nonempty code ("1" to
' "4") on success, or an empty string on a failed connection or any command error. The registry
' flag written at the start is always rewritten with other values in Finally, and the first three
' variants also call RestoreMultiUser there.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json
Imports Microsoft.Win32
Imports System.Reflection
Imports DevExpress.XtraEditors.Controls

Partial Module DatabaseScripts

    ''' <summary>
    ''' Renames HotelDb's logical data and log files, creates and runs a replication stored
    ''' procedure, checks several web tables and a procedure, then renames the logical files back,
    ''' returning "1" on success.
    ''' </summary>
    Public Function ExecuteSetupWithRegistryUpdate(ByVal serverName As String, ByVal showMessages As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String

        Dim connection As New ComApplication
        ' Set inside the progress loop only, so a failure in the earlier single-user loop is
        ' reported with the exception message alone.
        Dim currentCommand = String.Empty
        Try
            ' Paired with the WriteRegistryFlag call in Finally, which runs on every exit path,
            ' including the early return below.
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = "server=" & serverName & ";user id=sa;password=YOUR_PASSWORD;database=master"
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            ' A Count of zero after the initial Open counts as a failed connection; nothing is
            ' run, but Finally still executes.
            If connection.Count = 0 Then
                If showMessages = True Then Toast(TranslationModule.Translate("Database Connection Failed" & vbCrLf & serverName))
                Return String.Empty

            End If
            Dim Cmds As New List(Of String)
            ' SINGLE_USER WITH ROLLBACK IMMEDIATE rolls back and disconnects other sessions. It
            ' runs in its own loop before the progress bar is set up, so it isn't counted in the
            ' progress.
            Cmds.Add("ALTER DATABASE [HotelDb] SET SINGLE_USER WITH ROLLBACK IMMEDIATE")
            connection.Refresh()
            For Kz = 0 To Cmds.Count - 1
                connection.Open(Cmds(Kz), , 128)
                Application.DoEvents()

            Next
            connection.Refresh()
            Cmds.Clear()

            ' MODIFY FILE with NEWNAME changes only logical file names, not the physical files;
            ' the last two commands in this list rename them back.
            Cmds.Add("ALTER DATABASE [HotelDb] MODIFY FILE (NAME = N'HotelDb_DATA', NEWNAME = N'GhostHotelDb_DATA')")
            Cmds.Add("ALTER DATABASE [HotelDb] MODIFY FILE (NAME = N'HotelDb_LOG', NEWNAME = N'GhostHotelDb_LOG')")
            Cmds.Add("USE [master]")
            Cmds.Add("ALTER AUTHORIZATION ON DATABASE::[HotelDb] TO [sa]")
            ' The procedure is checked while master is current, then run after USE [HotelDb] so it
            ' executes in the hotel database.
            Cmds.Add(SqlCmd_CheckExistSP("sp_HotelDB_Special_Replication"))
            Cmds.Add("USE [HotelDb]")
            Cmds.Add("EXEC [sp_HotelDB_Special_Replication]")
            Cmds.Add(SqlCmd_CheckExistTable("TK_Web_CategoryDetail"))
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_Categories"))
            Cmds.Add(SqlCmd_CheckExistTable("TK_Web_TabelsInfo"))
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_Tables"))
            Cmds.Add(SqlCmd_CheckExistTable("TK_Web_RoomClasses"))
            Cmds.Add(SqlCmd_CheckExistSP("sp_Tk_Restaurant_CxWs_GetRoomClasses"))
            ' These two commands address the database named GhostHotelDb, not HotelDb.
            Cmds.Add("ALTER DATABASE [GhostHotelDb] MODIFY FILE (NAME = N'GhostHotelDb_DATA', NEWNAME = N'HotelDb_DATA')")
            Cmds.Add("ALTER DATABASE [GhostHotelDb] MODIFY FILE (NAME = N'GhostHotelDb_LOG', NEWNAME = N'HotelDb_LOG')")

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' With Step 1 and Maximum equal to the command count, each command moves the bar by
            ' one. This list has 15 commands, so each one adds about 6.7 percent.
            progressBar.Properties.Maximum = Cmds.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            connection.Refresh()
            For Kz = 0 To Cmds.Count - 1
                currentCommand = Cmds(Kz)
                ' An exception from any command ends the loop, so later commands, including the
                ' renames back, don't run; currentCommand still holds the failing text for the
                ' error toast.
                connection.Open(Cmds(Kz), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Refresh()

            Try
                ' The value name is "UpdateVerH" when x86 is true and "UpdateVer" otherwise,
                ' stored as a string. The empty Catch means a registry failure doesn't change the
                ' "1" result.
                DataAccess.SettingsKey.SetValue(IIf(x86, "UpdateVerH", "UpdateVer"), DataAccess2.GetIntByLookup(Dangbu), Microsoft.Win32.RegistryValueKind.[String])
            Catch
            End Try
            If showMessages = True Then
                CloseForm()
                Toast(TranslationModule.Translate("Completed Successfully"))
            End If
            Return "1"
        Catch ex As Exception
            connection.Save()
            CloseForm()
            ' Shows the failing SQL text above the error message, so the user can see which step
            ' stopped the batch.
            If showMessages = True Then Toast(currentCommand & vbCrLf & ex.Message.ToString(), True)
            Return String.Empty

        Finally
            ' Runs after success, failure and the early return, while the connection is still
            ' open, because Close follows it.
            RestoreMultiUser(connection)
            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try

    End Function

    ''' <summary>
    ''' Grows HotelDb's data and log files, switches HotelDb to single-user mode, then creates the
    ''' exchange-rate and PET tables with their foreign keys and procedures, returning "2" on
    ''' success.
    ''' </summary>
    Public Function ExecuteExtendedSetup(ByVal serverName As String, ByVal showMessages As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String

        Dim connection As New ComApplication
        Dim currentCommand = String.Empty
        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = "server=" & serverName & ";user id=sa;password=YOUR_PASSWORD;database=master"
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            If connection.Count = 0 Then
                If showMessages = True Then Toast(TranslationModule.Translate("Database Connection Failed" & vbCrLf & serverName))
                Return String.Empty

            End If
            Dim Cmds As New List(Of String)
            Cmds.Add("USE [master]")
            ' SQL Server rejects MODIFY FILE SIZE unless the new size is larger than the current
            ' one, so each resize runs only while its file is still smaller than 580MB.
            Cmds.Add("IF (SELECT size FROM sys.master_files WHERE database_id = DB_ID(N'HotelDb') AND name = N'HotelDb_DATA') < 580 * 128 ALTER DATABASE [HotelDb] MODIFY FILE (NAME = N'HotelDb_DATA', SIZE = 580MB)")
            Cmds.Add("IF (SELECT size FROM sys.master_files WHERE database_id = DB_ID(N'HotelDb') AND name = N'HotelDb_LOG') < 580 * 128 ALTER DATABASE [HotelDb] MODIFY FILE (NAME = N'HotelDb_LOG', SiZE = 580MB)")

            Cmds.Add("USE [HotelDb]")
            ' Here the single-user switch is part of the counted batch, after the resizes, so a
            ' failure in it is reported with its command text.
            Cmds.Add("ALTER DATABASE [HotelDb] SET SINGLE_USER WITH ROLLBACK IMMEDIATE ")

            ' Tables are listed in dependency order: ExchangeRate before WDCL, WDCL before WDLD,
            ' and PET before PETD. Each foreign key is added only after both of its tables have
            ' been handled.
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_ExchangeRate"))
            Cmds.Add(SqlCmd_RePlicationAropTable("Tk_Web_ExchangeRate"))
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_ExchangeRateDetail"))
            Cmds.Add(SqlCmd_RePlicationAropTable("Tk_Web_ExchangeRateDetail"))

            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_WDCL"))
            Cmds.Add(SqlCmd_RePlicationAropTable("Tk_Web_WDCL"))
            ' WITH CHECK validates existing rows, so any FruitId without a matching ExchangeRate
            ' UnqId makes this command fail and stops the rest of the batch.
            Cmds.Add("ALTER TABLE [Tk_Web_WDCL]  WITH CHECK ADD  CONSTRAINT [FK_Tk_Web_WDCL_Tk_Web_ExchangeRate] FOREIGN KEY([FruitId]) REFERENCES [dbo].[Tk_Web_ExchangeRate] ([UnqId])")

            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_WDLD"))
            Cmds.Add(SqlCmd_RePlicationAropTable("Tk_Web_WDLD"))
            Cmds.Add("ALTER TABLE [Tk_Web_WDLD]  WITH CHECK ADD  CONSTRAINT [FK_Tk_Web_WDLD_Tk_Web_WDCL] FOREIGN KEY([WDCLUnqId]) REFERENCES [dbo].[Tk_Web_WDCL] ([UnqId])")
            Cmds.Add("ALTER TABLE [Tk_Web_WDLD]  WITH CHECK ADD  CONSTRAINT [FK_Tk_Web_WDLD_Tk_Web_ExchangeRate1] FOREIGN KEY([FruitId]) REFERENCES [dbo].[Tk_Web_ExchangeRate] ([UnqId])")

            Cmds.Add(SqlCmd_CheckExistSP("Tk_Web_PrepareExchangeRateReceipt"))
            Cmds.Add(SqlCmd_CheckExistSP("Tk_Web_GetExchangeRateById"))

            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_PET"))
            Cmds.Add(SqlCmd_RePlicationAropTable("Tk_Web_PET"))
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_PETD"))
            Cmds.Add(SqlCmd_RePlicationAropTable("Tk_Web_PETD"))

            Cmds.Add("ALTER TABLE [Tk_Web_PETD]  WITH CHECK ADD  CONSTRAINT [FK_Tk_Web_PETD_Tk_Web_PET] FOREIGN KEY([PETUnqId]) REFERENCES [dbo].[Tk_Web_PET] ([UnqId])")
            Cmds.Add("ALTER TABLE [Tk_Web_PETD]  WITH CHECK ADD  CONSTRAINT [FK_Tk_Web_PETD_Tk_Web_ExchangeRate] FOREIGN KEY([FruitId]) REFERENCES [dbo].[Tk_Web_ExchangeRate] ([UnqId])")

            Cmds.Add(SqlCmd_CheckExistSP("Tk_Web_PutExchangeRateReceipt"))


            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = Cmds.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            connection.Refresh()
            For Kz = 0 To Cmds.Count - 1
                currentCommand = Cmds(Kz)
                connection.Open(Cmds(Kz), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Refresh()

            Try
                DataAccess.SettingsKey.SetValue(IIf(x86, "UpdateVerH", "UpdateVer"), DataAccess2.GetIntByLookup(Dangbu), Microsoft.Win32.RegistryValueKind.[String])
            Catch
            End Try

            If showMessages = True Then
                CloseForm()
                Toast(TranslationModule.Translate("Completed Successfully"))
            End If
            ' Unlike the other variants, this code is returned only after the registry version
            ' write has been attempted.
            Return "2"

        Catch ex As Exception
            connection.Save()
            CloseForm()
            If showMessages = True Then Toast(currentCommand & vbCrLf & ex.Message.ToString(), True)
            Return String.Empty

        Finally
            RestoreMultiUser(connection)
            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try

    End Function

    ''' <summary>
    ''' Switches HotelDb to single-user mode, normalises two stored values, checks printer and
    ''' settings tables and a default-settings table, and returns "3" without writing any registry
    ''' version value.
    ''' </summary>
    Public Function ExecuteSetupWithoutRegistry(ByVal serverName As String, ByVal showMessages As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connection As New ComApplication
        Dim currentCommand = String.Empty
        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = "server=" & serverName & ";user id=sa;password=YOUR_PASSWORD;database=master"
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            If connection.Count = 0 Then
                If showMessages = True Then Toast(TranslationModule.Translate("Database Connection Failed" & vbCrLf & serverName))
                Return String.Empty

            End If
            Dim Cmds As New List(Of String)
            Cmds.Add("USE [master]")
            Cmds.Add("ALTER DATABASE [HotelDb] SET SINGLE_USER WITH ROLLBACK IMMEDIATE")
            Cmds.Add("USE [HotelDb]")

            ' Only rows whose Logo_TypeId is '0' or NULL are set to 'PNG'; rows with any other
            ' value are left as they are.
            Cmds.Add("UPDATE TK_Web_Companies SET Logo_TypeId='PNG' where Logo_TypeId='0' OR Logo_TypeId is null")
            ' Rewrites the stored table name from the 'TK_' casing to 'Tk_Web_GestIdCards'.
            Cmds.Add("UPDATE TK_Web_Sys_Convert058 SET TblName='Tk_Web_GestIdCards' where TblName='TK_Web_GestIdCards'")

            ' These five checks pass True as the second argument, while TK_WebSettingDefault below
            ' uses the default and is followed by SqlCmd_RePlicationAropTable.
            Cmds.Add(SqlCmd_CheckExistTable("TK_Web_Printers_Cc", True))
            Cmds.Add(SqlCmd_CheckExistTable("TK_Web_PrintersPermisiionGroup", True))
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_Printers", True))
            Cmds.Add(SqlCmd_CheckExistTable("TK_WebSettings", True))
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_Cc", True))

            Cmds.Add(SqlCmd_CheckExistTable("TK_WebSettingDefault"))
            Cmds.Add(SqlCmd_RePlicationAropTable("TK_WebSettingDefault"))


            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = Cmds.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            connection.Refresh()
            For Kz = 0 To Cmds.Count - 1
                currentCommand = Cmds(Kz)
                connection.Open(Cmds(Kz), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Refresh()

            ' No registry version write happens here, unlike the first two variants.
            If showMessages = True Then
                CloseForm()
                Toast(TranslationModule.Translate("Completed Successfully"))
            End If
            Return "3"

        Catch ex As Exception
            connection.Save()
            CloseForm()
            If showMessages = True Then Toast(currentCommand & vbCrLf & ex.Message.ToString(), True)
            Return String.Empty

        Finally
            RestoreMultiUser(connection)
            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try

    End Function

    ''' <summary>
    ''' Runs a short update batch in HotelDb: resets company and preference fields, checks the
    ''' Tk_Web_CBs table, and stamps the schema version, returning "4" on success.
    ''' </summary>
    Public Function ExecuteMinimalSetup(ByVal serverName As String, ByVal showMessages As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connection As New ComApplication
        Dim currentCommand = String.Empty
        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = "server=" & serverName & ";user id=sa;password=YOUR_PASSWORD;database=master"
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            If connection.Count = 0 Then
                If showMessages = True Then Toast(TranslationModule.Translate("Database Connection Failed" & vbCrLf & serverName))
                Return String.Empty

            End If
            ' This batch starts with USE [HotelDb], so these unqualified table names resolve in
            ' the hotel database.
            Dim Cmds As New List(Of String)
            Cmds.Add("USE [HotelDb]")
            ' With no WHERE clause, TrcId becomes '0' on every company row, and the preferences
            ' update below also applies to every row.
            Cmds.Add("UPDATE TK_Web_Companies SET TrcId='0'")
            Cmds.Add(SqlCmd_CheckExistTable("Tk_Web_CBs"))
            Cmds.Add(SqlCmd_RePlicationAropTable("Tk_Web_CBs"))
            Cmds.Add("UPDATE TK_Web_Preferences SET Pref_AutoGoing='1',Pref_ShowFerror='1',Pref_ShowCapacity='1',Pref_Ppriorty='0',Pref_LastShifNo='0',Pref_SmsBirthday=null,Pref_SmsOrder=null,Pref_SmsFullPayment=null,Pref_SmsServiceFinished=null")
            ' Writes the literal '1.60' into DbVer for every row of TK_Web_Sys_Unqid.
            Cmds.Add("UPDATE TK_Web_Sys_Unqid SET DbVer='1.60'")


            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = Cmds.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            connection.Refresh()
            For Kz = 0 To Cmds.Count - 1
                currentCommand = Cmds(Kz)
                connection.Open(Cmds(Kz), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Refresh()


            If showMessages = True Then
                CloseForm()
                Toast(TranslationModule.Translate("Completed Successfully"))
            End If
            Return "4"

        Catch ex As Exception
            connection.Save()
            CloseForm()
            If showMessages = True Then Toast(currentCommand & vbCrLf & ex.Message.ToString(), True)
            Return String.Empty

        Finally
            ' This batch never switches HotelDb to single-user mode, and this Finally only closes
            ' the connection and rewrites the registry flag.
            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try

    End Function

End Module
