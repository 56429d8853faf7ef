' Wraps MySQL access for the rest of the program. It opens connections, fills tables, reads single
' scalar values and runs a list of statements inside one transaction, reporting errors through
' message boxes or timed alerts instead of throwing them. When a caller passes an empty connection
' string, the scalar, grid and batch methods fall back on BuildRecordText, which reads a profile
' row and also refreshes the shared LineSeparator and ProfileType fields. A second group turns
' DataTable rows into statement text column by column, formatting each value by its .NET type and
' reordering day-first date text into year-first order. LineSeparator is spliced into the lookup
' queries at the end, so LoadSettings or BuildRecordText must have set it before those queries
' run.
Option Explicit On
Imports DevExpress.XtraGrid
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Only Shared members are declared, so every field below is process-wide state that all callers of
''' the class read and overwrite in common.
''' </summary>
Public NotInheritable Class DatabaseHelper
    ''' <summary>
    ''' Filled by LoadSettings from the first row of its settings query; it keeps its previous value
    ''' when that query returns no rows.
    ''' </summary>
    Public Shared SettingText As String
    ''' <summary>
    ''' Filled by LoadSettings, which forces it to end with a fixed suffix piece. NormalizePath
    ''' strips this value out of path columns.
    ''' </summary>
    Public Shared BasePath As String
    ''' <summary>
    ''' Written by the shared constructor and LoadSettings (a fixed value), cleared by
    ''' BuildRecordText and GetRecordName, and then replaced by BuildRecordText from the profile
    ''' row. The Query* methods concatenate it straight into their query text.
    ''' </summary>
    Public Shared LineSeparator As String
    ''' <summary>
    ''' Set from the profile row by BuildRecordText. A row value above 255 makes CByte throw, and
    ''' BuildRecordText then returns an empty string.
    ''' </summary>
    Public Shared ProfileType As Byte
    ' Settings the program reads here; nothing in the source sets them.
    Public Shared FileBrowseFolder As String
    Public Shared FilePathPrefix As String
    Public Shared ShopType As Integer
    Public Shared SyncTarget As Integer
    Public Shared PeriodLockMode As Integer
    Public Shared SharedName As String
    Public Shared SharedFolder As String
    Public Shared TrackingMode As Integer
    Public Shared ShopPlatform As Integer
    Public Shared DocumentsFolder As String
    Public Shared ServerRootPath As String
    Public Shared Domain As String
    Public Shared Tenant As String
    Public Shared EntryMode As Integer
    Public Shared DatabaseType As Integer
    Public Shared ServerMode As Integer
    Public Shared PathSeparator As String
    Public Shared SyncMode As Integer
    Public Shared LanguageIndex As Integer
    Public Shared MiCategoriaPrestashop As String
    Public Shared p_Sub_SubCarpetas As Integer
    Public Shared ServerType As Integer
    Public Shared ConnectionMode As Integer
    Public Shared ServiceMode As Integer
    Public Shared OnlineStoreType As Integer
    Public Shared DocumentFolder As String
    Public Shared DateIn As String
    Public Shared StoreSyncTarget As Integer
    Public Shared LocalRootPath As String
    Public Shared ModuleId As Integer
    Public Shared BuildingName As String
    Public Shared RegionName As String
    Public Shared SourceCode As String
    Public Shared ImageFileFilter As String
    Public Shared ActiveUser As Integer
    Public Shared DownloadFolder As String
    Public Shared LicenseLevel As Integer
    ''' <summary>
    ''' Runs once, before the first use of the class, so LineSeparator and ProfileType have starting
    ''' values before BuildRecordText or LoadSettings replace them.
    ''' </summary>
    Shared Sub New()
        LineSeparator = CallerVerifier.GetString2(-1144142010)
        ProfileType = 1
    End Sub
    ''' <summary>
    ''' The result is True only when Open succeeds; a MySqlException leaves the function at its
    ''' default False. Exceptions of other types are not caught here and reach the caller after the
    ''' Finally block has closed the connection.
    ''' </summary>
    Public Shared Function TestConnection(connectionString As String, showMessage As Boolean) As Boolean
        Dim conn As New MySqlConnection
        Try
            conn.ConnectionString = connectionString
            conn.Open()
            ' The result is set before the optional success dialog, so dismissing the dialog does
            ' not change the outcome.
            TestConnection = True
            If showMessage Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144141988)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK)
            End If
        Catch ex As MySqlException
            If showMessage Then
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK)
            End If
        Finally
            ' Runs on success and failure alike. Close on a connection that never opened does
            ' nothing, so Dispose is still reached.
            conn.Close()
            conn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Picks the profile id: recordId when it is nonzero, otherwise the id returned by a lookup
    ''' query. It fills one row for that id, stores two of its columns in LineSeparator and
    ''' ProfileType as side effects, and returns six labelled row fields joined by a fixed separator
    ''' piece. The methods below use this result as the connection string when their caller passes
    ''' an empty one. For example, BuildRecordText(5, "") uses id 5 and the row's own name column,
    ''' while BuildRecordText(0, "x") queries the id first and puts "x" where the name column would
    ''' go.
    ''' </summary>
    Public Shared Function BuildRecordText(recordId As Integer, overrideName As String) As String
        Try
            ' Cleared first so that any early return or exception leaves LineSeparator empty,
            ' instead of keeping a value from an earlier profile.
            LineSeparator = String.Empty
            Dim profileId As Integer
            If recordId = 0 Then profileId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144141575)) Else profileId = recordId
            If profileId = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144141664)), 10000)
                Return String.Empty
            End If
            Dim profileTable As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1144141715) & profileId & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144188716))
            If profileTable Is Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144141358)) & CallerVerifier.GetString2(-1144118488) & profileId.ToString, 10000)
                Return String.Empty
            End If
            ' An empty table makes Rows(0) throw. The Catch then shows the alert and returns an
            ' empty string, with LineSeparator still empty.
            Dim row As DataRow = profileTable.Rows(0)
            LineSeparator = CStr(row(CallerVerifier.GetString2(-1144141477)))
            ProfileType = CByte(row(CallerVerifier.GetString2(-1144141484)))
            ' IIf evaluates both branches and returns an Object, which is concatenated as text. VB
            ' treats Nothing as equal to String.Empty, so passing Nothing for overrideName also
            ' selects the row's own name column.
            Return CallerVerifier.GetString2(-1144141529) & row(CallerVerifier.GetString2(-1144141519)) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144141568) & IIf(overrideName = String.Empty, row(CallerVerifier.GetString2(-1144141552)), overrideName) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144141061) & row(CallerVerifier.GetString2(-1144141072)) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144141093) & row(CallerVerifier.GetString2(-1144141104)) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144141125) & row(CallerVerifier.GetString2(-1144141182)) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144141162) & row(CallerVerifier.GetString2(-1144141214)) & CallerVerifier.GetString2(-1144141199)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144141278) & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Uses the same id choice and alerts as BuildRecordText but a different query, and returns
    ''' only the name column. It clears LineSeparator without restoring it, so after a call the
    ''' field stays empty until BuildRecordText or LoadSettings runs again.
    ''' </summary>
    Public Shared Function GetRecordName(recordId As Integer) As String
        Try
            LineSeparator = String.Empty
            Dim profileId As Integer
            If recordId = 0 Then profileId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144141249)) Else profileId = recordId
            If profileId = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144141664)), 10000)
                Return String.Empty
            End If
            Dim profileTable As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1144140832) & profileId & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144188716))
            If profileTable Is Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144141358)) & CallerVerifier.GetString2(-1144118488) & profileId.ToString, 10000)
                Return String.Empty
            End If
            Dim row As DataRow = profileTable.Rows(0)
            ' CStr on a DBNull value throws InvalidCastException. The Catch turns that into an
            ' alert and an empty result.
            Return CStr(row(CallerVerifier.GetString2(-1144141552)))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144141278) & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Resolves the connection string, fills a table and binds its DefaultView. If FillTable
    ''' returns Nothing, reading DefaultView throws, so a second alert follows FillTable's own alert
    ''' and the grid's DataSource is left as it was.
    ''' </summary>
    Public Shared Sub BindGrid(grid As GridControl, query As String, connectionString As String)
        Try
            If connectionString = String.Empty Then connectionString = DatabaseHelper.BuildRecordText(0, String.Empty)
            grid.DataSource = CType(DatabaseHelper.FillTable(query, CallerVerifier.GetString2(-1144099859), connectionString), DataTable).DefaultView
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144140977) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other methods, this one has no fallback to BuildRecordText, so an empty
    ''' connectionString fails at Open and is reported by the Catch. It returns the first result
    ''' table renamed to tableName, or Nothing on any error. The table still belongs to the local
    ''' DataSet.
    ''' </summary>
    Public Shared Function FillTable(query As String, tableName As String, connectionString As String) As DataTable
        Dim MySqlCommand As New MySqlCommand
        Dim MySqlDataAdapter As New MySqlDataAdapter()
        Dim dataSet As New DataSet()
        Dim MySqlConnection As New MySqlConnection(connectionString)
        Try
            MySqlConnection.Open()
            MySqlCommand.CommandText = query
            MySqlCommand.Connection = MySqlConnection
            MySqlDataAdapter.SelectCommand = MySqlCommand
            MySqlDataAdapter.Fill(dataSet)
            ' A query that produces no result set leaves Tables empty. Tables(0) then throws, and
            ' the Catch returns Nothing.
            dataSet.Tables(0).TableName = tableName
            Return dataSet.Tables(0)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144140988) & ex.Message.ToString, 10000)
            Return Nothing
        Finally
            MySqlConnection.Close()
            MySqlConnection.Dispose()
            MySqlConnection = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Runs the query with timeout as CommandTimeout, which is in seconds. A result of 0 can mean a
    ''' real zero, a NULL, no rows (Convert.ToInt32 of Nothing gives 0) or a database error. Only
    ''' MySqlException is caught, so non-numeric text reaching Convert.ToInt32 throws
    ''' FormatException to the caller.
    ''' </summary>
    Public Shared Function ExecuteScalarInt(query As String, connectionString As String, timeout As Integer) As Integer
        If connectionString = String.Empty Then connectionString = DatabaseHelper.BuildRecordText(0, String.Empty)
        Dim MySqlConnection As New MySqlConnection(connectionString)
        Dim MySqlCommand As New MySqlCommand
        Try
            MySqlConnection.Open()
            MySqlCommand.Connection = MySqlConnection
            MySqlCommand.CommandText = query
            MySqlCommand.CommandTimeout = timeout
            Dim scalar As Object = MySqlCommand.ExecuteScalar
            ' A NULL column arrives as DBNull.Value, which Convert.ToInt32 would reject, so it is
            ' mapped to 0 explicitly.
            If scalar Is DBNull.Value Then
                ExecuteScalarInt = 0
            Else
                ExecuteScalarInt = Convert.ToInt32(scalar)
            End If
            MySqlCommand.Connection.Close()
        Catch ex As MySqlException
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ExecuteScalarInt = 0
        Finally
            ' Closes the connection when ExecuteScalar fails after Open succeeded. The connection
            ' is reached through the command; if Open itself failed, Connection was never assigned
            ' and the check skips it.
            If MySqlCommand.Connection IsNot Nothing AndAlso MySqlCommand.Connection.State <> ConnectionState.Closed Then MySqlCommand.Connection.Close()
            MySqlCommand.Dispose()
            MySqlCommand.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Convert.ToString yields String.Empty for both DBNull and Nothing, so a NULL value, no rows
    ''' and a caught MySqlException all give an empty string. The lookup methods at the end of the
    ''' class call this with an empty connection string and a 30-second timeout.
    ''' </summary>
    Public Shared Function ExecuteScalarString(query As String, connectionString As String, timeout As Integer) As String
        If connectionString = String.Empty Then connectionString = DatabaseHelper.BuildRecordText(0, String.Empty)
        Dim MySqlConnection As New MySqlConnection(connectionString)
        Dim MySqlCommand As New MySqlCommand
        Try
            MySqlConnection.Open()
            MySqlCommand.Connection = MySqlConnection
            MySqlCommand.CommandText = query
            MySqlCommand.CommandTimeout = timeout
            ExecuteScalarString = Convert.ToString(MySqlCommand.ExecuteScalar)
            MySqlCommand.Connection.Close()
        Catch ex As MySqlException
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ExecuteScalarString = String.Empty
        Finally
            If MySqlCommand.Connection IsNot Nothing AndAlso MySqlCommand.Connection.State <> ConnectionState.Closed Then MySqlCommand.Connection.Close()
            MySqlCommand.Dispose()
            MySqlCommand.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' DBNull and no rows both give False, and a caught MySqlException also gives False. Numeric
    ''' results convert as nonzero equals True. Text other than "True" or "False" makes
    ''' Convert.ToBoolean throw FormatException, which is not caught here.
    ''' </summary>
    Public Shared Function ExecuteScalarBool(query As String, connectionString As String, timeout As Integer) As Boolean
        If connectionString = String.Empty Then connectionString = DatabaseHelper.BuildRecordText(0, String.Empty)
        Dim MySqlConnection As New MySqlConnection(connectionString)
        Dim MySqlCommand As New MySqlCommand
        Try
            MySqlConnection.Open()
            MySqlCommand.Connection = MySqlConnection
            MySqlCommand.CommandText = query
            MySqlCommand.CommandTimeout = timeout
            Dim scalar As Object = MySqlCommand.ExecuteScalar
            If scalar Is DBNull.Value Then
                ExecuteScalarBool = False
            Else
                ExecuteScalarBool = Convert.ToBoolean(scalar)
            End If
            MySqlCommand.Connection.Close()
        Catch ex As MySqlException
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ExecuteScalarBool = False
        Finally
            If MySqlCommand.Connection IsNot Nothing AndAlso MySqlCommand.Connection.State <> ConnectionState.Closed Then MySqlCommand.Connection.Close()
            MySqlCommand.Dispose()
            MySqlCommand.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Shows a wait form, opens one connection, starts a transaction and runs each non-blank
    ''' statement in order on the same command. Unless the user declines the optional confirmation,
    ''' it then commits and shows the notice chosen by alertType. The result is True only after
    ''' Commit. A MySqlException rolls back explicitly. Other exceptions skip that Rollback and are
    ''' reported by the outer Catch after the inner Finally has closed the connection.
    ''' </summary>
    Public Shared Function RunBatchInTransaction(form As XtraForm, statements As List(Of String), timeout As Integer, progressBar As ProgressBarControl, alertType As Byte, confirm As Boolean, connectionString As String) As Boolean
        Dim conn As MySqlConnection
        Dim cmd As MySqlCommand
        Dim i As Integer

        Try
            ' The final False argument stops ShowForm from throwing when a wait form is already
            ' open.
            SplashScreenManager.ShowForm(form, GetType(WaitForm), True, True, False)
            conn = New MySqlConnection
            If connectionString = String.Empty Then connectionString = DatabaseHelper.BuildRecordText(0, String.Empty)
            conn.ConnectionString = connectionString
            conn.Open()
            cmd = conn.CreateCommand
            Dim tran As MySqlTransaction
            tran = conn.BeginTransaction
            cmd.Connection = conn
            cmd.Transaction = tran
            cmd.CommandTimeout = timeout
            Try
                If progressBar IsNot Nothing Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    ' Maximum counts blank entries, but PerformStep runs only for non-blank ones.
                    ' With 10 entries of which 2 are blank, the bar ends at 8 of 10, which is 80%.
                    progressBar.Properties.Maximum = statements.Count
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If
                For i = 0 To statements.Count - 1
                    If statements.Item(i).Trim.Length > 0 Then
                        cmd.CommandText = statements(i)
                        cmd.ExecuteNonQuery()
                        If progressBar IsNot Nothing Then
                            progressBar.PerformStep()
                            progressBar.Update()
                        End If
                        ' Lets the form repaint the progress bar and wait form during a long
                        ' batch. It also lets other queued UI events run while the transaction is
                        ' still open.
                        Application.DoEvents()
                    End If
                Next
                If confirm Then
                    ' Closes the wait form before the question dialog appears.
                    SplashScreenManager.CloseForm(False)
                    ' Any answer other than Yes, including Cancel or closing the dialog, rolls
                    ' back and returns False. Button2 is the default, so pressing Enter does not
                    ' commit.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140975)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                        tran.Rollback()
                        SplashScreenManager.CloseForm(False)
                        Return False
                    End If
                End If
                tran.Commit()
                ' Only values 1 to 3 show a notice; any other alertType commits silently.
                If alertType = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                ElseIf alertType = 2 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144140637)), ImageResources.BitmapResource005())
                ElseIf alertType = 3 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), ImageResources.GetBitmap1143())
                End If
                Return True
            Catch ex As MySqlException
                tran.Rollback()
                SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144140723) & ex.Message.ToString, 10000)
                Return False
            Finally
                ' Runs on every exit from the inner block, including the Return statements, so the
                ' connection is closed before the outer handlers run.
                conn.Close()
            End Try
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144140710) & ex.Message.ToString, 10000)
            Return False
        Finally
            ' Closes the wait form on every path, including the successful commit, where no
            ' earlier CloseForm call is made.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Treats characters 0-1, 3-4 and 6-9 as day, month and year, ignores the characters at
    ''' positions 2 and 5, and emits year, month and day joined by a separator piece. Text longer
    ''' than 10 characters gets another piece plus everything from index 10. For example,
    ''' "25/12/2023 14:30:00" gives 2023, 12 and 25, then " 14:30:00" with its leading space. Text
    ''' shorter than 10 characters gives an empty string, and Nothing fails inside the Try and also
    ''' gives an empty string.
    ''' </summary>
    Public Shared Function ToSqlDateTime(dateText As String) As String
        Try
            If dateText.Length > 10 Then
                Return dateText.Substring(6, 4) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(0, 2) & CallerVerifier.GetString2(-1144118488) & dateText.Substring(10, dateText.Length - 10)
            ElseIf dateText.Length = 10 Then
                Return dateText.Substring(6, 4) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(0, 2)
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Any non-empty text is handled as if it had a time part. Text of 1 to 9 characters makes
    ''' Substring throw, and the Catch returns empty. Text of exactly 10 characters still gets the
    ''' trailing piece with nothing after it, unlike ToSqlDateTime.
    ''' </summary>
    Public Shared Function ToSqlDateTimeValue(dateText As String) As String
        Try
            If dateText.Length > 0 Then
                Return dateText.Substring(6, 4) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(0, 2) & CallerVerifier.GetString2(-1144118488) & dateText.Substring(10, dateText.Length - 10)
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Returns only the reordered date. Characters past index 9 are dropped, and text of 1 to 9
    ''' characters returns empty through the Catch.
    ''' </summary>
    Public Shared Function ToSqlDate(dateText As String) As String
        Try
            If dateText.Length > 0 Then
                Return dateText.Substring(6, 4) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144104199) & dateText.Substring(0, 2)
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Reads one settings row through the SqlClient reader when DataAccess.IsDirty is True,
    ''' otherwise through the OleDb reader. It stores the row's id in RemoteSync.CurrentId and fills
    ''' SettingText and BasePath. Both branches read the same column names. Any exception shows an
    ''' alert and skips the UpdateMenuCaption call at the end.
    ''' </summary>
    Public Shared Sub LoadSettings()
        Try
            ' Restores the shared constructor's value, which undoes the clearing done by
            ' BuildRecordText and GetRecordName.
            DatabaseHelper.LineSeparator = CallerVerifier.GetString2(-1144142010)
            If DataAccess.IsDirty Then
                Dim sqlReader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, CallerVerifier.GetString2(-1144140713), True)
                Try
                    If sqlReader.HasRows Then
                        sqlReader.Read()
                        RemoteSync.CurrentId = CInt(sqlReader.Item(CallerVerifier.GetString2(-1144140357)))
                        DatabaseHelper.SettingText = CStr(sqlReader.Item(CallerVerifier.GetString2(-1144140408)))
                        DatabaseHelper.BasePath = CStr(sqlReader.Item(CallerVerifier.GetString2(-1144140389)))
                        ' Appends the suffix only when it is missing, so calling LoadSettings
                        ' repeatedly never doubles it.
                        If DatabaseHelper.BasePath.EndsWith(CallerVerifier.GetString2(-1144129081)) = False Then DatabaseHelper.BasePath = DatabaseHelper.BasePath & CallerVerifier.GetString2(-1144129081)
                    End If
                Finally
                    sqlReader.Close()
                End Try
                sqlReader = Nothing
            Else
                Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, CallerVerifier.GetString2(-1144140394), True)
                Try
                    If oleReader.HasRows Then
                        oleReader.Read()
                        RemoteSync.CurrentId = CInt(oleReader.Item(CallerVerifier.GetString2(-1144140357)))
                        DatabaseHelper.SettingText = CStr(oleReader.Item(CallerVerifier.GetString2(-1144140408)))
                        DatabaseHelper.BasePath = CStr(oleReader.Item(CallerVerifier.GetString2(-1144140389)))
                        If DatabaseHelper.BasePath.EndsWith(CallerVerifier.GetString2(-1144129081)) = False Then DatabaseHelper.BasePath = DatabaseHelper.BasePath & CallerVerifier.GetString2(-1144129081)
                    End If
                Finally
                    If oleReader IsNot Nothing Then oleReader.Close()
                End Try
                oleReader = Nothing
            End If
            ' Also runs when the query returned no rows, in which case it uses whatever CurrentId
            ' held before.
            RemoteSync.UpdateMenuCaption(RemoteSync.CurrentId)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144140041) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Replace removes every occurrence of prefix, not only a leading one, and then turns
    ''' backslashes into forward slashes. For example, "C:\data\img\a.jpg" with prefix "C:\data\"
    ''' becomes "img/a.jpg". An empty or Nothing prefix makes Replace throw, so the Catch returns an
    ''' empty string; that is the case whenever BasePath was never set.
    ''' </summary>
    Public Shared Function NormalizePath(path As String, prefix As String) As String
        Try
            path = path.Replace(prefix, String.Empty)
            path = path.Replace("\"c, "/"c)
            Return path
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' For each row, it passes the row to DataAccess.FillNullColumnsWithDefaults, concatenates
    ''' ColumnToSqlValue for every column, drops the last character, and wraps the result in
    ''' statementPrefix and a closing piece. It appends one statement per row to statements, which
    ''' must already exist, and adds 1 to count per row. On an exception it logs to logView when one
    ''' is given and returns False. Statements added for earlier rows stay in the list and remain in
    ''' count.
    ''' </summary>
    Public Shared Function BuildInsertStatements(table As DataTable, statementPrefix As String, ByRef statements As List(Of String), logView As GridView, ByRef count As Integer, normalizePaths As Boolean) As Boolean
        Try
            Dim row As DataRow
            Dim values As String
            Dim i As Integer
            Dim column As DataColumn = Nothing
            For Each row In table.Rows
                DataAccess.FillNullColumnsWithDefaults(row, False)
                values = String.Empty
                For i = 0 To row.Table.Columns.Count - 1
                    column = row.Table.Columns(i)
                    values += DatabaseHelper.ColumnToSqlValue(row, column, normalizePaths, True)
                Next
                ' Substring drops exactly one trailing character from the concatenated values. A
                ' table with no columns leaves values empty, Substring(0, -1) throws, and the
                ' method returns False.
                statements.Add(statementPrefix & values.Substring(0, values.Length - 1) & CallerVerifier.GetString2(-1144100262))
                count = count + 1
            Next
            Return True
        Catch ex As Exception
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Routes the keyColumn value into whereText instead of the value list. A String key is escaped
    ''' and quoted, and any other type is inserted as its raw ToString text. The remaining columns
    ''' become name/value pairs from ColumnToNamedSqlValue. Each statement is statementPrefix, a
    ''' piece, the trimmed pairs, a piece and whereText, and count grows by one per row.
    ''' </summary>
    Public Shared Function BuildKeyedStatements(table As DataTable, ByRef statements As List(Of String), logView As GridView, ByRef count As Integer, normalizePaths As Boolean, statementPrefix As String, keyColumn As String, keyField As String) As Boolean
        Try
            Dim whereText As String = String.Empty
            Dim column As DataColumn = Nothing
            Dim row As DataRow
            Dim values As String
            Dim i As Integer
            For Each row In table.Rows
                DataAccess.FillNullColumnsWithDefaults(row, False)
                values = String.Empty
                For i = 0 To row.Table.Columns.Count - 1
                    column = row.Table.Columns(i)
                    If column.ColumnName = keyColumn Then
                        ' Type.GetType resolves the type name from CallerVerifier, and Is compares
                        ' type identity, so the column must hold exactly that type for the quoted
                        ' form to be used.
                        If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                            whereText = CallerVerifier.GetString2(-1144140083) & keyField & CallerVerifier.GetString2(-1144140065) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144101247)
                        Else
                            whereText = CallerVerifier.GetString2(-1144140083) & keyField & CallerVerifier.GetString2(-1144140075) & row.Item(column.ColumnName)
                        End If
                    Else
                        values += DatabaseHelper.ColumnToNamedSqlValue(row, column, normalizePaths, True)
                    End If
                Next
                ' All rows of one table share the same columns, so whereText is set on every row
                ' or on none. A missing keyColumn is therefore caught on the first row, before any
                ' statement is added.
                If whereText = String.Empty Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144140116), 10000)
                    Return False
                End If
                statements.Add(statementPrefix & CallerVerifier.GetString2(-1144251282) & values.Substring(0, values.Length - 1) & CallerVerifier.GetString2(-1144118488) & whereText)
                count = count + 1
            Next
            Return True
        Catch ex As Exception
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Works like BuildInsertStatements, except that labelColumn is left out of the value list
    ''' altogether. When paddedColumn's value contains a marker piece, that value is written as the
    ''' label padded to padWidth, then a piece, then the original value, all quoted. For example,
    ''' with padWidth 10 and label "Red", the label becomes "Red" followed by 7 spaces. PadRight
    ''' never shortens longer labels.
    ''' </summary>
    Public Shared Function BuildPaddedStatements(table As DataTable, statementPrefix As String, ByRef statements As List(Of String), logView As GridView, ByRef count As Integer, normalizePaths As Boolean, padWidth As Integer, paddedColumn As String, labelColumn As String) As Boolean
        Try
            Dim row As System.Data.DataRow
            Dim values As String
            Dim column As DataColumn = Nothing
            Dim i As Integer
            For Each row In table.Rows
                DataAccess.FillNullColumnsWithDefaults(row, False)
                values = String.Empty
                For i = 0 To row.Table.Columns.Count - 1
                    column = row.Table.Columns(i)
                    If labelColumn <> column.ColumnName Then
                        ' And does not short-circuit, but all three tests are cheap and cannot
                        ' throw. An empty value or a zero padWidth sends the column down the
                        ' ordinary path.
                        If paddedColumn.Length > 0 And padWidth > 0 And row.Item(i).ToString.Length > 0 Then
                            If column.ColumnName = paddedColumn And row.Item(i).ToString.Contains(CallerVerifier.GetString2(-1144140165)) Then
                                ' row.Item(labelColumn) throws when the table has no such column.
                                ' That happens only in this branch, and the Catch then returns
                                ' False.
                                values = values & CallerVerifier.GetString2(-1144129864) & AppHelper.NormalizeQuotes(row.Item(labelColumn).ToString.PadRight(padWidth) & CallerVerifier.GetString2(-1144108132) & row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
                            Else
                                values += DatabaseHelper.ColumnToSqlValue(row, column, normalizePaths, True)
                            End If
                        Else
                            values += DatabaseHelper.ColumnToSqlValue(row, column, normalizePaths, True)
                        End If
                    End If
                Next
                statements.Add(statementPrefix & values.Substring(0, values.Length - 1) & CallerVerifier.GetString2(-1144100262))
                count = count + 1
            Next
            Return True
        Catch ex As Exception
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Formats one value by matching the column's DataType against a fixed list of type names.
    ''' Strings are quoted: when normalizePaths is set and the column has one particular name, the
    ''' value is quote-escaped and then stripped of BasePath by NormalizePath. Three of the types
    ''' replace commas with dots, so a value printed as 3,5 becomes 3.5. Types not in the list fall
    ''' through to a quoted form with a different opening piece. Any exception returns an empty
    ''' string, and that column then contributes nothing to the statement.
    ''' </summary>
    Public Shared Function ColumnToSqlValue(row As DataRow, column As DataColumn, normalizePaths As Boolean, nullForEmptyDate As Boolean) As String
        Try
            If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                If normalizePaths And column.ColumnName = CallerVerifier.GetString2(-1144235139) Then
                    Return CallerVerifier.GetString2(-1144129864) & DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString), DatabaseHelper.BasePath) & CallerVerifier.GetString2(-1144016215)
                Else
                    Return CallerVerifier.GetString2(-1144129864) & AppHelper.NormalizeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
                End If
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                ' CBool on DBNull throws, and the Catch returns an empty string. The builders
                ' above fill null columns before calling this method.
                Return IIf(CBool(row.Item(column.ColumnName)), CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                ' When nullForEmptyDate is set, date text that ToSqlDateTime cannot convert
                ' (shorter than 10 characters, including a DBNull printed as "") becomes a fixed
                ' piece instead of an empty quoted string.
                If nullForEmptyDate Then
                    Dim dateText As String = DatabaseHelper.ToSqlDateTime(row.Item(column.ColumnName).ToString)
                    If dateText = String.Empty Then
                        Return CallerVerifier.GetString2(-1144185920)
                    Else
                        Return CallerVerifier.GetString2(-1144101247) & dateText & CallerVerifier.GetString2(-1144016215)
                    End If
                Else
                    Return CallerVerifier.GetString2(-1144101247) & DatabaseHelper.ToSqlDateTime(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
                End If
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                Return row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                Return row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                Return row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                Return CallerVerifier.GetString2(-1144129864) & AppHelper.NormalizeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            End If
            Return CallerVerifier.GetString2(-1144101247) & AppHelper.NormalizeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Uses the same type dispatch as ColumnToSqlValue, but each result begins with the column name
    ''' and an assignment piece. BuildKeyedStatements joins these pairs.
    ''' </summary>
    Public Shared Function ColumnToNamedSqlValue(row As DataRow, column As DataColumn, normalizePaths As Boolean, nullForEmptyDate As Boolean) As String
        Try
            ' The column name goes between the same piece on both sides and is not escaped.
            Dim columnText As String = CallerVerifier.GetString2(-1144140171) & column.ColumnName & CallerVerifier.GetString2(-1144140171)
            If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                If normalizePaths And column.ColumnName = CallerVerifier.GetString2(-1144235139) Then
                    Return columnText & CallerVerifier.GetString2(-1144140211) & DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString), DatabaseHelper.BasePath) & CallerVerifier.GetString2(-1144016215)
                Else
                    Return columnText & CallerVerifier.GetString2(-1144140211) & AppHelper.NormalizeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
                End If
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                Return columnText & CallerVerifier.GetString2(-1144252835) & IIf(CBool(row.Item(column.ColumnName)), CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                If nullForEmptyDate Then
                    Dim dateText As String = DatabaseHelper.ToSqlDateTime(row.Item(column.ColumnName).ToString)
                    If dateText = String.Empty Then
                        Return columnText & CallerVerifier.GetString2(-1144140198)
                    Else
                        Return columnText & CallerVerifier.GetString2(-1144074412) & dateText & CallerVerifier.GetString2(-1144016215)
                    End If
                Else
                    Return columnText & CallerVerifier.GetString2(-1144074412) & DatabaseHelper.ToSqlDateTime(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
                End If
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                Return columnText & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                Return columnText & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                Return columnText & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                Return columnText & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                Return columnText & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                Return columnText & CallerVerifier.GetString2(-1144252835) & row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                Return columnText & CallerVerifier.GetString2(-1144140211) & AppHelper.NormalizeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            End If
            Return columnText & CallerVerifier.GetString2(-1144074412) & AppHelper.NormalizeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' GetNextNumber under the name the purchase and sync code read it by.
    ''' </summary>
    Public Shared ReadOnly Property nextNumber As Integer
        Get
            ' GetNextNumber returns the text of an Int32 or "0", so CInt always succeeds. A stored
            ' "42" gives 42, and an empty lookup result makes Convert.ToInt32 throw, so
            ' GetNextNumber returns "0" and this property returns 0.
            Return CInt(GetNextNumber())
        End Get
    End Property
    ''' <summary>
    ''' The Integer from Convert.ToInt32, and the 0 from the Catch, are both converted implicitly to
    ''' the String return type.
    ''' </summary>
    Public Shared Function GetNextNumber() As String
        Try
            Return Convert.ToInt32(DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1144140204), CallerVerifier.GetString2(-1144140276)))
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Builds the query text before calling ExecuteScalarString. That call's empty-connection
    ''' fallback runs BuildRecordText, which resets LineSeparator, so this query uses the value
    ''' LineSeparator held before the call. fieldName and LineSeparator are concatenated as given,
    ''' and only userName goes through EscapeQuotes. A NULL value, no rows or a database error all
    ''' return an empty string.
    ''' </summary>
    Public Shared Function QueryUserValue(userName As String, fieldName As String) As String
        Try
            Return ExecuteScalarString(CallerVerifier.GetString2(-1144140264) & fieldName & CallerVerifier.GetString2(-1144139799) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1144139782) & AppHelper.EscapeQuotes(userName) & CallerVerifier.GetString2(-1144101247), String.Empty, 30)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Uses the same query text as QueryUserValue but reads it through ExecuteScalarBool. A NULL
    ''' value, no rows or a database error give False.
    ''' </summary>
    Public Shared Function QueryUserFlag(userName As String, fieldName As String) As Boolean
        Try
            Return ExecuteScalarBool(CallerVerifier.GetString2(-1144140264) & fieldName & CallerVerifier.GetString2(-1144139799) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1144139782) & AppHelper.EscapeQuotes(userName) & CallerVerifier.GetString2(-1144101247), String.Empty, 30)
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Combines LineSeparator, fieldName, an escaped tagValue and an escaped key into one lookup.
    ''' fieldName is not escaped. The result follows ExecuteScalarString's empty-string rules.
    ''' </summary>
    Public Shared Function QueryTaggedValue(key As String, tagValue As String, fieldName As String) As String
        Try
            Return ExecuteScalarString(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1144139846) & fieldName & CallerVerifier.GetString2(-1144139891) & AppHelper.EscapeQuotes(tagValue) & CallerVerifier.GetString2(-1144139878) & AppHelper.EscapeQuotes(key) & CallerVerifier.GetString2(-1144101247), String.Empty, 30)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Builds exactly the same query as QueryTaggedValue, so both return the same text for the same
    ''' arguments.
    ''' </summary>
    Public Shared Function QueryTaggedText(key As String, tagValue As String, fieldName As String) As String
        Try
            Return ExecuteScalarString(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1144139846) & fieldName & CallerVerifier.GetString2(-1144139891) & AppHelper.EscapeQuotes(tagValue) & CallerVerifier.GetString2(-1144139878) & AppHelper.EscapeQuotes(key) & CallerVerifier.GetString2(-1144101247), String.Empty, 30)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Uses the same query shape as QueryTaggedValue, but the tag is one of the two fixed pieces
    ''' that ColumnToSqlValue writes for Boolean columns, chosen by flag.
    ''' </summary>
    Public Shared Function QueryWithOptionalFlag(key As String, flag As Boolean, fieldName As String) As String
        Try
            Return ExecuteScalarString(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1144139846) & fieldName & CallerVerifier.GetString2(-1144139891) & IIf(flag, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144139878) & AppHelper.EscapeQuotes(key) & CallerVerifier.GetString2(-1144101247), String.Empty, 30)
        Catch
            Return String.Empty
        End Try
    End Function
End Class
