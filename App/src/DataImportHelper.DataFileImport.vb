' Imports a pair of archive files for one company and brings a target database up to date with
' them. ImportDataFiles fetches the two files, either by remote download or by copying from a
' configured folder. Around extraction it either runs a configured shell command or stops a named
' service, and afterwards it runs the matching restart step. It then runs a company-specific
' statement on the target connection and finally calls SyncDatabase. Each step is reported as a
' row in the optional log grid and in a text buffer, and the Finally block passes the grid to
' AppendOutputGridLog or the buffer to AppendOutputTextLog to save it under a configured folder.
' All four Append helpers do nothing when their folder setting is empty and discard every
' exception, so logging cannot change an import's result.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.IO
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports DevExpress.Dialogs.Core
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports System.Threading
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit.API.Native
Imports Microsoft.VisualBasic
Imports DevExpress.XtraPrinting
Imports System.Web
Imports RestSharp
Imports Newtonsoft.Json
Imports FluentFTP
Imports WinSCP
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices

Partial Public NotInheritable Class DataImportHelper

    ''' <summary>
    ''' Saves the log grid's contents to a file inside the folder held in a settings value. The file
    ''' name is built from a fixed prefix, the current time formatted by a fixed pattern, and a
    ''' fixed suffix. AppendTextLog reads the same setting, prefix and pattern, so for the same
    ''' formatted time both helpers target the same path. The setting is read twice: once to test it
    ''' and once to build the path.
    ''' </summary>
    Private Shared Sub AppendGridLog(logView As GridView, progressBar As ProgressBarControl)
        Try

            ' An empty folder setting turns this log off. ToString is needed because GetValue
            ' returns an Object, and the missing-value default is the empty string.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143904206), String.Empty).ToString.Length > 0 Then
                Dim logFile As String = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143904206), String.Empty), String.Concat(CallerVerifier.GetString2(-1143904230), Format(Now(), CallerVerifier.GetString2(-1144329484)), CallerVerifier.GetString2(-1143903775)))
                If logView IsNot Nothing Then

                    ' The row naming the target file is added before the export, so it is already
                    ' in the grid when ExportGridToFile runs.
                    GridHelper.AddTimestampedLogRow(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142152226)), CallerVerifier.GetString2(-1144118488), logFile), logView, Nothing, String.Empty, True)

                End If

                ' Any exception from the export is dropped by the empty Catch below, so a failed
                ' log save never reaches the caller.
                GridHelper.ExportGridToFile(logView, progressBar, Nothing, True, logFile, False)

            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes an already assembled text log to the same folder and file name that AppendGridLog
    ''' uses. It hands the whole string to WriteBytesWithCodePage with code page 1253 instead of
    ''' exporting a grid.
    ''' </summary>
    Private Shared Sub AppendTextLog(message As String)
        Try

            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143904206), String.Empty).ToString.Length > 0 Then
                Dim logFile As String = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143904206), String.Empty), String.Concat(CallerVerifier.GetString2(-1143904230), Format(Now(), CallerVerifier.GetString2(-1144329484)), CallerVerifier.GetString2(-1143903775)))
                AppHelper.WriteBytesWithCodePage(logFile, message, 1253)
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Counterpart of AppendGridLog used by the import run. It reads a different folder setting and
    ''' a different file-name prefix, but the same time pattern and suffix, so import logs are kept
    ''' apart from the logs written by AppendGridLog. ImportDataFiles calls it from its Finally
    ''' block when a grid was supplied.
    ''' </summary>
    Private Shared Sub AppendOutputGridLog(logView As GridView, progressBar As ProgressBarControl)
        Try

            ' With no output folder configured, nothing is written, and the rows stay only in the
            ' on-screen grid.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152339), String.Empty).ToString.Length > 0 Then
                Dim logFile As String = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152339), String.Empty), String.Concat(CallerVerifier.GetString2(-1142152370), Format(Now(), CallerVerifier.GetString2(-1144329484)), CallerVerifier.GetString2(-1143903775)))
                If logView IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142152226)), CallerVerifier.GetString2(-1144118488), logFile), logView, Nothing, String.Empty, True)
                End If

                ' Export failures are swallowed below, just as in AppendGridLog.
                GridHelper.ExportGridToFile(logView, progressBar, Nothing, True, logFile, False)

            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Used by ImportDataFiles when there is no grid. It receives the whole accumulated text of the
    ''' run as one string and writes it in a single call, so nothing reaches the file until the
    ''' import has finished or failed.
    ''' </summary>
    Private Shared Sub AppendOutputTextLog(message As String)
        Try

            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152339), String.Empty).ToString.Length > 0 Then
                Dim logFile As String = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152339), String.Empty), String.Concat(CallerVerifier.GetString2(-1142152370), Format(Now(), CallerVerifier.GetString2(-1144329484)), CallerVerifier.GetString2(-1143903775)))
                AppHelper.WriteBytesWithCodePage(logFile, message, 1253)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole import and returns True only when every step up to and including SyncDatabase
    ''' has finished. Each early Return False and every caught exception yields False. Both
    ''' connection strings go to SyncDatabase, and targetConnection and companyId also go to the
    ''' company statement. filePrefix names both archives. progressLabel and speedLabel are used
    ''' only by FileDownloader in the local-folder path. logView and progressBar may be Nothing;
    ''' most grid writes and every progress update check for that first.
    ''' </summary>
    Public Shared Function ImportDataFiles(sourceConnection As String, targetConnection As String, companyId As Integer, logView As GridView, progressBar As ProgressBarControl, silentMode As Boolean, showMessages As Boolean, progressLabel As LabelControl, speedLabel As LabelControl, filePrefix As String) As Boolean
        ' Collects a timestamped text copy of the messages as they happen. It is written out, by
        ' AppendOutputTextLog, only when logView is Nothing.
        Dim log As String = String.Empty
        ' Stays False on every path except the one that reaches the end of the Try block.
        Dim succeeded As Boolean = False
        Try
            If logView IsNot Nothing Then
                ' Prepares the grid's note column before any log rows are added to it.
                GridHelper.BindNoteColumn(logView.GridControl, logView, False)
            End If
            ' The import folder is where both archives are placed before extraction. Without it no
            ' target path can be built, so the run stops at once.
            Dim importFolder As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152356), String.Empty)
            If importFolder = String.Empty Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142152411)) + CallerVerifier.GetString2(-1144118488) + importFolder, logView, Nothing, String.Empty, True)
                log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142152411)) + CallerVerifier.GetString2(-1144118488) + importFolder, CallerVerifier.GetString2(-1144108132))
                ' Opens the settings form so the missing folder can be filled in. The function
                ' still returns False, and because the Return is inside Try, the Finally block
                ' still saves the log.
                My.Forms.SettingsForm.Show()
                Return False

            End If
            If Directory.Exists(importFolder) = False Then
                ' A configured folder that does not exist yet is created rather than treated as an
                ' error, and the run carries on.
                Directory.CreateDirectory(importFolder)
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142152052)) + CallerVerifier.GetString2(-1144118488) + importFolder, logView, Nothing, String.Empty, True)
                End If

                log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142152052)) + CallerVerifier.GetString2(-1144118488) + importFolder, CallerVerifier.GetString2(-1144108132))


            End If

            ' Both target paths join the import folder, read again from settings, with filePrefix
            ' plus one of two fixed suffixes. For a prefix "A", the targets are the folder joined
            ' with "A" plus the first suffix and "A" plus the second. The two names differ only in
            ' the suffix. Both fetch modes use these same paths, and they are the inputs to
            ' extraction later on.
            Dim firstTargetFile As String = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152356), String.Empty), filePrefix + CallerVerifier.GetString2(-1142152145))
            Dim secondTargetFile As String = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152356), String.Empty), filePrefix + CallerVerifier.GetString2(-1142152135))
            Dim firstSourceFile As String
            Dim secondSourceFile As String


            ' A stored value of 1 selects remote download through RemoteSync. Any other value,
            ' including the False default when the setting is absent (which compares as 0), uses
            ' the local source folder instead.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152181), False) = 1 Then
                ' Remote sources are joined as URL segments under ImportRootPath, not as
                ' file-system paths, but they use the same prefix and suffixes as the targets.
                firstSourceFile = AppHelper.CombineUrlSegments(ImportRootPath, filePrefix + CallerVerifier.GetString2(-1142152145))
                secondSourceFile = AppHelper.CombineUrlSegments(ImportRootPath, filePrefix + CallerVerifier.GetString2(-1142152135))

                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), firstSourceFile, firstTargetFile), logView, Nothing, String.Empty, True)
                End If
                log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), firstSourceFile, firstTargetFile), CallerVerifier.GetString2(-1144108132))
                ' A failed download is logged and the run stops before the service is touched or
                ' any file is extracted.
                If RemoteSync.DownloadFiles(firstSourceFile, firstTargetFile, True, True) = True Then
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), firstSourceFile, firstTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), firstSourceFile, firstTargetFile), CallerVerifier.GetString2(-1144108132))
                Else
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), firstSourceFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), firstSourceFile), CallerVerifier.GetString2(-1144108132))
                    Return False
                End If


                ' The second archive is only attempted after the first one downloaded
                ' successfully.
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), secondSourceFile, secondTargetFile), logView, Nothing, String.Empty, True)
                End If

                log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), secondSourceFile, secondTargetFile), CallerVerifier.GetString2(-1144108132))
                ' A failure here leaves the first archive already downloaded in the import folder;
                ' nothing is extracted and no service or command is touched.
                If RemoteSync.DownloadFiles(secondSourceFile, secondTargetFile, True, True) = True Then
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), secondSourceFile, secondTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), secondSourceFile, secondTargetFile), CallerVerifier.GetString2(-1144108132))
                Else
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), secondSourceFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), secondSourceFile), CallerVerifier.GetString2(-1144108132))
                    Return False
                End If

            Else
                ' Local mode reads a separate source-folder setting. Each source name is made from
                ' the same prefix and suffix as its target, so each file keeps its name when
                ' copied.
                Dim sourceFolder As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151921), String.Empty)
                firstSourceFile = AppHelper.CombinePathSegments(sourceFolder, filePrefix + CallerVerifier.GetString2(-1142152145))
                secondSourceFile = AppHelper.CombinePathSegments(sourceFolder, filePrefix + CallerVerifier.GetString2(-1142152135))

                ' Both sources are checked before either one is copied, so a missing second file
                ' stops the run without copying the first.
                If File.Exists(firstSourceFile) = False Then
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151914)), firstSourceFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151914)), firstSourceFile), CallerVerifier.GetString2(-1144108132))
                    Return False

                End If
                If File.Exists(secondSourceFile) = False Then
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151914)), secondSourceFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151914)), secondSourceFile), CallerVerifier.GetString2(-1144108132))
                    Return False
                End If
                ' Two ways to obtain each archive: a plain file copy when the source exists,
                ' otherwise a FileDownloader call that reports through progressBar, progressLabel
                ' and speedLabel. The result of that download is only logged.
                If File.Exists(firstSourceFile) = True Then
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151553)), firstSourceFile, firstTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151553)), firstSourceFile, firstTargetFile), CallerVerifier.GetString2(-1144108132))
                    ' CopyFile is told to overwrite, so an archive left in the import folder by an
                    ' earlier run is replaced rather than causing an error.
                    My.Computer.FileSystem.CopyFile(firstSourceFile, firstTargetFile, True)
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151652)), firstSourceFile, firstTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151652)), firstSourceFile, firstTargetFile), CallerVerifier.GetString2(-1144108132))

                Else
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), firstSourceFile, firstTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), firstSourceFile, firstTargetFile), CallerVerifier.GetString2(-1144108132))

                    If FileDownloader.DownloadFile(firstSourceFile, firstTargetFile, progressBar, progressLabel, speedLabel, True, False) = True Then
                        If logView IsNot Nothing Then

                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), firstSourceFile, firstTargetFile), logView, Nothing, String.Empty, True)
                        End If

                        log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), firstSourceFile, firstTargetFile), CallerVerifier.GetString2(-1144108132))
                    Else
                        If logView IsNot Nothing Then

                            GridHelper.AddTimestampedLogRow(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), firstSourceFile), logView, Nothing, String.Empty, True)
                        End If

                        log += AppHelper.PrefixWithTimestamp(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), firstSourceFile), CallerVerifier.GetString2(-1144108132))
                    End If

                End If

                ' Same copy-or-download handling, applied to the second archive.
                If File.Exists(secondSourceFile) = True Then
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151553)), secondSourceFile, secondTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151553)), secondSourceFile, secondTargetFile), CallerVerifier.GetString2(-1144108132))
                    My.Computer.FileSystem.CopyFile(secondSourceFile, secondTargetFile, True)
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151652)), secondSourceFile, secondTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151652)), secondSourceFile, secondTargetFile), CallerVerifier.GetString2(-1144108132))

                Else
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), secondSourceFile, secondTargetFile), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142152168)), secondSourceFile, secondTargetFile), CallerVerifier.GetString2(-1144108132))

                    If FileDownloader.DownloadFile(secondSourceFile, secondTargetFile, progressBar, progressLabel, speedLabel, True, False) = True Then
                        If logView IsNot Nothing Then

                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), secondSourceFile, secondTargetFile), logView, Nothing, String.Empty, True)
                        End If

                        log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151771)), secondSourceFile, secondTargetFile), CallerVerifier.GetString2(-1144108132))
                    Else
                        If logView IsNot Nothing Then

                            GridHelper.AddTimestampedLogRow(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), secondSourceFile), logView, Nothing, String.Empty, True)
                        End If

                        log += AppHelper.PrefixWithTimestamp(String.Concat(TranslationModule.Translate(CallerVerifier.GetString2(-1142151812)), CallerVerifier.GetString2(-1144118488), secondSourceFile), CallerVerifier.GetString2(-1144108132))
                    End If

                End If

            End If

            ' Resets the bar to 0 of 5 for the stages that follow. With PercentView on, each stage
            ' shows 20 percent: EditValue 2, set after the first extraction, displays 40 percent.
            If progressBar IsNot Nothing Then

                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = 5
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0

            End If


            ' Picks how the target side is paused around extraction. If a service name is
            ' configured, that service is stopped and later started again. If the setting is
            ' empty, useCommand becomes True and the configured shell command runs before
            ' extraction, with RunShellCommandAlt after it.
            Dim useCommand As Boolean
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty).ToString.Length > 0 Then

                useCommand = False

            Else
                useCommand = True
            End If

            If useCommand = True Then
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142151245) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty) & CallerVerifier.GetString2(-1144151703), logView, Nothing, String.Empty, True)

                End If

                log += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142151245) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty) & CallerVerifier.GetString2(-1144151703), CallerVerifier.GetString2(-1144108132))

                ' The success branch is empty. Only a failure is logged, and it ends the run
                ' before any archive is extracted.
                If DataAccess.RunShellCommand(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty), logView, showMessages, True) = True Then


                Else
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142151299)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142151299)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty), CallerVerifier.GetString2(-1144108132))
                    Return False

                End If
            Else
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142151376) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty) & CallerVerifier.GetString2(-1144151703), logView, Nothing, String.Empty, True)
                End If

                log += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142151376) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty) & CallerVerifier.GetString2(-1144151703), CallerVerifier.GetString2(-1144108132))
                ' A service that fails to stop ends the run before extraction. The success row
                ' below is written to the grid only and is not added to the text buffer.
                If DataAccess.StopService(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), logView, False) = True Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144500821)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), logView, Nothing, String.Empty, True)

                Else

                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144500838)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1144500838)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), CallerVerifier.GetString2(-1144108132))
                    Return False
                End If
            End If


            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142151420)), logView, Nothing, String.Empty, True)

            ' Blocks the calling thread for three seconds after the stop step, before the shared
            ' connection is examined and the archives are extracted.
            Thread.Sleep(3000)

            If logView IsNot Nothing Then

                ' Records the shared connection's string and current state, which decides whether
                ' the Close below runs.
                GridHelper.AddTimestampedLogRow(DataAccess.Connection.ConnectionString + CallerVerifier.GetString2(-1144118488) + TranslationModule.Translate(CallerVerifier.GetString2(-1144028714)) + DataAccess.Connection.State.ToString, logView, Nothing, String.Empty, True)
            End If

            ' The shared DataAccess connection is closed before extraction if it is open; this
            ' method never reopens it.
            If DataAccess.Connection.State = ConnectionState.Open Then
                DataAccess.Connection.Close()
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142150973)) + DataAccess.Connection.ConnectionString, logView, Nothing, String.Empty, True)
                End If

            End If
            If progressBar IsNot Nothing Then progressBar.EditValue = 1
            If logView IsNot Nothing Then

                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151016)), firstTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151099), String.Empty)), logView, Nothing, String.Empty, True)
            End If


            log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151016)), firstTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151099), String.Empty)), CallerVerifier.GetString2(-1144108132))
            ' The first archive is extracted into the folder from one setting, and the second into
            ' the folder from another. CStr turns each stored Object into a path string.
            ' Extraction results are not checked here; an exception from ExtractZipArchive goes to
            ' the Catch below.
            ArchiveService.ExtractZipArchive(firstTargetFile, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151099), String.Empty)))
            If progressBar IsNot Nothing Then progressBar.EditValue = 2
            If logView IsNot Nothing Then

                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151127)), firstTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151099), String.Empty)), logView, Nothing, String.Empty, True)
            End If

            log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151127)), firstTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151099), String.Empty)), CallerVerifier.GetString2(-1144108132))

            If logView IsNot Nothing Then

                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151016)), secondTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142150676), String.Empty)), logView, Nothing, String.Empty, True)
            End If

            log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151016)), secondTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142150676), String.Empty)), CallerVerifier.GetString2(-1144108132))
            ArchiveService.ExtractZipArchive(secondTargetFile, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142150676), String.Empty)))
            ' Stage 3 of 5 (60 percent) marks both archives as extracted.
            If progressBar IsNot Nothing Then progressBar.EditValue = 3
            If logView IsNot Nothing Then

                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151127)), secondTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142150676), String.Empty)), logView, Nothing, String.Empty, True)
            End If

            log += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142151127)), secondTargetFile, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142150676), String.Empty)), CallerVerifier.GetString2(-1144108132))

            ' Reverses the earlier pause step using the same useCommand choice, so a stopped
            ' service is started again, or the command is run through the alternate runner.
            If useCommand = True Then
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142150672) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty) & CallerVerifier.GetString2(-1144151703), logView, Nothing, String.Empty, True)
                End If

                log += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142150672) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty) & CallerVerifier.GetString2(-1144151703), CallerVerifier.GetString2(-1144108132))

                ' A failure here ends the run after both archives have already been extracted, and
                ' before the company statement or the synchronization runs.
                If DataAccess.RunShellCommandAlt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty), logView, showMessages, True) = True Then

                Else
                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142150701) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142150806)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151265), String.Empty), CallerVerifier.GetString2(-1144108132))
                    Return False
                End If

            Else
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142150877) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty) & CallerVerifier.GetString2(-1144151703), logView, Nothing, String.Empty, True)
                End If

                log += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142150877) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty) & CallerVerifier.GetString2(-1144151703), CallerVerifier.GetString2(-1144108132))
                ' If the service fails to start, the run returns False with the archives already
                ' extracted. The success row below goes only to the grid.
                If DataAccess.StartService(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), logView, False) = True Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144501187)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), logView, Nothing, String.Empty, True)

                Else

                    If logView IsNot Nothing Then

                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142150858) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), logView, Nothing, String.Empty, True)
                    End If

                    log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1144500766)) + CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151253), String.Empty), CallerVerifier.GetString2(-1144108132))
                    Return False
                End If
            End If

            ' Stage 4 of 5 (80 percent) is set just before the company statement runs.
            If progressBar IsNot Nothing Then progressBar.EditValue = 4
            Dim affectedRows As Integer
            ' Appends companyId as text to a fixed statement and runs it in a transaction on
            ' targetConnection, passing 30 as the last argument. For companyId 7, the statement
            ' text simply ends in "7". affectedRows receives the reported count of changed rows.
            DataAccess.ExecuteNonQueryTransactionAt(CallerVerifier.GetString2(-1142150403) + CStr(companyId), targetConnection, affectedRows, 30)


            ' Both outcomes continue. Zero affected rows selects a different message but does not
            ' stop the import. affectedRows starts at 0, so if the call leaves it unassigned, the
            ' zero branch is taken.
            If affectedRows > 0 Then
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142150552)), logView, Nothing, String.Empty, True)
                End If

                log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142150552)), CallerVerifier.GetString2(-1144108132))


            Else
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142150235)), logView, Nothing, String.Empty, True)
                End If
                log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142150235)), CallerVerifier.GetString2(-1144108132))

            End If
            ' Stage 5 is set before SyncDatabase starts, so the bar already shows 100 percent
            ' while synchronization runs. SyncDatabase receives both connection strings, the
            ' company id, the grid and the bar, with its three trailing flags all False.
            If progressBar IsNot Nothing Then progressBar.EditValue = 5
            ' A failed synchronization is logged and the function returns False.
            If SyncDatabase(sourceConnection, targetConnection, companyId, logView, progressBar, False, False, False) = True Then

                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132695)), logView, Nothing, String.Empty, True)
                End If
                log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132695)), CallerVerifier.GetString2(-1144108132))

            Else
                If logView IsNot Nothing Then

                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132302)), logView, Nothing, String.Empty, True)
                End If

                log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132302)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If

            If logView IsNot Nothing Then

                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), logView, Nothing, String.Empty, True)
            End If
            log += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), CallerVerifier.GetString2(-1144108132))

            ' Only this line sets succeeded, so the Return after End Try yields True only when
            ' every step above has completed.
            succeeded = True
        Catch ex As Exception

            ' Closes any splash screen form that is showing before the error is reported.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If logView IsNot Nothing Then

                ' The exception message is prefixed with a fixed text. This row passes False as
                ' the last argument, where the other rows pass True.
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142149898) + ex.Message.ToString, logView, Nothing, String.Empty, False)
            End If
            ' showMessages controls only this message box; the error is still written to the grid
            ' and the text buffer.
            If showMessages Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142149898) + ex.Message.ToString)
            End If
            log += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142149898) + ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
            ' Returning from Catch still runs the Finally block, so the error row ends up in the
            ' saved log.
            Return False

        Finally
            ' Runs on every exit, including each early Return False and the Catch path, so the
            ' run's log is always handed to a save helper. The grid is exported when there is one;
            ' otherwise the text buffer is written.
            If logView IsNot Nothing Then

                AppendOutputGridLog(logView, progressBar)
            Else
                AppendOutputTextLog(log)
            End If

        End Try
        ' Reached only when the Try block did not return early, so this is True after a full run.
        Return succeeded
    End Function


End Class
